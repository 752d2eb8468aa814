' Stand-in for the CTM_WCFService service contract of the CTM_WCF service reference.
Imports System.ServiceModel

Namespace CTM_WCF

    <ServiceContract()>
    Partial Public Interface ICTM_WCFService
        ''' <summary>
        ''' Each operation is request-reply, since OperationContract leaves IsOneWay False. A Sub
        ''' with no return value still waits for the service to finish and receives its faults.
        ''' </summary>
        <OperationContract()>
        Sub SendMail_TradeMatching(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String)
        <OperationContract()>
        Sub SendMail_TradeMatching_Reminder(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String)
        <OperationContract()>
        Sub SendMail(ByVal v_sEmailAddresses As String, ByVal v_sSubject As String, ByVal v_sBody As String)
    End Interface

End Namespace
