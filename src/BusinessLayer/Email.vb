Imports System.Net.Mail

Namespace Passwordstate

    Public Class Email

        ''' <summary>
        ''' Mails a recommendation to reset the password, as someone's access to it was removed.
        ''' </summary>
        Public Shared Sub RecommendPasswordReset(ByVal PasswordListID As Integer, ByVal PasswordID As Integer, ByVal PasswordList As String, ByVal Title As String, ByVal Reason As String)
            SendToSignedInUser("Password Reset Recommended - " & Title,
                "Access to the password '" & Title & "' (ID " & PasswordID & ") in the Password List '" & PasswordList & "' was removed. It is recommended that this password is reset." & vbCrLf & Reason)
        End Sub

        ''' <summary>
        ''' Sends a mail, from the address in the system settings, to the signed-in user, through the
        ''' SMTP settings in web.config. Mono's SmtpClient reads only the network settings from there,
        ''' so the delivery method and the pickup folder (a virtual path) are applied here.
        ''' </summary>
        Public Shared Sub SendToSignedInUser(ByVal Subject As String, ByVal Body As String)
            Dim recipient As String = Database.Query("SELECT EmailAddress FROM Users WHERE UserID = @p0", HttpContext.Current.Session("UserID")).Rows(0).Item("EmailAddress")
            Dim sender As String = Database.Query("SELECT EmailFromAddress FROM SystemSettings").Rows(0).Item("EmailFromAddress")
            Dim settings As System.Net.Configuration.SmtpSection = System.Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp")
            Using message As New MailMessage(sender, recipient, Subject, Body), client As New SmtpClient()
                client.DeliveryMethod = settings.DeliveryMethod
                If settings.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory Then
                    client.PickupDirectoryLocation = HttpContext.Current.Server.MapPath(settings.SpecifiedPickupDirectory.PickupDirectoryLocation)
                End If
                client.Send(message)
            End Using
        End Sub

    End Class

End Namespace
