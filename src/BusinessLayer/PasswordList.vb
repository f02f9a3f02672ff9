Namespace Passwordstate

    Public Class PasswordList

        ''' <summary>
        ''' Looks the name up by ID alone, with nothing about the signed-in user in the query; an ID
        ''' with no row gives "" rather than an error.
        ''' </summary>
        Public Shared Function ReturnPasswordListNameWithoutPermissionCheck(ByVal PasswordListID As Integer) As String
            Dim data As DataTable = Database.Query("SELECT PasswordList FROM PasswordLists WHERE PasswordListID = @p0", PasswordListID)
            If data.Rows.Count = 0 Then Return ""
            Return data.Rows(0).Item("PasswordList").ToString
        End Function

        ''' <summary>
        ''' Compares the password's access records captured before a change (from
        ''' Password.QueryPasswordsACL) with its records now, and mails who gained and who lost which
        ''' permission. The page passes False for the option, whose meaning its calls don't show.
        ''' </summary>
        Public Shared Sub GenerateDeltaPermissionsReport(ByVal PasswordListID As Integer, ByVal PasswordID As Integer, ByVal PasswordList As String, ByVal Title As String, ByVal dataRecords As DataTable, ByVal Option1 As Boolean)
            Dim before As List(Of String) = DescribeAccess(dataRecords)
            Dim after As List(Of String) = DescribeAccess(Password.QueryPasswordsACL(PasswordID, PasswordListID))
            Dim report As New System.Text.StringBuilder
            report.AppendLine("Permissions changed for the password '" & Title & "' in the Password List '" & PasswordList & "'.")
            report.AppendLine()
            ' Except works on whole entry texts and drops duplicates, so a change from View to
            ' Modify shows as two lines. For example, before "Security Group Ops - View" and after
            ' "Security Group Ops - Modify" give "Granted: Security Group Ops - Modify" and
            ' "Revoked: Security Group Ops - View". Two identical records count once, and an
            ' unchanged set still sends the mail with only its heading. Option1 is never read.
            For Each entry As String In after.Except(before)
                report.AppendLine("Granted: " & entry)
            Next
            For Each entry As String In before.Except(after)
                report.AppendLine("Revoked: " & entry)
            Next
            Email.SendToSignedInUser("Delta Permissions Report - " & Title, report.ToString)
        End Sub

        ''' <summary>
        ''' Reads only the Principal and Permissions columns, as QueryPasswordsACL returns them.
        ''' Changes to ExpiresAt or other settings make no difference to the text, so they never
        ''' appear in the report.
        ''' </summary>
        Private Shared Function DescribeAccess(ByVal dataRecords As DataTable) As List(Of String)
            Dim entries As New List(Of String)
            For Each row As DataRow In dataRecords.Rows
                ' Only "M" reads as Modify; any other value, empty included, is reported as View.
                entries.Add(row.Item("Principal") & If(row.Item("Permissions").ToString = "M", " - Modify", " - View"))
            Next
            Return entries
        End Function

    End Class

End Namespace
