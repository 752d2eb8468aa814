' Stand-in for the RadarPropertyService service contract of the RS_RadarProperty service reference.
Imports System.ServiceModel

Namespace RS_RadarProperty

    <ServiceContract()>
    Partial Public Interface IRadarPropertyService
        ''' <summary>
        ''' No operation sets IsOneWay, so each one, including the Update subs, is request-reply and
        ''' blocks until the service answers. By default the action is built from the operation
        ''' name, and the message parts take the parameter names. Renaming either breaks the match
        ''' with the service.
        ''' </summary>
        <OperationContract()>
        Function GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode(ByVal FundCode As String, ByVal PropertyCode As String, ByVal ExpensesCode As String) As dsProProFo.aaProExpensesPdfDataTable
        ''' <summary>
        ''' Returns a typed aaProParcelPdfDataTable keyed by StockCode, and the next operation
        ''' narrows the same lookup by ParcelCode.
        ''' </summary>
        <OperationContract()>
        Function GetaaProParcelSdfByStockCode(ByVal StockCode As String) As dsProProFo.aaProParcelPdfDataTable
        <OperationContract()>
        Function GetaaProParcelSdfByStockCode_ParcelCode(ByVal StockCode As String, ByVal ParcelCode As String) As dsProProFo.aaProParcelPdfDataTable
        <OperationContract()>
        Function GetaaProSecurityPdfByStockCode(ByVal StockCode As String) As dsProProFo.aaProSecurityPdfDataTable
        <OperationContract()>
        Function GetBoProExpPaymentTrnByStockCode(ByVal StockCode As String) As dsProProFo.BoProExpPaymentTrnDataTable
        <OperationContract()>
        Function GetBoProExpPaymentTrnByTrxID(ByVal TrxID As String) As dsProProFo.BoProExpPaymentTrnDataTable
        <OperationContract()>
        Function GetBoProValuationHstByCode(ByVal StockCode As String) As dsProProFo.BoProValuationHstDataTable
        ''' <summary>
        ''' ValueDate is sent as a full DateTime, including the time part, so the caller decides
        ''' what time of day to pass.
        ''' </summary>
        <OperationContract()>
        Function GetBoProValuationHstByCode_ValueDate(ByVal StockCode As String, ByVal ValueDate As Date) As dsProProFo.BoProValuationHstDataTable
        ''' <summary>
        ''' Returns the BoAAAPositionMstHst_CurrentHoldProperty table, whose rows have only
        ''' qStockCode and StockName.
        ''' </summary>
        <OperationContract()>
        Function GetCurrentHoldPropertyByFund(ByVal FundCode As String) As dsProProFo.BoAAAPositionMstHst_CurrentHoldPropertyDataTable
        ''' <summary>
        ''' The Update subs return nothing. The caller learns only that the call completed, or gets
        ''' an exception.
        ''' </summary>
        <OperationContract()>
        Sub Update_aaProExpensesPdf(ByVal m_rentinDataTable As dsProProFo.aaProExpensesPdfDataTable)
        <OperationContract()>
        Sub Update_aaProParcelPdf(ByVal ProParcel As dsProProFo.aaProParcelPdfDataTable)
        <OperationContract()>
        Sub Update_aaProSecurityPdf(ByVal ProSecurityPdf As dsProProFo.aaProSecurityPdfDataTable)
        <OperationContract()>
        Sub Update_BoProExpPaymentTrn(ByVal Distribution As dsProProFo.BoProExpPaymentTrnDataTable)
        <OperationContract()>
        Sub Update_BoProValuationHst(ByVal Valuation As dsProProFo.BoProValuationHstDataTable)
    End Interface

End Namespace
