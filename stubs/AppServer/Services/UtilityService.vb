' Stand-in for the application server's UtilityService: answers from the in-memory store.
Imports FendarenServiceRef.RS_UtilityService

Namespace Services

    Partial Public Class UtilityService
        Implements IUtilityService

        Public Function GetBoAAANavTwrrHstProductMarketValueChartData(ByVal qFundGrpCode As String, ByVal productType As String, ByVal fromDate As Date, ByVal toDate As Date) As DsProGenFo.pBoAAANavTwrrHstProductMarketValueChartDataDataTable Implements IUtilityService.GetBoAAANavTwrrHstProductMarketValueChartData
            Return Rows(New DsProGenFo.pBoAAANavTwrrHstProductMarketValueChartDataDataTable, "qFundGrpCode", qFundGrpCode)
        End Function

        Public Function GetDesc(ByVal DescColumnName As String, ByVal TableName As String, ByVal KeyColumnName As String, ByVal KeyValue As Object, Optional ByVal Criteria As String = "") As String Implements IUtilityService.GetDesc
            ' "0" when no row has the key, as the callers test it.
            Return If(Find(DescColumnName, TableName, KeyColumnName, KeyValue, Criteria), "0")
        End Function

        Public Function GetCompanySetting(ByVal S_Name As String) As String Implements IUtilityService.GetCompanySetting
            Return Setting(S_Name)
        End Function

        Public Function g_dtSysNow() As Date Implements IUtilityService.g_dtSysNow
            Return Date.Now
        End Function

        Public Function GetFendarenRunNo(ByVal prefix As String) As String Implements IUtilityService.GetFendarenRunNo
            Return NextNo(prefix)
        End Function

        Public Function GetFendarenRunNoWithTrnCode(ByVal prefix As String, ByVal trnCode As String) As String Implements IUtilityService.GetFendarenRunNoWithTrnCode
            Return NextNo(prefix & trnCode)
        End Function

        Public Function GetLookUpData(ByVal Data As String, ByVal Table As String, Optional ByVal Key As String = "", Optional ByVal Where As String = "", Optional ByVal KeyField As String = "", Optional ByVal OrderBy As String = "") As dsSDFGeneral.GeneralLookUpDataTable Implements IUtilityService.GetLookUpData
            ' The store keeps no column types: each field that is a column of the store table comes back of
            ' the type a service reference's typed table of that name declares for it, as the server's query
            ' gives it (a deal's quantity and price as numbers, its trade date as a date).
            Dim found As dsSDFGeneral.GeneralLookUpDataTable = Store.LookUp(New dsSDFGeneral.GeneralLookUpDataTable, Data, Table, Key, Where, KeyField, OrderBy)
            Dim declared As Dictionary(Of String, Type) = SqlEngine.TypedColumns(Table)
            Dim result As dsSDFGeneral.GeneralLookUpDataTable = CType(found.Clone(), dsSDFGeneral.GeneralLookUpDataTable)
            For Each column As DataColumn In result.Columns
                If declared.ContainsKey(column.ColumnName) AndAlso Store.Table(Table).Columns.Contains(column.ColumnName) Then column.DataType = declared(column.ColumnName)
            Next
            For Each row As DataRow In found.Rows
                result.Rows.Add(result.Columns.Cast(Of DataColumn).Select(Function(c) ToType(row(c.ColumnName), c.DataType)).ToArray())
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetDynamicData(Optional ByVal sql As String = "") As dsSDFSystem.sp_DynamicSQLDataTable Implements IUtilityService.GetDynamicData
            ' The rows of the statement, run in the SQL engine over the store's tables.
            Dim result As DataSet = SqlEngine.Run(sql)
            Return Filled(New dsSDFSystem.sp_DynamicSQLDataTable, If(result.Tables.Count > 0, result.Tables(0), Nothing))
        End Function

        Public Function GetColList(ByVal tableName As String) As dsSDFSystem.sp_DynamicSQLDataTable Implements IUtilityService.GetColList
            ' The table's columns, one row each, as sp_columns lists them.
            Return Filled(New dsSDFSystem.sp_DynamicSQLDataTable, SqlEngine.Columns(tableName))
        End Function

        ''' <summary>The result table holding the columns and rows of the table given.</summary>
        Private Shared Function Filled(ByVal result As dsSDFSystem.sp_DynamicSQLDataTable, ByVal rows As DataTable) As dsSDFSystem.sp_DynamicSQLDataTable
            If rows Is Nothing Then Return result
            For Each column As DataColumn In rows.Columns
                result.Columns.Add(column.ColumnName, column.DataType)
            Next
            result.BeginLoadData()
            For Each row As DataRow In rows.Rows
                result.LoadDataRow(row.ItemArray, True)
            Next
            result.EndLoadData()
            Return result
        End Function

        Public Function GetBoBizDate(Optional ByVal cycle As Integer = 0, Optional ByVal offset As Integer = 0) As Date Implements IUtilityService.GetBoBizDate
            Return Calendar.BizDate(cycle, offset)
        End Function

        Public Function GetLstBizDateByDate(ByVal bizDate As Date) As Date Implements IUtilityService.GetLstBizDateByDate
            Return Calendar.AddWorkDays(bizDate, -1)
        End Function

        Public Function GetWorkDay(ByVal startDate As Date, ByVal days As Integer, Optional ByVal countryId As String = "") As Date Implements IUtilityService.GetWorkDay
            Return Calendar.AddWorkDays(startDate, days)
        End Function

        Public Function GetWeekDay(ByVal startDate As Date, ByVal days As Integer) As Date Implements IUtilityService.GetWeekDay
            Return Calendar.AddWorkDays(startDate, days)
        End Function

        Public Function GetWorkDayCash(ByVal startDate As Date, ByVal days As Integer, ByVal stockCode As String) As Date Implements IUtilityService.GetWorkDayCash
            Return Calendar.AddWorkDays(startDate, days)
        End Function

        Public Function getRollCheckDate() As Date Implements IUtilityService.getRollCheckDate
            Return If(Setting("RollCheckDate") = "", Calendar.BizDate(0, 0), CDate(ToType(Setting("RollCheckDate"), GetType(Date))))
        End Function

        Public Function GetAgencyCurrCloseDate() As Date Implements IUtilityService.GetAgencyCurrCloseDate
            Return Calendar.BizDate(0, 0)
        End Function

        Public Function GetAgencyLstCLoseDate(ByVal bizDate As Date) As Date Implements IUtilityService.GetAgencyLstCLoseDate
            Return New Date(bizDate.Year, bizDate.Month, 1).AddDays(-1)
        End Function

        Public Function GetFinYearEnd(ByVal qFundCode As String, ByVal bizDate As Date) As Date Implements IUtilityService.GetFinYearEnd
            Return New Date(bizDate.Year, 12, 31)
        End Function

        Public Sub PerformEncryptionDecryption(ByVal mode As Integer) Implements IUtilityService.PerformEncryptionDecryption
            ' Plain stand-in: encrypting (0) or decrypting (1) the data the real server keeps encrypted is its
            ' own conversion of its database, which is not here.
        End Sub

        Public Function GetGlobalCurrency() As String Implements IUtilityService.GetGlobalCurrency
            Return Setting("GlobalCurrency")
        End Function

        Public Function GetFundCurrency(ByVal qFundCode As String) As String Implements IUtilityService.GetFundCurrency
            Return If(Find("FundCurrency", "aaAAAFundSdf", "qFundCode", qFundCode), "")
        End Function

        Public Function GetBaseFundCurrency(ByVal qFundCode As String) As String Implements IUtilityService.GetBaseFundCurrency
            Return If(Find("FundCurrency", "aaAAAFundSdf", "qFundCode", qFundCode), "")
        End Function

        Public Function GetStockCurrency(ByVal qStockCode As String) As String Implements IUtilityService.GetStockCurrency
            Return If(Find("StockCurrency", "aaAAASecuritySdf", "qStockCode", qStockCode), "")
        End Function

        Public Function GetStockName(ByVal qStockCode As String) As String Implements IUtilityService.GetStockName
            Return If(Find("StockName", "aaAAASecuritySdf", "qStockCode", qStockCode), "")
        End Function

        Public Function GetFundType(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundType
            Return CInt(Val(If(Find("FundType", "aaAAAFundSdf", "qFundCode", qFundCode), "")))
        End Function

        Public Function GetFundFXSource(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundFXSource
            Return CInt(Val(If(Find("FXSource", "aaAAAFundSdf", "qFundCode", qFundCode), "")))
        End Function

        Public Function GetFundCshAccruedValuation(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundCshAccruedValuation
            Return CInt(Val(If(Find("CshAccruedValuation", "aaAAAFundSdf", "qFundCode", qFundCode), "")))
        End Function

        Public Function GetExpFlagByFund(ByVal qFundCode As String) As Boolean Implements IUtilityService.GetExpFlagByFund
            Return If(Find("ExpFlag", "aaAAAFundSdf", "qFundCode", qFundCode), "").Equals("true", StringComparison.OrdinalIgnoreCase)
        End Function

        Public Function GetGSTExpFlagByFund(ByVal qFundCode As String) As Boolean Implements IUtilityService.GetGSTExpFlagByFund
            Return If(Find("GSTExpFlag", "aaAAAFundSdf", "qFundCode", qFundCode), "").Equals("true", StringComparison.OrdinalIgnoreCase)
        End Function

        Public Function CheckExtFundMng(ByVal qFundCode As String) As Boolean Implements IUtilityService.CheckExtFundMng
            Return If(Find("ExtFundMng", "aaAAAFundSdf", "qFundCode", qFundCode), "").Equals("true", StringComparison.OrdinalIgnoreCase)
        End Function

        Public Function GetCloseCycle(ByVal qFundCode As String, ByVal qStockCode As String) As Integer Implements IUtilityService.GetCloseCycle
            ' A holding closes in the later of its fund's cycle and its stock's.
            Return Math.Max(GetFundCycle(qFundCode), GetStockCycle(qStockCode))
        End Function

        Public Function GetFundCycle(ByVal qFundCode As String) As Integer Implements IUtilityService.GetFundCycle
            ' The fund's FundCycle (the first cycle, 0, where it stores none).
            Return CInt(Val(If(Find("FundCycle", "aaAAAFundSdf", "qFundCode", qFundCode), "")))
        End Function

        Public Function GetStockCycle(ByVal qStockCode As String) As Integer Implements IUtilityService.GetStockCycle
            ' The stock's StockCycle (the first cycle, 0, where it stores none).
            Return CInt(Val(If(Find("StockCycle", "aaAAASecuritySdf", "qStockCode", qStockCode), "")))
        End Function

        Public Function GetCashCycle(ByVal qFundCode As String, Optional ByVal qStockCode As String = "") As Integer Implements IUtilityService.GetCashCycle
            ' The cash of a fund (in a cash stock, where one is given) moves in the cycle its holding closes in.
            Return GetCloseCycle(qFundCode, qStockCode)
        End Function

        Public Function GetNoOfSettleDays(ByVal qExchgCode As String, ByVal qStockCode As String) As Integer Implements IUtilityService.GetNoOfSettleDays
            Return CInt(Val(If(Find("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", qExchgCode), "")))
        End Function

        Public Function CheckRecExist(ByVal field As String, ByVal value As String, ByVal tableName As String, Optional ByVal condition As String = "") As Boolean Implements IUtilityService.CheckRecExist
            Return Find(field, tableName, field, value, condition) IsNot Nothing
        End Function

        Public Function CurrencyRound(ByVal amount As Decimal, ByVal currencyCode As String) As Decimal Implements IUtilityService.CurrencyRound
            Return Math.Round(amount, 2, MidpointRounding.AwayFromZero)
        End Function

        Public Function CustomRound(ByVal amount As Decimal, ByVal decimalPoint As Integer, ByVal roundOption As Integer) As Decimal Implements IUtilityService.CustomRound
            Return Calendar.Round(amount, decimalPoint, roundOption)
        End Function

        Public Function GetExchangeRate(ByVal rateDate As Date, ByVal fromCurrency As String, ByVal toCurrency As String, ByVal unit As Integer, ByVal rateType As String, ByVal decimalPoint As Integer, Optional ByVal qFundCode As String = "", Optional ByVal qStockCode As String = "", Optional ByVal fxSource As Integer = 0) As Decimal Implements IUtilityService.GetExchangeRate
            ' What one unit of the first currency is worth in the second on the date, from the stored rates
            ' (ExchangeRate: 1 in its own currency, 0 where no rate of the pair is stored).
            Return ExchangeRate(fromCurrency, toCurrency, rateDate)
        End Function

        Public Function GetAmountByCcyPairExchg(ByVal currencyPair As String, ByVal baseCurrency As String, ByVal amount As Decimal, ByVal rate As Decimal) As Decimal Implements IUtilityService.GetAmountByCcyPairExchg
            Return amount * rate
        End Function

        Public Function CalcCcyPairExchgRate(ByVal currencyPair As String, ByVal currencyCode As String, ByVal firstAmount As Decimal, ByVal secondCurrency As String, ByVal secondAmount As Decimal) As Decimal Implements IUtilityService.CalcCcyPairExchgRate
            Return If(firstAmount = 0, 0D, Math.Abs(secondAmount / firstAmount))
        End Function

        Public Function GetTaxRateByTaxCodeNDate(ByVal taxCode As String, ByVal taxDate As Date, ByVal qCountryID As String, ByVal qFundCode As String, ByVal qStockCode As String, Optional ByVal trnCode As String = "") As Decimal Implements IUtilityService.GetTaxRateByTaxCodeNDate
            ' The country's VAT rate in force on the date (aaAAAVATRateSdf's row of the latest effective
            ' date up to it), as a fraction: the callers multiply the fee by it. The store keeps one rate a
            ' country, whatever the tax code, fund or stock.
            Dim rate As DataRow = Table("aaAAAVATRateSdf").Select().Where(Function(r) Same(r("Country"), qCountryID) AndAlso InRange(r, "EffectiveDate", Date.MinValue, taxDate)) _
                .OrderByDescending(Function(r) CDate(ToType(r("EffectiveDate"), GetType(Date)))).FirstOrDefault()
            Return If(rate Is Nothing, 0D, CDec(Num(rate("GSTRate"))) / 100D)
        End Function

        Public Function GetTaxFixAmtByTaxCodeNDate(ByVal taxCode As String, ByVal taxDate As Date, ByVal qCountryID As String, ByVal qFundCode As String, ByVal qStockCode As String, Optional ByVal trnCode As String = "") As Decimal Implements IUtilityService.GetTaxFixAmtByTaxCodeNDate
            ' Plain stand-in: a tax code's fixed amount is a rule only the server holds (the store keeps tax
            ' rates, aaAAAVATRateSdf, and no fixed amount); none is answered.
            Return 0D
        End Function

        Public Function GetBndYieldTolerance() As Decimal Implements IUtilityService.GetBndYieldTolerance
            Return CDec(Val(Setting("BndYieldTolerance")))
        End Function

        Public Function GetTranInvType(ByVal qFundCode As String, ByVal qStockCode As String, ByVal productType As String, ByVal tradeDate As Date, ByVal trnCode As String, ByVal isBuy As Boolean) As String Implements IUtilityService.GetTranInvType
            Return If(Find("qInvType", "aaAAAFundSdf", "qFundCode", qFundCode), "")
        End Function

        Public Function AutoCreateSecurity(ByVal qStockCode As String, ByVal stockName As String, ByVal description As String, ByVal productType As String, ByVal assetClass As String, ByVal qCPCode As String, ByVal currencyCode As String, Optional ByVal assetAccType As String = "", Optional ByVal p9 As String = "", Optional ByVal derType As String = "", Optional ByVal p11 As Integer = 0, Optional ByVal approved As Boolean = False, Optional ByVal p13 As String = "", Optional ByVal p14 As String = "", Optional ByVal calcMethod As Integer = 0, Optional ByVal currencyPair As String = "", Optional ByVal interestRate As Double = 0, Optional ByVal dayCountBasis As Integer = 0) As Boolean Implements IUtilityService.AutoCreateSecurity
            ' The new code among the securities, of the asset account type assetAccType (approved unless the approved flag is False, when it waits
            ' for approval: Inactive 99, as the deal screens read it) and, for a derivative (asset class DEV), its derivative
            ' row linked to itself, of the derivative type derType, with its counterparty, currency, currency pair (currencyPair),
            ' calculation method or payment formula (calcMethod), interest rate (interestRate) and day count basis (dayCountBasis, -1 for none),
            ' where the deal saves and the screens look it up.
            Upsert("aaAAASecuritySdf", 1, "qStockCode", qStockCode, "StockName", stockName, "qProductType", productType, "qAssetClass", assetClass, "StockCurrency", currencyCode, "Inactive", If(approved, 0, 99), "qAssetAccType", assetAccType)
            If assetClass = "DEV" Then Upsert("aaDerSecurityPdf", 1, "qStockCode", qStockCode, "qDerLink", qStockCode, "qDerType", derType, "qCPCode", qCPCode, "DerDescription", description, "Description", description, "qCurrencyCode", currencyCode, "qCurrencyPair", currencyPair,
                                              "iCalcMethod", calcMethod, "fIntRate", interestRate, "Basis", If(dayCountBasis < 0, Nothing, CObj(dayCountBasis)))
            Return True
        End Function

        Public Function DownloadFileBytes(ByVal folder As String, ByVal fileName As String) As Byte() Implements IUtilityService.DownloadFileBytes
            Return Files.Read(folder, fileName)
        End Function

        Public Sub UploadFileBytes(ByVal fileName As String, ByVal folder As String, ByVal U_ID As String, ByVal data As Byte()) Implements IUtilityService.UploadFileBytes
            Files.Write(folder, fileName, data)
        End Sub

        Public Function GenerateAndDownloadISSHoldingReportBytes(ByVal reportDate As Date, ByVal qFundGrpCode As String) As Byte() Implements IUtilityService.GenerateAndDownloadISSHoldingReportBytes
            Return New Byte() {}
        End Function

        Public Function GetBoAAAPositionMstHstByFundGrpDate(ByVal CmbFundGrp As String, ByVal DtDate As Date) As DsProGenFo.BoAAAPositionMstHst_OverviewDataTable Implements IUtilityService.GetBoAAAPositionMstHstByFundGrpDate
            ' The positions held on that day by the funds of the group.
            Return RowsWhere(New DsProGenFo.BoAAAPositionMstHst_OverviewDataTable, Function(row) InRange(row, "PositionDate", DtDate, DtDate) AndAlso Table("aaAAAFundGrpAssignSdf").Rows.Cast(Of DataRow).Any(Function(g) g.RowState <> DataRowState.Deleted AndAlso Same(g("qFundGrpCode"), CmbFundGrp) AndAlso Same(g("qFundCode"), row("qFundCode"))))
        End Function

        Public Function StockViewDropdownList(ByVal m_sProductType As String, ByVal strKeyLike As String, ByVal GetBoBizDate As Date) As dsSDFCommon.StockViewDropListDataTable Implements IUtilityService.StockViewDropdownList
            ' The securities of the product type whose code matches the pattern typed ("%%" any).
            Return FilteredFrom("aaAAASecuritySdf", New dsSDFCommon.StockViewDropListDataTable, "qProductType", m_sProductType, "qStockCode", strKeyLike)
        End Function

    End Class

End Namespace
