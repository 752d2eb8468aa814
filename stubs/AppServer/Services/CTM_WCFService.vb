' Stand-in for the application server's CTM_WCFService: SendMail writes its mail to the server's Outbox folder; the trade matching mails stay plain stand-ins.
Imports FendarenServiceRef.CTM_WCF

Namespace Services

    Partial Public Class CTM_WCFService
        Implements ICTM_WCFService

        Public Sub SendMail_TradeMatching(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail_TradeMatching
        End Sub

        Public Sub SendMail_TradeMatching_Reminder(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail_TradeMatching_Reminder
        End Sub

        ''' <summary>
        ''' Sends the mail as the server does, short of the network: to the addresses given (separated by
        ''' commas or semicolons), written as an .eml file into the server's Outbox folder
        ''' (AppServerFiles/Outbox of the temporary directory), as the placement slip is. A body in HTML
        ''' goes as HTML.
        ''' </summary>
        Public Sub SendMail(ByVal v_sEmailAddresses As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail
            Using mail As New Net.Mail.MailMessage()
                mail.From = New Net.Mail.MailAddress("obrero@localhost")
                mail.To.Add(If(v_sEmailAddresses, "").Replace(";", ","))
                mail.Subject = v_sSubject
                mail.Body = v_sBody
                mail.IsBodyHtml = If(v_sBody, "").Contains("</")
                Files.SendToOutbox(mail)
            End Using
        End Sub


    End Class

End Namespace
