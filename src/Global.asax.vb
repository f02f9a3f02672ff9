Imports Passwordstate

Namespace ASP

    ''' <summary>
    ''' The site's application class. It stands in for the sign-in and navigation that lead an
    ''' administrator to the page: the signed-in account comes from the "SignedInAccount" setting in
    ''' web.config, and a request carrying ?PasswordListID=N opens that password list.
    ''' </summary>
    Public Class global_asax
        Inherits System.Web.HttpApplication

        Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
            Dim user As DataTable = Database.Query("SELECT UserID, SiteID FROM Users WHERE UserID = @p0", System.Configuration.ConfigurationManager.AppSettings("SignedInAccount"))
            If user.Rows.Count > 0 Then
                Session("UserID") = user.Rows(0).Item("UserID").ToString
                Session("SiteID") = user.Rows(0).Item("SiteID").ToString
            End If
            Session("NavigatedFromAdministration") = "True"
            Session("Delta Permissions Report") = CBool(Database.Query("SELECT DeltaPermissionsReport FROM SystemSettings").Rows(0).Item("DeltaPermissionsReport"))
        End Sub

        Sub Application_PreRequestHandlerExecute(ByVal sender As Object, ByVal e As EventArgs)
            Dim passwordListID As String = Request.QueryString("PasswordListID")
            If passwordListID <> "" AndAlso Context.Session IsNot Nothing Then
                Dim list As DataTable = Database.Query("SELECT PasswordListID, PasswordStrengthPolicyID FROM PasswordLists WHERE PasswordListID = @p0", passwordListID)
                If list.Rows.Count > 0 Then
                    Session("PasswordListID") = list.Rows(0).Item("PasswordListID").ToString
                    Session("PasswordStrengthPolicyID") = list.Rows(0).Item("PasswordStrengthPolicyID").ToString
                End If
            End If
        End Sub

    End Class

End Namespace
