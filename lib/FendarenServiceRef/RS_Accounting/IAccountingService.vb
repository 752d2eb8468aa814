' Stand-in for the AccountingService service contract of the RS_Accounting service reference.
Imports System.ServiceModel

Namespace RS_Accounting

    <ServiceContract()>
    Partial Public Interface IAccountingService
        ''' <summary>
        ''' OperationContract leaves IsOneWay false, so every operation here, the Subs included, is
        ''' request-reply and the caller waits for the reply or a fault.
        ''' </summary>
        <OperationContract()>
        Sub AddNewGLChart(ByVal qGLCode As String, ByVal IsValuation As Boolean, ByVal Description As String)
        <OperationContract()>
        Sub ApproveByJournalID(ByVal JournalID As String)
        <OperationContract()>
        Function GetBoAAAManualJournalTrnByAccDate(ByVal AccDate As Date) As DsProGenBo.BoAAAManualJournalTrnDataTable
        <OperationContract()>
        Function GetBoAAAManualJournalTrnByJournalID(ByVal JournalID As String) As DsProGenBo.BoAAAManualJournalTrnDataTable
        ''' <summary>
        ''' Returns Double, while the NAV column of BoAAANavTwrrHstDataTable is Decimal.
        ''' </summary>
        <OperationContract()>
        Function GetFundBizDateBankBal(ByVal qFundCode As String, ByVal GLCode As String, ByVal Currency As String) As Double
        <OperationContract()>
        Function LoadNAVDatabyFundCodeValueDate(ByVal qFundCode As String, ByVal ValueDate As Date) As DsProGenBo.BoAAANavTwrrHstDataTable
        ''' <summary>
        ''' The table is serialized to the service, so any changes the service makes to it are not
        ''' returned to the caller.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBoAAAManualJournalTrn(ByVal dt As DsProGenBo.BoAAAManualJournalTrnDataTable)
    End Interface

End Namespace
