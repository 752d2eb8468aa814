' Stand-in for the RadarPropertyService client of the RS_RadarProperty service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarProperty

    Partial Public Class RadarPropertyServiceClient
        Inherits ClientBase(Of IRadarPropertyService)
        Implements IRadarPropertyService

        ''' <summary>
        ''' With an explicit binding and address, this constructor does not read an endpoint from
        ''' configuration, so the caller must supply both. ClientBase then opens the channel when it
        ''' is first used.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Forwards all three arguments to the channel in the order the contract declares them and
        ''' returns whatever table the service sends back. This class adds no caching, retries or
        ''' error handling.
        ''' </summary>
        Public Function GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode(ByVal FundCode As String, ByVal PropertyCode As String, ByVal ExpensesCode As String) As dsProProFo.aaProExpensesPdfDataTable Implements IRadarPropertyService.GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode
            Return Channel.GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode(FundCode, PropertyCode, ExpensesCode)
        End Function

        ''' <summary>
        ''' The same one-line forwarding holds for every member below. Communication, timeout and
        ''' fault exceptions reach the caller unchanged.
        ''' </summary>
        Public Function GetaaProParcelSdfByStockCode(ByVal StockCode As String) As dsProProFo.aaProParcelPdfDataTable Implements IRadarPropertyService.GetaaProParcelSdfByStockCode
            Return Channel.GetaaProParcelSdfByStockCode(StockCode)
        End Function

        Public Function GetaaProParcelSdfByStockCode_ParcelCode(ByVal StockCode As String, ByVal ParcelCode As String) As dsProProFo.aaProParcelPdfDataTable Implements IRadarPropertyService.GetaaProParcelSdfByStockCode_ParcelCode
            Return Channel.GetaaProParcelSdfByStockCode_ParcelCode(StockCode, ParcelCode)
        End Function

        Public Function GetaaProSecurityPdfByStockCode(ByVal StockCode As String) As dsProProFo.aaProSecurityPdfDataTable Implements IRadarPropertyService.GetaaProSecurityPdfByStockCode
            Return Channel.GetaaProSecurityPdfByStockCode(StockCode)
        End Function

        Public Function GetBoProExpPaymentTrnByStockCode(ByVal StockCode As String) As dsProProFo.BoProExpPaymentTrnDataTable Implements IRadarPropertyService.GetBoProExpPaymentTrnByStockCode
            Return Channel.GetBoProExpPaymentTrnByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' After a communication failure, ClientBase leaves the channel faulted. Later calls on
        ''' this instance then fail, so it should be aborted and replaced rather than reused.
        ''' </summary>
        Public Function GetBoProExpPaymentTrnByTrxID(ByVal TrxID As String) As dsProProFo.BoProExpPaymentTrnDataTable Implements IRadarPropertyService.GetBoProExpPaymentTrnByTrxID
            Return Channel.GetBoProExpPaymentTrnByTrxID(TrxID)
        End Function

        Public Function GetBoProValuationHstByCode(ByVal StockCode As String) As dsProProFo.BoProValuationHstDataTable Implements IRadarPropertyService.GetBoProValuationHstByCode
            Return Channel.GetBoProValuationHstByCode(StockCode)
        End Function

        ''' <summary>
        ''' ValueDate is forwarded as given, so any trimming of the time part has to happen before
        ''' the call.
        ''' </summary>
        Public Function GetBoProValuationHstByCode_ValueDate(ByVal StockCode As String, ByVal ValueDate As Date) As dsProProFo.BoProValuationHstDataTable Implements IRadarPropertyService.GetBoProValuationHstByCode_ValueDate
            Return Channel.GetBoProValuationHstByCode_ValueDate(StockCode, ValueDate)
        End Function

        ''' <summary>
        ''' The caller gets back the deserialized table and never shares it with the service.
        ''' </summary>
        Public Function GetCurrentHoldPropertyByFund(ByVal FundCode As String) As dsProProFo.BoAAAPositionMstHst_CurrentHoldPropertyDataTable Implements IRadarPropertyService.GetCurrentHoldPropertyByFund
            Return Channel.GetCurrentHoldPropertyByFund(FundCode)
        End Function

        ''' <summary>
        ''' The table is serialized into the request. When the sub returns, the service has replied,
        ''' and failures surface as exceptions.
        ''' </summary>
        Public Sub Update_aaProExpensesPdf(ByVal m_rentinDataTable As dsProProFo.aaProExpensesPdfDataTable) Implements IRadarPropertyService.Update_aaProExpensesPdf
            Channel.Update_aaProExpensesPdf(m_rentinDataTable)
        End Sub

        Public Sub Update_aaProParcelPdf(ByVal ProParcel As dsProProFo.aaProParcelPdfDataTable) Implements IRadarPropertyService.Update_aaProParcelPdf
            Channel.Update_aaProParcelPdf(ProParcel)
        End Sub

        Public Sub Update_aaProSecurityPdf(ByVal ProSecurityPdf As dsProProFo.aaProSecurityPdfDataTable) Implements IRadarPropertyService.Update_aaProSecurityPdf
            Channel.Update_aaProSecurityPdf(ProSecurityPdf)
        End Sub

        Public Sub Update_BoProExpPaymentTrn(ByVal Distribution As dsProProFo.BoProExpPaymentTrnDataTable) Implements IRadarPropertyService.Update_BoProExpPaymentTrn
            Channel.Update_BoProExpPaymentTrn(Distribution)
        End Sub

        ''' <summary>
        ''' Valuation rows carry 23 columns, so this is the largest payload among the update calls.
        ''' </summary>
        Public Sub Update_BoProValuationHst(ByVal Valuation As dsProProFo.BoProValuationHstDataTable) Implements IRadarPropertyService.Update_BoProValuationHst
            Channel.Update_BoProValuationHst(Valuation)
        End Sub

    End Class

End Namespace
