Namespace Passwordstate

    Public Class Password

        ''' <summary>
        ''' The list's passwords whose title contains the text ("" for all), with the list's tree path
        ''' and image.
        ''' </summary>
        Public Shared Function QueryPasswords_Admin(ByVal PasswordListID As Integer, ByVal SearchText As String) As DataTable
            Return Database.Query("SELECT p.PasswordID, p.Title, p.Description, l.TreePath, l.ImageFileName AS PasswordListImage FROM Passwords p JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID WHERE p.PasswordListID = @p0 AND p.Title LIKE '%' || @p1 || '%' ORDER BY p.Title", PasswordListID, SearchText)
        End Function

        ''' <summary>
        ''' The security group's access records to the passwords of the list.
        ''' </summary>
        Public Shared Function QueryPasswordAccessForSecurityGroup(ByVal SecurityGroupID As Integer, ByVal PasswordListID As Integer) As DataTable
            Return Database.Query("SELECT a.PasswordID, a.Permissions, a.PasswordACLID, p.ImageFileName FROM PasswordsACL a JOIN Passwords p ON p.PasswordID = a.PasswordID WHERE a.SecurityGroupID = @p0 AND a.PasswordListID = @p1", SecurityGroupID, PasswordListID)
        End Function

        ''' <summary>
        ''' Every access record of the password as it is now, each with a readable name of whom it
        ''' is for.
        ''' </summary>
        Public Shared Function QueryPasswordsACL(ByVal PasswordID As Integer, ByVal PasswordListID As Integer) As DataTable
            Return Database.Query("SELECT a.PasswordACLID, a.UserID, a.SecurityGroupID, COALESCE(u.FirstName || ' ' || u.Surname || ' (' || u.UserID || ')', 'Security Group ' || g.SecurityGroupName) AS Principal, a.Permissions, a.ExpiresAt FROM PasswordsACL a LEFT JOIN Users u ON u.UserID = a.UserID LEFT JOIN SecurityGroups g ON g.SecurityGroupID = a.SecurityGroupID WHERE a.PasswordID = @p0 AND a.PasswordListID = @p1 ORDER BY a.PasswordACLID", PasswordID, PasswordListID)
        End Function

        ''' <summary>
        ''' Records View ("V") or Modify ("M") access to the password for a user, or for a security
        ''' group when the member type names one. ExpiresAt is "" for access that never expires.
        ''' </summary>
        Public Shared Function GrantPasswordAccess(ByVal MemberType As String, ByVal PrincipalID As String, ByVal PasswordListID As Integer, ByVal PasswordID As Integer, ByVal Title As String, ByVal PasswordList As String, ByVal SecurityGroupName As String, ByVal Permissions As String, ByVal ExpiresAt As String, ByVal ExpiresOnPasswordChange As Boolean, ByVal Notes As String, ByVal OneTimeAccess As Boolean, ByVal ResetOnExpiry As Boolean) As Boolean
            Dim UserID As Object = Nothing
            Dim SecurityGroupID As Object = Nothing
            If MemberType = "User Account" Then
                UserID = PrincipalID
            Else
                SecurityGroupID = CInt(PrincipalID)
            End If
            Return Database.Execute("INSERT INTO PasswordsACL (PasswordID, PasswordListID, UserID, SecurityGroupID, Permissions, ExpiresAt, ExpiresOnPasswordChange, Notes, OneTimeAccess, ResetOnExpiry) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)",
                PasswordID, PasswordListID, UserID, SecurityGroupID, Permissions, ExpiresAt, ExpiresOnPasswordChange, Notes, OneTimeAccess, ResetOnExpiry) = 1
        End Function

        ''' <summary>
        ''' Removes the access record. The record's ID alone names it; the other values say what it
        ''' was for.
        ''' </summary>
        Public Shared Sub RemovePasswordAccess(ByVal PasswordACLID As Integer, ByVal PasswordID As Integer, ByVal Title As String, ByVal PasswordListID As Integer, ByVal PasswordList As String, ByVal UserID As String, ByVal SecurityGroupID As String)
            Database.Execute("DELETE FROM PasswordsACL WHERE PasswordACLID = @p0 AND PasswordID = @p1", PasswordACLID, PasswordID)
        End Sub

    End Class

End Namespace
