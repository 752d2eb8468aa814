' Stand-in for the SDFSystemService service contract of the RS_SDFSystem service reference.
Imports System.ServiceModel

Namespace RS_SDFSystem

    <ServiceContract()>
    Partial Public Interface ISDFSystemService
        ''' <summary>
        ''' Each OperationContract member is a request-reply operation by default, so even the Sub
        ''' members block the caller until the service answers or faults.
        ''' </summary>
        <OperationContract()>
        Sub AddBoAAARollPendingList(ByVal RollIndex As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal StartDate As Date, ByVal TriggerFrom As String, ByVal RollType As String)
        <OperationContract()>
        Sub AddFundCharge(ByVal FundCode As String, ByVal ChargeCode As String)
        ''' <summary>
        ''' All six arguments are plain strings sent as given; nothing in this contract fills
        ''' MachineName or the other fields.
        ''' </summary>
        <OperationContract()>
        Sub DBEventLog(ByVal EventType As String, ByVal MachineName As String, ByVal Message As String, ByVal MethodName As String, ByVal ErrorText As String, ByVal TypeName As String)
        ''' <summary>
        ''' Takes the same RollIndex, FundCode, StockCode and StartDate as AddBoAAARollPendingList,
        ''' plus the ByFundGroup Boolean.
        ''' </summary>
        <OperationContract()>
        Sub DeleteBoAAARollPendingListByKeyStartDate(ByVal RollIndex As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal StartDate As Date, ByVal ByFundGroup As Boolean)
        <OperationContract()>
        Sub DelFundCharge(ByVal FundCode As String, ByVal ChargeCode As String)
        <OperationContract()>
        Function GetaaAAANotification_FunctionRolePdf() As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable
        ''' <summary>
        ''' FunctionValue and Role are plain strings; the returned table has the String columns
        ''' qFunction and qRoleID.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAANotification_FunctionRolePdfByFunctionRole(ByVal FunctionValue As String, ByVal Role As String) As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable
        <OperationContract()>
        Function GetBoAAADiminutionPctTrnByDate(ByVal DtDate As Date) As dsSDFSystem.BoAAADiminutionPctTrnDataTable
        ''' <summary>
        ''' Stage and Secured are Integer here, while the returned BoAAADiminutionPctTrn table holds
        ''' those columns as String; iranking is a Double.
        ''' </summary>
        <OperationContract()>
        Function GetBoAAADiminutionPctTrnByDateStock(ByVal DateValue As Date, ByVal Agency As String, ByVal Stage As Integer, ByVal Secured As Integer, ByVal iranking As Double) As dsSDFSystem.BoAAADiminutionPctTrnDataTable
        <OperationContract()>
        Function GetBoAAARollPendingListCount() As Integer
        <OperationContract()>
        Function GetBoAAARollPendingListView() As dsSDFSystem.BoAAARollPendingListViewDataTable
        <OperationContract()>
        Function GetChargeByFundCode(ByVal FundCode As String) As dsSDFSystem.BoAAAChargesChartDataTable
        <OperationContract()>
        Function GetChargesCode() As dsSDFSystem.BoAAAChargesCodeDataTable
        ''' <summary>
        ''' Top is declared as String, not as a number, here and in GetProductTypeLookUp.
        ''' </summary>
        <OperationContract()>
        Function GetCorpTransactionLookup(ByVal TranCode As String, ByVal Top As String) As dsSDFSystem.paaAAATransactionSdfCorpLookUpDataTable
        <OperationContract()>
        Function GetNotificationByU_ID(ByVal U_ID As String) As dsSDFSystem.aaAAANotificationDataTable
        <OperationContract()>
        Function GetProductTypeLookUp(ByVal ProductType As String, ByVal Top As String) As dsSDFSystem.paaAAAProductTypeSdfLookUpDataTable
        <OperationContract()>
        Function GetTranCodeByProductType(ByVal ProductType As String) As dsSDFSystem.aaAAATransactionSdfDataTable
        ''' <summary>
        ''' Unlike the other reads, this returns an untyped DataTable, so callers must reach its
        ''' columns by name.
        ''' </summary>
        <OperationContract()>
        Function GetTransactionCodeDetail(ByVal ProductType As String, ByVal TranCode As String) As DataTable
        ''' <summary>
        ''' The Update operations send the whole table across the service boundary, and the service
        ''' works on a serialized copy, so changes it makes are not seen in the caller's table.
        ''' </summary>
        <OperationContract()>
        Sub UpdateaaAAANotification(ByVal dtNotification As dsSDFSystem.aaAAANotificationDataTable)
        <OperationContract()>
        Sub UpdateaaAAANotification_FunctionRolePdf(ByVal myresutl As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable)
        <OperationContract()>
        Sub UpdateBoAAADiminutionPctTrn(ByVal dt As dsSDFSystem.BoAAADiminutionPctTrnDataTable)
    End Interface

End Namespace
