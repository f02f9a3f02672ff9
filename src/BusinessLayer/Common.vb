Namespace Passwordstate

    Public Class Common

        ''' <summary>
        ''' Sends a request whose session has no signed-in user to the session error page, ending it.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)
            If HttpContext.Current.Session("UserID") & "" = "" Then
                HttpContext.Current.Response.Redirect("/error/sessionexpired.aspx?page=" & HttpUtility.UrlEncode(PagePath), True)
            End If
        End Sub

        ''' <summary>
        ''' Head markup for the site's styling: the font that the system settings name.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Dim settings As DataRow = Database.Query("SELECT FontFamily, FontSize FROM SystemSettings").Rows(0)
            Return "<style type=""text/css"">body, input, select, textarea { font-family: " & settings.Item("FontFamily") & "; font-size: " & settings.Item("FontSize") & "; }</style>"
        End Function

        Public Shared Function GetCurrentDateTime() As DateTime
            Return DateTime.Now
        End Function

    End Class

End Namespace
