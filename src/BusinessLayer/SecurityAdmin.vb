Namespace Passwordstate

    Public Class SecurityAdmin

        ''' <summary>
        ''' Whether the signed-in user (Session "UserID") holds the given security administrator role.
        ''' </summary>
        Public Shared Function QueryIfSecurityAdminRole(ByVal Role As String) As Boolean
            Return Database.Query("SELECT 1 FROM SecurityAdminRoles WHERE UserID = @p0 AND Role = @p1", HttpContext.Current.Session("UserID"), Role).Rows.Count > 0
        End Function

    End Class

End Namespace
