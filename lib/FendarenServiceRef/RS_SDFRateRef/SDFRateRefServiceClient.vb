' Stand-in for the SDFRateRefService client of the RS_SDFRateRef service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFRateRef

    Partial Public Class SDFRateRefServiceClient
        Inherits ClientBase(Of ISDFRateRefService)
        Implements ISDFRateRefService

        ''' <summary>
        ''' The only constructor takes an explicit binding and endpoint address, so no endpoint
        ''' configuration is read; a mismatch with the service shows up when a call is made.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            ' ClientBase builds its channel factory from these; the channel itself is created and
            ' opened on the first operation call.
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Sub DeleteBenchmarkRate(ByVal qBenchmarkCode As String, ByVal qDate As Date) Implements ISDFRateRefService.DeleteBenchmarkRate
            ' Each method forwards its arguments in the same order to Channel, the
            ' ISDFRateRefService proxy that ClientBase exposes; this class adds no checks or
            ' conversion.
            Channel.DeleteBenchmarkRate(qBenchmarkCode, qDate)
        End Sub

        Public Sub DeleteCurrencyPairSdf(ByVal qCurrencyPair As String) Implements ISDFRateRefService.DeleteCurrencyPairSdf
            ' Errors from Channel propagate unchanged; if the channel faults, later calls on the
            ' same instance throw CommunicationObjectFaultedException, so a new client is needed.
            Channel.DeleteCurrencyPairSdf(qCurrencyPair)
        End Sub

        Public Sub DeleteSpIndex(ByVal Index As String) Implements ISDFRateRefService.DeleteSpIndex
            Channel.DeleteSpIndex(Index)
        End Sub

        Public Sub DownloadEqtPriceFromFendarenApi(ByVal StartDate As Date, ByVal item As String) Implements ISDFRateRefService.DownloadEqtPriceFromFendarenApi
            ' The client does not check StartDate or item before sending; an empty or Nothing item
            ' goes to the service as given.
            Channel.DownloadEqtPriceFromFendarenApi(StartDate, item)
        End Sub

        Public Sub GenSpeicalIndexByBatch(ByVal DT As dsSDFRateRef.spGetPivotBenchmarkDataDataTable) Implements ISDFRateRefService.GenSpeicalIndexByBatch
            ' Calls are synchronous: this thread blocks until the service replies or the binding's
            ' send timeout elapses, which raises TimeoutException.
            Channel.GenSpeicalIndexByBatch(DT)
        End Sub

        Public Function GetBenchMarkRate(ByVal DateValue As Date, ByVal RateCode As String) As dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable Implements ISDFRateRefService.GetBenchMarkRate
            ' Returns the table the service sends back without checking it for Nothing or for
            ' having no rows.
            Return Channel.GetBenchMarkRate(DateValue, RateCode)
        End Function

        Public Function GetClosePrice(ByVal StockCode As String) As Decimal Implements ISDFRateRefService.GetClosePrice
            Return Channel.GetClosePrice(StockCode)
        End Function

        Public Function GetCurrencyByDateCommPrice(ByVal CurrencyDate As Date, ByVal CommodityID As String, ByVal PriceCurrID As String, ByVal FXSource As Integer) As dsSDFRateRef.aaAAACurrencyRateSdfDataTable Implements ISDFRateRefService.GetCurrencyByDateCommPrice
            ' FXSource is forwarded last, as an Integer, matching the contract's parameter order.
            Return Channel.GetCurrencyByDateCommPrice(CurrencyDate, CommodityID, PriceCurrID, FXSource)
        End Function

        Public Function GetCurrencyPairDetails(ByVal CcyPair As String) As dsSDFRateRef.aaAAACurrencyPairSdfDataTable Implements ISDFRateRefService.GetCurrencyPairDetails
            Return Channel.GetCurrencyPairDetails(CcyPair)
        End Function

        Public Function GetExchgRateByFundStock(ByVal AccountingDate As Date, ByVal FundCode As String, ByVal CurrencyCode As String, ByVal arg3 As Integer) As dsSDFRateRef.aaAAACurrencyRateSdfDataTable Implements ISDFRateRefService.GetExchgRateByFundStock
            ' arg3 is forwarded as the fourth argument, at the same position the interface
            ' declares.
            Return Channel.GetExchgRateByFundStock(AccountingDate, FundCode, CurrencyCode, arg3)
        End Function

        Public Function GetIndexSDF() As dsSDFRateRef.BoAAAIndexSdfDataTable Implements ISDFRateRefService.GetIndexSDF
            Return Channel.GetIndexSDF()
        End Function

        Public Function GetLastAvailableExchgRateByCurrPriceSource(ByVal SettCurr As String, ByVal PayCurr As String, ByVal PriceSource As Integer) As Double Implements ISDFRateRefService.GetLastAvailableExchgRateByCurrPriceSource
            ' The Double result is passed through unchanged; no rounding happens here.
            Return Channel.GetLastAvailableExchgRateByCurrPriceSource(SettCurr, PayCurr, PriceSource)
        End Function

        Public Function GetLastUploadIndexDate(ByVal AsAtDate As Date) As dsSDFRateRef.pBoAAAIndexTrnGetLastUploadDateDataTable Implements ISDFRateRefService.GetLastUploadIndexDate
            Return Channel.GetLastUploadIndexDate(AsAtDate)
        End Function

        Public Function GetPivotIndexData(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BMList As String, ByVal ColumnFilter As String, ByVal IndexOrRate As String) As dsSDFRateRef.spGetPivotBenchmarkDataDataTable Implements ISDFRateRefService.GetPivotIndexData
            ' Five arguments are forwarded in contract order; swapping StartDate and EndDate, or
            ' two of the String arguments, compiles but asks the service for something else.
            Return Channel.GetPivotIndexData(StartDate, EndDate, BMList, ColumnFilter, IndexOrRate)
        End Function

        Public Function GetPriceByDate(ByVal StartDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceByDate
            Return Channel.GetPriceByDate(StartDate)
        End Function

        Public Function GetPriceByStockDateRange(ByVal GetStockcode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceByStockDateRange
            Return Channel.GetPriceByStockDateRange(GetStockcode, StartDate, EndDate)
        End Function

        Public Function GetPriceChartDataByStockDateRange(ByVal StockCode As String, ByVal arg1 As Integer, ByVal StartDate As Date, ByVal AsAtDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceChartDataByStockDateRange
            ' arg1 goes second, between StockCode and StartDate, as the interface declares.
            Return Channel.GetPriceChartDataByStockDateRange(StockCode, arg1, StartDate, AsAtDate)
        End Function

        Public Function GetPriceCloseByDateCodeSource(ByVal PriceDate As Date, ByVal StockCode As String, ByVal Source As String) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceCloseByDateCodeSource
            Return Channel.GetPriceCloseByDateCodeSource(PriceDate, StockCode, Source)
        End Function

        Public Function GetSelectedBenchmarkRate(ByVal BenchmarkCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFRateRef.aaAAARateBenchmarkSdfDataTable Implements ISDFRateRefService.GetSelectedBenchmarkRate
            Return Channel.GetSelectedBenchmarkRate(BenchmarkCode, StartDate, EndDate)
        End Function

        Public Function GetSpecialIndexSdf() As dsSDFRateRef.BoAAASpecialIndexSdfDataTable Implements ISDFRateRefService.GetSpecialIndexSdf
            Return Channel.GetSpecialIndexSdf()
        End Function

        Public Sub UpdateaaAAARateBenchmarkSdf(ByVal DTBenchmarkRate As dsSDFRateRef.aaAAARateBenchmarkSdfDataTable) Implements ISDFRateRefService.UpdateaaAAARateBenchmarkSdf
            ' The whole table is sent in one call; it is the only argument.
            Channel.UpdateaaAAARateBenchmarkSdf(DTBenchmarkRate)
        End Sub

        Public Sub UpdateBenchMarkRate(ByVal DateValue As Date, ByVal RateCode As String, ByVal DtRate As dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable) Implements ISDFRateRefService.UpdateBenchMarkRate
            ' DtRate is sent in the same call as DateValue and RateCode, in that order.
            Channel.UpdateBenchMarkRate(DateValue, RateCode, DtRate)
        End Sub

        Public Sub UpdateCurrencyPairSdf(ByVal DTCcyPair As dsSDFRateRef.aaAAACurrencyPairSdfDataTable) Implements ISDFRateRefService.UpdateCurrencyPairSdf
            Channel.UpdateCurrencyPairSdf(DTCcyPair)
        End Sub

        Public Sub UpdateCurrencyRateSdf(ByVal DT As dsSDFRateRef.aaAAACurrencyRateSdfDataTable) Implements ISDFRateRefService.UpdateCurrencyRateSdf
            Channel.UpdateCurrencyRateSdf(DT)
        End Sub

        Public Sub UpdateIndicesOrRate(ByVal DT As dsSDFRateRef.spGetPivotBenchmarkDataDataTable, ByVal IndexOrRate As String) Implements ISDFRateRefService.UpdateIndicesOrRate
            ' DT and IndexOrRate pass through together; neither is checked on the client side.
            Channel.UpdateIndicesOrRate(DT, IndexOrRate)
        End Sub

        Public Sub UpdatePriceSDF(ByVal DTPrice As dsSDFRateRef.aaAAAPriceSdfDataTable) Implements ISDFRateRefService.UpdatePriceSDF
            Channel.UpdatePriceSDF(DTPrice)
        End Sub

        Public Sub UpdateSpecialIndexSdf(ByVal DT As dsSDFRateRef.BoAAASpecialIndexSdfDataTable) Implements ISDFRateRefService.UpdateSpecialIndexSdf
            ' Like every method here, this one implements a single interface member through its
            ' Implements clause, so its signature must stay identical to
            ' ISDFRateRefService.UpdateSpecialIndexSdf.
            Channel.UpdateSpecialIndexSdf(DT)
        End Sub

    End Class

End Namespace
