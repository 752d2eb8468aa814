' Stand-in for the application server's SDFRateRefService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFRateRef

Namespace Services

    Partial Public Class SDFRateRefService
        Implements ISDFRateRefService

        Public Sub DeleteBenchmarkRate(ByVal qBenchmarkCode As String, ByVal qDate As Date) Implements ISDFRateRefService.DeleteBenchmarkRate
            Delete("aaAAARateBenchmarkSdf", "qBenchmarkCode", qBenchmarkCode, "qDate", qDate)
        End Sub

        Public Sub DeleteCurrencyPairSdf(ByVal qCurrencyPair As String) Implements ISDFRateRefService.DeleteCurrencyPairSdf
            Delete("aaAAACurrencyPairSdf", "qCurrencyPair", qCurrencyPair)
        End Sub

        Public Sub DeleteSpIndex(ByVal Index As String) Implements ISDFRateRefService.DeleteSpIndex
            Delete("BoAAASpecialIndexSdf", "qIndexBenchmark", Index)
        End Sub

        Public Sub DownloadEqtPriceFromFendarenApi(ByVal StartDate As Date, ByVal item As String) Implements ISDFRateRefService.DownloadEqtPriceFromFendarenApi
            ' Plain stand-in: the prices are downloaded from the outside price provider's web service, which is not here.
        End Sub

        Public Sub GenSpeicalIndexByBatch(ByVal DT As dsSDFRateRef.spGetPivotBenchmarkDataDataTable) Implements ISDFRateRefService.GenSpeicalIndexByBatch
            Save(DT)
        End Sub

        Public Function GetBenchMarkRate(ByVal DateValue As Date, ByVal RateCode As String) As dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable Implements ISDFRateRefService.GetBenchMarkRate
            ' The curve of the benchmark on that day: one row per tenor (t) with its bid and offer.
            Return FilteredFrom("aaAAARateBenchmarkSdf", New dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable, "qDate", DateValue.Date, "qBenchmarkCode", RateCode)
        End Function

        Public Function GetClosePrice(ByVal StockCode As String) As Decimal Implements ISDFRateRefService.GetClosePrice
            Dim prices As DataRow() = Filtered(New dsSDFRateRef.aaAAAPriceSdfDataTable, "qStockCode", StockCode).Select("Price IS NOT NULL", "PriceDate DESC")
            Return If(prices.Length = 0, 0D, CDec(prices(0)("Price")))
        End Function

        Public Function GetCurrencyByDateCommPrice(ByVal CurrencyDate As Date, ByVal CommodityID As String, ByVal PriceCurrID As String, ByVal FXSource As Integer) As dsSDFRateRef.aaAAACurrencyRateSdfDataTable Implements ISDFRateRefService.GetCurrencyByDateCommPrice
            Return Filtered(New dsSDFRateRef.aaAAACurrencyRateSdfDataTable, "CurrencyDate", CurrencyDate, "qCommodityCurrID", CommodityID, "qPriceCurrID", PriceCurrID, "FXSource", FXSource)
        End Function

        Public Function GetCurrencyPairDetails(ByVal CcyPair As String) As dsSDFRateRef.aaAAACurrencyPairSdfDataTable Implements ISDFRateRefService.GetCurrencyPairDetails
            Return Filtered(New dsSDFRateRef.aaAAACurrencyPairSdfDataTable, "qCurrencyPair", CcyPair)
        End Function

        Public Function GetExchgRateByFundStock(ByVal AccountingDate As Date, ByVal FundCode As String, ByVal CurrencyCode As String, ByVal arg3 As Integer) As dsSDFRateRef.aaAAACurrencyRateSdfDataTable Implements ISDFRateRefService.GetExchgRateByFundStock
            ' The rate of the currency (a capital stock's currency where the code names one) in the fund's
            ' currency, the last stored on or before the accounting date; none where the two are one (the
            ' screen then shows 1).
            Dim currency As String = Desc("StockCurrency", "aaAAASecuritySdf", "qStockCode", CurrencyCode)
            If currency = "" Then currency = CurrencyCode
            Dim latest As DataRow = LatestRate(currency, Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", FundCode), AccountingDate)
            Return RowsWhere(New dsSDFRateRef.aaAAACurrencyRateSdfDataTable, Function(r) r Is latest)
        End Function

        Public Function GetIndexSDF() As dsSDFRateRef.BoAAAIndexSdfDataTable Implements ISDFRateRefService.GetIndexSDF
            Return Filtered(New dsSDFRateRef.BoAAAIndexSdfDataTable)
        End Function

        Public Function GetLastAvailableExchgRateByCurrPriceSource(ByVal SettCurr As String, ByVal PayCurr As String, ByVal PriceSource As Integer) As Double Implements ISDFRateRefService.GetLastAvailableExchgRateByCurrPriceSource
            ' The last stored rate of the settlement currency in the payment currency (ExchangeRate); 0 where none is
            ' stored (the screen then takes 1). As GetExchgRateByFundStock, it does not tell the FX sources apart.
            Return ExchangeRate(SettCurr, PayCurr, Date.MaxValue)
        End Function

        Public Function GetLastUploadIndexDate(ByVal AsAtDate As Date) As dsSDFRateRef.pBoAAAIndexTrnGetLastUploadDateDataTable Implements ISDFRateRefService.GetLastUploadIndexDate
            ' Each benchmark's last date, up to the date given, with a value among the index and rate values
            ' stored (one row a date, one column a benchmark, as UpdateIndicesOrRate stores them).
            Dim result As New dsSDFRateRef.pBoAAAIndexTrnGetLastUploadDateDataTable
            Dim values As DataTable = PlainRows("spGetPivotBenchmarkData")
            If Not values.Columns.Contains("Dates") Then Return result
            For Each column As DataColumn In values.Columns
                If {"Dates", "ValueDate", "Description"}.Contains(column.ColumnName) Then Continue For
                Dim dates = values.Rows.Cast(Of DataRow).Where(Function(r) Not IsDBNull(r(column)) AndAlso Text(r(column)) <> "" AndAlso Not IsDBNull(r("Dates"))).Select(Function(r) CDate(ToType(r("Dates"), GetType(Date)))).Where(Function(d) d <= AsAtDate).ToList()
                If dates.Count > 0 Then result.Rows.Add(column.ColumnName, dates.Max())
            Next
            Return result
        End Function

        Public Function GetPivotIndexData(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BMList As String, ByVal ColumnFilter As String, ByVal IndexOrRate As String) As dsSDFRateRef.spGetPivotBenchmarkDataDataTable Implements ISDFRateRefService.GetPivotIndexData
            ' The values stored of the benchmarks asked (BMList "A|B"), one row a date from StartDate to EndDate.
            Dim result As New dsSDFRateRef.spGetPivotBenchmarkDataDataTable
            result.Columns.Add("Dates", GetType(Date))
            Dim benchmarks As String() = BMList.Split("|"c).Select(Function(b) b.Trim()).Where(Function(b) b <> "").ToArray()
            For Each benchmark As String In benchmarks
                result.Columns.Add(benchmark, GetType(Decimal))
            Next
            Dim values As DataTable = PlainRows("spGetPivotBenchmarkData")
            If Not values.Columns.Contains("Dates") Then Return result
            For Each stored As DataRow In values.Select("", "Dates")
                If Not InRange(stored, "Dates", StartDate, EndDate) Then Continue For
                Dim row As DataRow = result.NewRow()
                row("Dates") = ToType(stored("Dates"), GetType(Date))
                For Each benchmark As String In benchmarks.Where(Function(b) stored.Table.Columns.Contains(b))
                    If Text(stored(benchmark)) <> "" Then row(benchmark) = ToType(stored(benchmark), GetType(Decimal))
                Next
                If benchmarks.Any(Function(b) Not IsDBNull(row(b))) Then result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetPriceByDate(ByVal StartDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceByDate
            Return Filtered(New dsSDFRateRef.aaAAAPriceSdfDataTable, "PriceDate", StartDate)
        End Function

        Public Function GetPriceByStockDateRange(ByVal GetStockcode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceByStockDateRange
            Return FilteredBetween(New dsSDFRateRef.aaAAAPriceSdfDataTable, "PriceDate", StartDate, EndDate, "qStockCode", GetStockcode)
        End Function

        Public Function GetPriceChartDataByStockDateRange(ByVal StockCode As String, ByVal arg1 As Integer, ByVal StartDate As Date, ByVal AsAtDate As Date) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceChartDataByStockDateRange
            Return Filtered(New dsSDFRateRef.aaAAAPriceSdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetPriceCloseByDateCodeSource(ByVal PriceDate As Date, ByVal StockCode As String, ByVal Source As String) As dsSDFRateRef.aaAAAPriceSdfDataTable Implements ISDFRateRefService.GetPriceCloseByDateCodeSource
            Return Filtered(New dsSDFRateRef.aaAAAPriceSdfDataTable, "PriceDate", PriceDate, "qStockCode", StockCode, "Source", Source)
        End Function

        Public Function GetSelectedBenchmarkRate(ByVal BenchmarkCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFRateRef.aaAAARateBenchmarkSdfDataTable Implements ISDFRateRefService.GetSelectedBenchmarkRate
            Return FilteredBetween(New dsSDFRateRef.aaAAARateBenchmarkSdfDataTable, "qDate", StartDate, EndDate, "qBenchmarkCode", BenchmarkCode)
        End Function

        Public Function GetSpecialIndexSdf() As dsSDFRateRef.BoAAASpecialIndexSdfDataTable Implements ISDFRateRefService.GetSpecialIndexSdf
            Return Filtered(New dsSDFRateRef.BoAAASpecialIndexSdfDataTable)
        End Function

        Public Sub UpdateaaAAARateBenchmarkSdf(ByVal DTBenchmarkRate As dsSDFRateRef.aaAAARateBenchmarkSdfDataTable) Implements ISDFRateRefService.UpdateaaAAARateBenchmarkSdf
            Save(DTBenchmarkRate)
        End Sub

        Public Sub UpdateBenchMarkRate(ByVal DateValue As Date, ByVal RateCode As String, ByVal DtRate As dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable) Implements ISDFRateRefService.UpdateBenchMarkRate
            ' The rows sent are the whole curve of the benchmark on that day: they replace the ones kept.
            Delete("aaAAARateBenchmarkSdf", "qDate", DateValue.Date, "qBenchmarkCode", RateCode)
            For Each rate As DataRow In DtRate.Rows
                If rate.RowState = DataRowState.Deleted Then Continue For
                Insert("aaAAARateBenchmarkSdf", "qBenchmarkCode", RateCode, "qDate", DateValue.Date, "t", rate("t"), "Bid", rate("Bid"), "Offer", rate("Offer"), "KeyInDate", Date.Now)
            Next
        End Sub

        Public Sub UpdateCurrencyPairSdf(ByVal DTCcyPair As dsSDFRateRef.aaAAACurrencyPairSdfDataTable) Implements ISDFRateRefService.UpdateCurrencyPairSdf
            Save(DTCcyPair)
        End Sub

        Public Sub UpdateCurrencyRateSdf(ByVal DT As dsSDFRateRef.aaAAACurrencyRateSdfDataTable) Implements ISDFRateRefService.UpdateCurrencyRateSdf
            Save(DT)
        End Sub

        Public Sub UpdateIndicesOrRate(ByVal DT As dsSDFRateRef.spGetPivotBenchmarkDataDataTable, ByVal IndexOrRate As String) Implements ISDFRateRefService.UpdateIndicesOrRate
            Save(DT)
        End Sub

        Public Sub UpdatePriceSDF(ByVal DTPrice As dsSDFRateRef.aaAAAPriceSdfDataTable) Implements ISDFRateRefService.UpdatePriceSDF
            Save(DTPrice)
        End Sub

        Public Sub UpdateSpecialIndexSdf(ByVal DT As dsSDFRateRef.BoAAASpecialIndexSdfDataTable) Implements ISDFRateRefService.UpdateSpecialIndexSdf
            Save(DT)
        End Sub

    End Class

End Namespace
