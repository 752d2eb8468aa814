' Stand-in for the application server's CTM_WCFService: answers from the in-memory store.
Imports FendarenServiceRef.CTM_WCF

Namespace Services

    Partial Public Class CTM_WCFService
        Implements ICTM_WCFService

        Public Sub SendMail_TradeMatching(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail_TradeMatching
        End Sub

        Public Sub SendMail_TradeMatching_Reminder(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail_TradeMatching_Reminder
        End Sub

        Public Sub SendMail(ByVal v_sEmailAddresses As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail
        End Sub

    End Class

End Namespace
