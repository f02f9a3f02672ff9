Namespace Passwordstate

    Public Class User

        ''' <summary>
        ''' Users whose ID, first name, surname or full name contains the text; "" matches every user.
        ''' The page passes False and True for the two options, whose meaning its calls don't show;
        ''' they don't change the search.
        ''' </summary>
        Public Shared Function SearchForUsers(ByVal SearchText As String, ByVal Option1 As Boolean, ByVal Option2 As Boolean) As DataTable
            Return Database.Query("SELECT UserID, FirstName, Surname, SiteID FROM Users WHERE @p0 = '' OR UserID LIKE '%' || @p0 || '%' OR FirstName || ' ' || Surname LIKE '%' || @p0 || '%' ORDER BY FirstName, Surname", SearchText)
        End Function

        ''' <summary>
        ''' The user's own access records to the passwords of the list.
        ''' </summary>
        Public Shared Function QueryPasswordAccessForUser(ByVal UserID As String, ByVal PasswordListID As Integer) As DataTable
            Return Database.Query("SELECT a.PasswordID, a.Permissions, a.PasswordACLID, p.ImageFileName FROM PasswordsACL a JOIN Passwords p ON p.PasswordID = a.PasswordID WHERE a.UserID = @p0 AND a.PasswordListID = @p1", UserID, PasswordListID)
        End Function

    End Class

End Namespace
