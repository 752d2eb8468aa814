' Stand-in for the SDFRateRefService service contract of the RS_SDFRateRef service reference.
Imports System.ServiceModel

Namespace RS_SDFRateRef

    <ServiceContract()>
    Partial Public Interface ISDFRateRefService
        ''' <summary>
        ''' Each member carries OperationContract, so it is exposed by the service; the wire
        ''' operation name defaults to the method name, so renaming a member here changes the
        ''' contract the service must match.
        ''' </summary>
        <OperationContract()>
        Sub DeleteBenchmarkRate(ByVal qBenchmarkCode As String, ByVal qDate As Date)
        ''' <summary>
        ''' Sub operations are request-reply by default, not one-way, so callers wait for the
        ''' service to finish and service faults come back as exceptions.
        ''' </summary>
        <OperationContract()>
        Sub DeleteCurrencyPairSdf(ByVal qCurrencyPair As String)
        <OperationContract()>
        Sub DeleteSpIndex(ByVal Index As String)
        <OperationContract()>
        Sub DownloadEqtPriceFromFendarenApi(ByVal StartDate As Date, ByVal item As String)
        ''' <summary>
        ''' Takes the same spGetPivotBenchmarkData table type that GetPivotIndexData returns, as
        ''' UpdateIndicesOrRate does, so a table read from one can be sent back to the others.
        ''' </summary>
        <OperationContract()>
        Sub GenSpeicalIndexByBatch(ByVal DT As dsSDFRateRef.spGetPivotBenchmarkDataDataTable)
        <OperationContract()>
        Function GetBenchMarkRate(ByVal DateValue As Date, ByVal RateCode As String) As dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable
        ''' <summary>
        ''' GetClosePrice returns Decimal while GetLastAvailableExchgRateByCurrPriceSource returns
        ''' Double, so the results arrive in different numeric types.
        ''' </summary>
        <OperationContract()>
        Function GetClosePrice(ByVal StockCode As String) As Decimal
        <OperationContract()>
        Function GetCurrencyByDateCommPrice(ByVal CurrencyDate As Date, ByVal CommodityID As String, ByVal PriceCurrID As String, ByVal FXSource As Integer) As dsSDFRateRef.aaAAACurrencyRateSdfDataTable
        <OperationContract()>
        Function GetCurrencyPairDetails(ByVal CcyPair As String) As dsSDFRateRef.aaAAACurrencyPairSdfDataTable
        ''' <summary>
        ''' arg3 is an Integer that comes after the date, fund and currency arguments; callers must
        ''' keep it in this position.
        ''' </summary>
        <OperationContract()>
        Function GetExchgRateByFundStock(ByVal AccountingDate As Date, ByVal FundCode As String, ByVal CurrencyCode As String, ByVal arg3 As Integer) As dsSDFRateRef.aaAAACurrencyRateSdfDataTable
        <OperationContract()>
        Function GetIndexSDF() As dsSDFRateRef.BoAAAIndexSdfDataTable
        <OperationContract()>
        Function GetLastAvailableExchgRateByCurrPriceSource(ByVal SettCurr As String, ByVal PayCurr As String, ByVal PriceSource As Integer) As Double
        <OperationContract()>
        Function GetLastUploadIndexDate(ByVal AsAtDate As Date) As dsSDFRateRef.pBoAAAIndexTrnGetLastUploadDateDataTable
        ''' <summary>
        ''' Three String parameters sit side by side, so swapping BMList, ColumnFilter or
        ''' IndexOrRate compiles but sends different values.
        ''' </summary>
        <OperationContract()>
        Function GetPivotIndexData(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BMList As String, ByVal ColumnFilter As String, ByVal IndexOrRate As String) As dsSDFRateRef.spGetPivotBenchmarkDataDataTable
        <OperationContract()>
        Function GetPriceByDate(ByVal StartDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable
        <OperationContract()>
        Function GetPriceByStockDateRange(ByVal GetStockcode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable
        ''' <summary>
        ''' arg1 sits between StockCode and the two dates, so argument order differs from
        ''' GetPriceByStockDateRange.
        ''' </summary>
        <OperationContract()>
        Function GetPriceChartDataByStockDateRange(ByVal StockCode As String, ByVal arg1 As Integer, ByVal StartDate As Date, ByVal AsAtDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable
        <OperationContract()>
        Function GetPriceCloseByDateCodeSource(ByVal PriceDate As Date, ByVal StockCode As String, ByVal Source As String) As dsSDFRateRef.aaAAAPriceSdfDataTable
        <OperationContract()>
        Function GetSelectedBenchmarkRate(ByVal BenchmarkCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFRateRef.aaAAARateBenchmarkSdfDataTable
        <OperationContract()>
        Function GetSpecialIndexSdf() As dsSDFRateRef.BoAAASpecialIndexSdfDataTable
        <OperationContract()>
        Sub UpdateaaAAARateBenchmarkSdf(ByVal DTBenchmarkRate As dsSDFRateRef.aaAAARateBenchmarkSdfDataTable)
        ''' <summary>
        ''' Takes the same DateValue and RateCode pair as GetBenchMarkRate, plus a table of that
        ''' operation's result type.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBenchMarkRate(ByVal DateValue As Date, ByVal RateCode As String, ByVal DtRate As dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable)
        <OperationContract()>
        Sub UpdateCurrencyPairSdf(ByVal DTCcyPair As dsSDFRateRef.aaAAACurrencyPairSdfDataTable)
        <OperationContract()>
        Sub UpdateCurrencyRateSdf(ByVal DT As dsSDFRateRef.aaAAACurrencyRateSdfDataTable)
        ''' <summary>
        ''' IndexOrRate is a plain String here, as in GetPivotIndexData; the contract puts no limit
        ''' on its value.
        ''' </summary>
        <OperationContract()>
        Sub UpdateIndicesOrRate(ByVal DT As dsSDFRateRef.spGetPivotBenchmarkDataDataTable, ByVal IndexOrRate As String)
        <OperationContract()>
        Sub UpdatePriceSDF(ByVal DTPrice As dsSDFRateRef.aaAAAPriceSdfDataTable)
        <OperationContract()>
        Sub UpdateSpecialIndexSdf(ByVal DT As dsSDFRateRef.BoAAASpecialIndexSdfDataTable)
    End Interface

End Namespace
