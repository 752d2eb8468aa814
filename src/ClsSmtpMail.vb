Imports System.Net.Mail

''' <summary>
''' Sends mail straight to an SMTP server, for companies whose EmailService setting is not the
''' application server's mail service (ModClientUtility.SendMail).
''' </summary>
Public Class ClsSmtpMail

    ''' <summary>
    ''' Sends an HTML mail to the comma-separated addresses. The SMTP server and the sender come
    ''' from the system.net/mailSettings section of the program's configuration; errors reach the
    ''' caller.
    ''' </summary>
    Public Shared Function SendSmtpMail(ByVal v_sEmailAddresses As String, ByVal v_sSubject As String, ByVal v_sBody As String) As Boolean
        Using oMail As New MailMessage()
            oMail.To.Add(v_sEmailAddresses)
            oMail.Subject = v_sSubject
            oMail.Body = v_sBody
            oMail.IsBodyHtml = True
            Using oSmtp As New SmtpClient()
                oSmtp.Send(oMail)
            End Using
        End Using
        Return True
    End Function

End Class
