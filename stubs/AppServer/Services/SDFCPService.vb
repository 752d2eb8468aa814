' Stand-in for the application server's SDFCPService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFCP

Namespace Services

    Partial Public Class SDFCPService
        Implements ISDFCPService

        Public Sub AddAgentMiscCommTrn(ByVal Table As DsProAgyBo._AgentMiscCommTrnDataTable) Implements ISDFCPService.AddAgentMiscCommTrn
            ' A new transaction comes without its TrnID: the server numbers it on from the highest CM number stored.
            Dim last As Integer = 0
            For Each stored As DataRow In Store.Table("_AgentMiscCommTrn").Rows
                Dim number As Integer
                Dim id As String = Text(stored("TrnID"))
                If id.StartsWith("CM") AndAlso Integer.TryParse(id.Substring(2), number) Then last = Math.Max(last, number)
            Next
            For Each row As DsProAgyBo._AgentMiscCommTrnRow In Table.Rows
                If row.RowState = DataRowState.Added AndAlso String.IsNullOrWhiteSpace(row.TrnID) Then
                    last += 1
                    row.TrnID = "CM" & last
                End If
            Next
            Save(Table)
        End Sub

        Public Sub AddAgentPayment(ByVal DTSave As DataTable, ByVal PayDate As Date, ByVal AssetClass As String, ByVal BusinessType As String) Implements ISDFCPService.AddAgentPayment
            Save(DTSave)
        End Sub

        Public Sub CalcCapitalInjSalesCharge(ByVal AccountingDate As Date, ByVal FundCode As String, ByVal CurrencyCode As String, ByVal TrAmount As String, ByVal StockCurr As String, ByVal arg5 As Boolean, ByVal SalesChargeRate As String, ByRef SalesCharge As Decimal, ByRef TaxSalesCharged As Decimal) Implements ISDFCPService.CalcCapitalInjSalesCharge
            ' The sales charge is the amount at the charge rate (a fraction, shown as a percentage), and its tax the charge at the
            ' UPF tax rate of the fund's country on the accounting date; both rounded as the currency is.
            Dim amount As Decimal = 0, rate As Decimal = 0
            Decimal.TryParse(If(TrAmount, ""), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, amount)
            Decimal.TryParse(If(SalesChargeRate, ""), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, rate)
            Dim utility As New UtilityService
            Dim country As String = Desc("qCountryID", "aaAAACompanySdf", "qCompanyID", Desc("qCompanyID", "aaAAAFundSdf", "qFundCode", FundCode))
            SalesCharge = utility.CurrencyRound(Math.Abs(amount) * rate, StockCurr)
            TaxSalesCharged = utility.CurrencyRound(SalesCharge * utility.GetTaxRateByTaxCodeNDate("UPF", AccountingDate, country, FundCode, CurrencyCode, ""), StockCurr)
        End Sub

        Public Function CancelPayment(ByVal PaymentFile As DataTable) As Boolean Implements ISDFCPService.CancelPayment
            Save(PaymentFile)
            Return True
        End Function

        Public Function ChangeAgentProcess(ByVal AgentCode As String, ByVal AgentTo As String) As Boolean Implements ISDFCPService.ChangeAgentProcess
            ' Every fund whose agent is AgentCode (SdfStore.FundAgent) goes to AgentTo from the business date, as
            ' ChangeAgentProcessByFund moves one fund (its assets not transferred).
            Dim funds As New Global.FendarenServiceRef.RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable
            Dim history As DataTable = Table("_AgentFundHst")
            Dim codes As IEnumerable(Of String) = Table("aaAAAFundSdf").Select().Select(Function(r) Text(r("qFundCode")))
            If history.Columns.Contains("qFundCode") Then codes = codes.Concat(history.Select().Select(Function(r) Text(r("qFundCode"))))
            For Each code As String In codes.Where(Function(c) c <> "").Distinct(StringComparer.OrdinalIgnoreCase).Where(Function(c) Same(FundAgent(c), AgentCode)).ToArray()
                funds.Rows.Add(code, AgentCode, Desc("AgentName", "_AgentSdf", "qAgentCode", AgentCode))
            Next
            Return ChangeAgentProcessByFund(funds, AgentTo, Calendar.BizDate(0, 0), False)
        End Function

        Public Function ChangeAgentProcessByFund(ByVal dtFund As Global.FendarenServiceRef.RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable, ByVal AgentTo As String, ByVal EffectiveDate As Date, ByVal TransferAsset As Boolean) As Boolean Implements ISDFCPService.ChangeAgentProcessByFund
            ' Each fund's agent becomes AgentTo from the effective date: its agent history rows from that date on
            ' are replaced by one for the new agent.
            For Each fund As DataRow In dtFund.Rows
                If fund.RowState = DataRowState.Deleted Then Continue For
                Dim code As String = Text(fund("qFundCode"))
                For Each later As DataRow In Table("_AgentFundHst").Rows.Cast(Of DataRow).Where(Function(r) r.Table.Columns.Contains("qFundCode") AndAlso Same(r("qFundCode"), code) AndAlso CDate(ToType(r("EffectiveDate"), GetType(Date))) >= EffectiveDate.Date).ToArray()
                    Delete("_AgentFundHst", "qFundCode", code, "EffectiveDate", later("EffectiveDate"))
                Next
                Insert("_AgentFundHst", "qFundCode", code, "qAgentCode", AgentTo, "qAgentFrom", Text(fund("AgentCode")), "EffectiveDate", Text(EffectiveDate.Date), "TransferAsset", TransferAsset)
            Next
            Return True
        End Function

        Public Function CheckComplianceAgentProduct(ByVal AgentCode As String, ByVal ComAssetClass As String) As Boolean Implements ISDFCPService.CheckComplianceAgentProduct
            ' The agent may deal in the asset class (ComAssetClass, e.g. BND) where it holds that class as a product (a _AgentAssetClassSdf
            ' row), as Agent Maintenance shows it eligible (GetAgentAssetClassByAgentView).
            Return StoreRows("_AgentAssetClassSdf", "qAgentCode", If(AgentCode, ""), "qComAssetClass", If(ComAssetClass, "")).Rows.Count > 0
        End Function

        Public Sub CreateAgentPair(ByVal EffectiveDate As Date, ByVal AgentCommCat As String) Implements ISDFCPService.CreateAgentPair
            ' Plain stand-in: the agent commission pairs are regenerated by the real server's own rules over
            ' the agent hierarchy and commission categories, which are not here.
        End Sub

        Public Sub DeleteAgentBaseRate(ByVal Code As String, ByVal EffectiveDate As Date, ByVal qCommAssetClass As String, ByVal AccountCAT As String) Implements ISDFCPService.DeleteAgentBaseRate
            Delete("_AgentBaseRateChartSdf", "qAgentCode", Code, "EffectiveDate", EffectiveDate, "qCommAssetClass", qCommAssetClass, "AccountCAT", AccountCAT)
        End Sub

        Public Sub DeleteAgentMiscCommTrn(ByVal deleteRowDataTable As DsProAgyBo._AgentMiscCommTrnDataTable) Implements ISDFCPService.DeleteAgentMiscCommTrn
            ' The rows sent are the ones the user flagged for deletion: each is removed by its TrnID.
            deleteRowDataTable.PrimaryKey = {deleteRowDataTable.Columns("TrnID")}
            For Each row As DataRow In deleteRowDataTable.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToArray()
                row.Delete()
            Next
            Save(deleteRowDataTable)
        End Sub

        Public Sub DeleteAllByCPCode_CountryID(ByVal CounterPartyCode As String, ByVal CountryID As String) Implements ISDFCPService.DeleteAllByCPCode_CountryID
            Delete("aaAAACustodianSdf", "qCPCode", CounterPartyCode, "qCountryID", CountryID)
        End Sub

        Public Sub DeleteCustodianFee(ByVal qCPCode As String, ByVal qFundCode As String, ByVal qCountryID As String) Implements ISDFCPService.DeleteCustodianFee
            Delete("aaAAACustodianSdf", "qCPCode", qCPCode, "qFundCode", qFundCode, "qCountryID", qCountryID)
        End Sub

        Public Sub DeleteFundCustodianTagging(ByVal qFundCode As String, ByVal qProductType As String) Implements ISDFCPService.DeleteFundCustodianTagging
            Delete("aaAAAFundCustodianTaggingSdf", "qFundCode", qFundCode, "qProductType", qProductType)
        End Sub

        Public Sub DeleteIssueSize(ByVal qStockCode As String, ByVal HistoryDate As Date) Implements ISDFCPService.DeleteIssueSize
            Delete("aaAAAIssueSizeSdf", "qStockCode", qStockCode, "HistoryDate", HistoryDate)
        End Sub

        Public Sub DeleteLendingInfo(ByVal Code As String, ByVal qLicenseAgent As String, ByVal LicenseType As String) Implements ISDFCPService.DeleteLendingInfo
            Delete("_AgentLendingTaggingSdf", "qAgentCode", Code, "qLicenseAgent", qLicenseAgent, "LicenseType", LicenseType)
        End Sub

        Public Sub DeleteLicenseInfo(ByVal Code As String, ByVal LicenseType As String) Implements ISDFCPService.DeleteLicenseInfo
            Delete("_AgentLicenseInfoSdf", "qAgentCode", Code, "LicenseType", LicenseType)
        End Sub

        Public Sub DeleteOthCodeMapinfo(ByVal Code As String, ByVal SourceType As String) Implements ISDFCPService.DeleteOthCodeMapinfo
            Delete("_AgentOthCodeMapSdf", "qAgentCode", Code, "SourceType", SourceType)
        End Sub

        Public Function GenerateAgentOverrideHistory(ByVal BizDate As Date, ByVal arg1 As Date, ByVal arg2 As String, ByVal arg3 As Boolean, ByVal arg4 As String, ByVal arg5 As String, ByVal covenantCode As String) As Boolean Implements ISDFCPService.GenerateAgentOverrideHistory
            ' Plain stand-in: the agents' override history follows the covenant rules only the server holds; nothing is kept here.
            Return True
        End Function

        Public Function GetAgencyClosingDateHstSortDesc() As DsProAgyBo.pvAgencyClosingDateHstSortDescDataTable Implements ISDFCPService.GetAgencyClosingDateHstSortDesc
            Return Filtered(New DsProAgyBo.pvAgencyClosingDateHstSortDescDataTable)
        End Function

        Public Function GetAgentAccountCAT(ByVal Code As String, ByVal arg1 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAccountCAT
            Return Filtered(New DsProAgyBo._AgentBaseRateChartSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentAccountHist(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentAccountHist
            ' The agent's account history of the close dates from the first date to the second.
            Return FilteredBetween(Table("GetAgentAccountHist").Clone(), "CloseDate", dt3mthCloseDate, CloseDate, "qAgentCode", qAgentCode)
        End Function

        Public Function GetAgentAssetClassByAgentView(ByVal Code As String) As DsProAgyBo.spGetAgentAssetClassByAgentDataTable Implements ISDFCPService.GetAgentAssetClassByAgentView
            ' One row per commission asset class: ticked (VetoFlag 1) where the agent holds it, with the agent's latest
            ' "ALL" base rate of the class (none yet: the agent's start date and a zero rate).
            Dim result As New DsProAgyBo.spGetAgentAssetClassByAgentDataTable
            Dim start As Object = ToType(Desc("StartDate", "_AgentSdf", "qAgentCode", Code), GetType(Date))
            For Each assetClass As DataRow In Table("_AgentCommAssetClassSdf").Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted)
                Dim cls As String = Text(assetClass("qCommAssetClass"))
                Dim rate As DataRow = Table("_AgentBaseRateChartSdf").Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso Same(r("qAgentCode"), Code) AndAlso Same(r("qCommAssetClass"), cls) AndAlso Same(r("AccountCAT"), "ALL")).OrderByDescending(Function(r) CDate(ToType(r("EffectiveDate"), GetType(Date)))).FirstOrDefault()
                Dim held As Boolean = Table("_AgentAssetClassSdf").Rows.Cast(Of DataRow).Any(Function(r) r.RowState <> DataRowState.Deleted AndAlso Same(r("qAgentCode"), Code) AndAlso Same(r("qComAssetClass"), cls))
                result.Rows.Add(cls, Text(assetClass("CommAssetClassDesc")), If(held, 1, 0),
                                If(rate Is Nothing, If(IsDBNull(start) OrElse start Is Nothing, Date.Today, start), ToType(rate("EffectiveDate"), GetType(Date))), If(rate Is Nothing, 0, ToType(rate("BaseRate"), GetType(Double))))
            Next
            Return result
        End Function

        Public Function GetAgentAssetClassDate(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAssetClassDate
            Return Filtered(New DsProAgyBo._AgentBaseRateChartSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentAssetClassDateBig(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAssetClassDateBig
            Return Filtered(New DsProAgyBo._AgentBaseRateChartSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentAssetClassDateSmall(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAssetClassDateSmall
            Return Filtered(New DsProAgyBo._AgentBaseRateChartSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentAttributeByAttributeCode(ByVal MiscCommSourceAttributeCode As String) As DsProAgyBo._AgentAttributeSdfDataTable Implements ISDFCPService.GetAgentAttributeByAttributeCode
            ' The attributes of the attribute code given (the ad hoc commission screens ask for their sources).
            Return Filtered(New DsProAgyBo._AgentAttributeSdfDataTable, "AgentAttributeCode", MiscCommSourceAttributeCode)
        End Function

        Public Function GetAgentAttributeByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As DsProAgyBo._AgentAttributeSdfDataTable Implements ISDFCPService.GetAgentAttributeByAttributeCodeNAttribute
            Return Filtered(New DsProAgyBo._AgentAttributeSdfDataTable, "AgentAttributeCode", If(AttributeCode, ""), "AgentAttribute", If(Attribute, ""))
        End Function

        Public Function GetAgentAttributeCodeByAttributeCode(ByVal AttriCode As String) As DsProAgyBo._AgentAttributeCodeSdfDataTable Implements ISDFCPService.GetAgentAttributeCodeByAttributeCode
            Return Filtered(New DsProAgyBo._AgentAttributeCodeSdfDataTable, "AgentAttributeCode", If(AttriCode, ""))
        End Function

        Public Function GetAgentComCategoryDetails(ByVal AgentCommCat As String, ByVal AgencyCode As String) As DsProAgyBo._AgentComCategorySdfDataTable Implements ISDFCPService.GetAgentComCategoryDetails
            Return Filtered(New DsProAgyBo._AgentComCategorySdfDataTable, "qAgentComCategory", AgentCommCat, "qAgencyCode", AgencyCode)
        End Function

        Public Function GetAgentCommission(ByVal qEventTrxID As String) As DsProAgyBo._AgentOverrideHistoryDataTable Implements ISDFCPService.GetAgentCommission
            Return Filtered(New DsProAgyBo._AgentOverrideHistoryDataTable, "qEventTrxID", qEventTrxID)
        End Function

        Public Function GetAgentData(ByVal Code As String) As DsProAgyBo._AgentSdfDataTable Implements ISDFCPService.GetAgentData
            Return Filtered(New DsProAgyBo._AgentSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentFundDataByDateGreaterNFund(ByVal qFundCode As String, ByVal EffectiveDate As Date) As DsProAgyBo._AgentFundHstDataTable Implements ISDFCPService.GetAgentFundDataByDateGreaterNFund
            ' The fund's agent history rows dated after the effective date.
            Return RowsWhere(New DsProAgyBo._AgentFundHstDataTable, Function(r) r.Table.Columns.Contains("qFundCode") AndAlso Same(r("qFundCode"), qFundCode) AndAlso CDate(ToType(r("EffectiveDate"), GetType(Date))) > EffectiveDate.Date)
        End Function

        Public Function GetAgentLendingTagging(ByVal Code As String) As DsProAgyBo._AgentLendingTaggingSdfDataTable Implements ISDFCPService.GetAgentLendingTagging
            Return Filtered(New DsProAgyBo._AgentLendingTaggingSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentLicenseInfo(ByVal Code As String) As DsProAgyBo._AgentLicenseInfoSdfDataTable Implements ISDFCPService.GetAgentLicenseInfo
            Return Filtered(New DsProAgyBo._AgentLicenseInfoSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentListing(ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentListing
            Return Filtered(Table("_AgentSdf").Clone(), "qAgentCode", qAgentCode)
        End Function

        Public Function GetAgentMiscCommTrn(ByVal contract As String, ByVal trnDate As Date) As DsProAgyBo._AgentMiscCommTrnDataTable Implements ISDFCPService.GetAgentMiscCommTrn
            Return Filtered(New DsProAgyBo._AgentMiscCommTrnDataTable, "Contract", contract, "TrnDate", trnDate)
        End Function

        Public Function GetAgentMiscCommTrnByFilter(ByVal source As String, ByVal startDate As String, ByVal endDate As String) As DataTable Implements ISDFCPService.GetAgentMiscCommTrnByFilter
            ' The transactions of the source (a pattern, %% for every source) dated from the start to the end date.
            Return FilteredBetween(Table("_AgentMiscCommTrn").Clone(), "TrnDate", CDate(startDate), CDate(endDate), "Source", source)
        End Function

        Public Function GetAgentNotAccountCAT(ByVal Code As String, ByVal arg1 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentNotAccountCAT
            Return Filtered(New DsProAgyBo._AgentBaseRateChartSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentOtherCode(ByVal Code As String) As DsProAgyBo._AgentOthCodeMapSdfDataTable Implements ISDFCPService.GetAgentOtherCode
            Return Filtered(New DsProAgyBo._AgentOthCodeMapSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentOverrideByAgentNPaymentDetails(ByVal AgentCode As String, ByVal PaymentFlag As Integer, ByVal PaymentID As String, ByVal Currency As String, ByVal ExternalFlag As Integer, ByVal CommAssetClass As String, ByVal EvetnID As Boolean, ByVal EventID As String) As DataTable Implements ISDFCPService.GetAgentOverrideByAgentNPaymentDetails
            ' The agent's overrides in the currency, business type (ExternalFlag, -1 for all) and commission
            ' asset class (%% for all): paid (1) or unpaid (0) ones (-1 for both), a paid one of the payment
            ' given; in event mode, those of the event.
            Return Filtered(Table("_AgentOverrideHistory").Clone(), "qAgentCode", AgentCode, "PaymentFlag", If(PaymentFlag < 0, Nothing, CObj(PaymentFlag)), "PaymentID", If(PaymentFlag = 1, KeyOrAll(PaymentID), Nothing),
                            "qCurrencyCode", KeyOrAll(Currency), "BusinessType", If(ExternalFlag < 0, Nothing, CObj(ExternalFlag)), "qCommAssetClass", KeyOrAll(CommAssetClass), "qEventTrxID", If(EvetnID, EventID, Nothing))
        End Function

        Public Function GetAgentOverrideHist(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentOverrideHist
            ' The agent's overrides of the close dates from the first date to the second.
            Return FilteredBetween(Table("_AgentOverrideHistory").Clone(), "CloseDate", dt3mthCloseDate, CloseDate, "qAgentCode", qAgentCode)
        End Function

        Public Function GetAgentPaymentTran(ByVal AgentCode As String, ByVal PayDate As Date) As DsProAgyBo._AgentPaymentTrnDataTable Implements ISDFCPService.GetAgentPaymentTran
            Return Filtered(New DsProAgyBo._AgentPaymentTrnDataTable, "qAgentCode", AgentCode)
        End Function

        Public Function GetAgentPaymentTranView(ByVal EAgentCode As String, ByVal EPaymentDate As Date) As DsProAgyBo.pvGetAgentPaymentTrnDataDataTable Implements ISDFCPService.GetAgentPaymentTranView
            ' The agent's payments (%% for every agent) paid on the date.
            Dim result As New DsProAgyBo.pvGetAgentPaymentTrnDataDataTable
            result.TableName = "_AgentPaymentTrn"
            FilteredBetween(result, "PaymentDate", EPaymentDate, EPaymentDate, "qAgentCode", EAgentCode)
            result.TableName = "pvGetAgentPaymentTrnData"
            Return result
        End Function

        Public Function GetAgentProductByAgent(ByVal Code As String) As DsProAgyBo._AgentAssetClassSdfDataTable Implements ISDFCPService.GetAgentProductByAgent
            Return Filtered(New DsProAgyBo._AgentAssetClassSdfDataTable, "qAgentCode", Code)
        End Function

        Public Function GetAgentTrailereHst(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable Implements ISDFCPService.GetAgentTrailereHst
            ' The agent's trailer fees (commission asset class TRF) of the close dates from the first date to the second.
            Return FilteredBetween(Table("GetAgentTrailereHst").Clone(), "CloseDate", dt3mthCloseDate, CloseDate, "qAgentCode", qAgentCode, "qCommAssetClass", CommAssetClass)
        End Function

        Public Function GetAgentTransaction(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentTransaction
            ' The agent's transactions of the close dates from the first date to the second.
            Return FilteredBetween(Table("GetAgentTransaction").Clone(), "CloseDate", dt3mthCloseDate, CloseDate, "qAgentCode", qAgentCode)
        End Function

        Public Function GetAgentTransactionDetails(ByVal qEventTrxID As String) As DsProAgyBo.sp_GetAgentListing_TranDetailsDataTable Implements ISDFCPService.GetAgentTransactionDetails
            Return Filtered(New DsProAgyBo.sp_GetAgentListing_TranDetailsDataTable, "qEventTrxID", qEventTrxID)
        End Function

        Public Function GetAgentTransactionDetailsTrailer(ByVal qEventTrxID As String) As DsProAgyBo.sp_GetAgentListing_TranDetails_TrailerDataTable Implements ISDFCPService.GetAgentTransactionDetailsTrailer
            Return Filtered(New DsProAgyBo.sp_GetAgentListing_TranDetails_TrailerDataTable, "qEventTrxID", qEventTrxID)
        End Function

        Public Function GetAgentWrapFee(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable Implements ISDFCPService.GetAgentWrapFee
            ' The agent's wrap (WRF) or management (MNG) fees of the close dates from the first date to the second.
            Return FilteredBetween(Table("GetAgentWrapFee").Clone(), "CloseDate", dt3mthCloseDate, CloseDate, "qAgentCode", qAgentCode, "qCommAssetClass", CommAssetClass)
        End Function

        Public Function GetAllProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable Implements ISDFCPService.GetAllProcessSequecebyRootScript
            Return Filtered(New DsProAgyBo._AgencyProcessSequenceSdfDataTable, "RootScript", ProcessTypeID)
        End Function

        Public Function GetChargeCodeDetails(ByVal Code As String) As DsProAgyBo._AgentChargeCodeSdfDataTable Implements ISDFCPService.GetChargeCodeDetails
            Return Filtered(New DsProAgyBo._AgentChargeCodeSdfDataTable, "qChargeCode", Code)
        End Function

        Public Function GetCommChartByAgentComCatNProduct(ByVal AgentComCat As String, ByVal EffectiveDate As Date, ByVal CommAssetClass As String) As DsProAgyBo._AgentCommChartSdfDataTable Implements ISDFCPService.GetCommChartByAgentComCatNProduct
            Return Filtered(New DsProAgyBo._AgentCommChartSdfDataTable, "qAgentComCategory", AgentComCat, "EffectiveDate", EffectiveDate, "qCommAssetClass", CommAssetClass)
        End Function

        Public Function GetCommChartByPrimaryKey(ByVal AgentComCat As String, ByVal EffectiveDate As Date, ByVal Rank As String, ByVal CommAssetClass As String) As DsProAgyBo._AgentCommChartSdfDataTable Implements ISDFCPService.GetCommChartByPrimaryKey
            Return Filtered(New DsProAgyBo._AgentCommChartSdfDataTable, "qAgentComCategory", AgentComCat, "EffectiveDate", EffectiveDate, "Rank", Rank, "qCommAssetClass", CommAssetClass)
        End Function

        ''' <summary>The counterparties of either type given (brokers and banks: 1 and 3).</summary>
        Public Function GetCounterPartyBy2Type(ByVal CPType1 As Short, ByVal CPType2 As Short) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyBy2Type
            Return RowsWhere(New dsSDFCP.aaAAACounterPartySdfDataTable, Function(r) Same(r("qCPType"), CInt(CPType1)) OrElse Same(r("qCPType"), CInt(CPType2)))
        End Function

        Public Function GetCounterPartyByCPCode(ByVal CPCode As String) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCPCode
            Return Filtered(New dsSDFCP.aaAAACounterPartySdfDataTable, "qCPCode", CPCode)
        End Function

        Public Function GetCounterPartyByCTM() As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCTM
            Return Filtered(New dsSDFCP.aaAAACounterPartySdfDataTable, "CommunicationMethod", "CTM")
        End Function

        Public Function GetCounterPartyByCTM_Cycle_HistoryDate(ByVal LocalForeign As Integer, ByVal DtTradeDate As Date) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCTM_Cycle_HistoryDate
            Return CTMBrokersOfDay(LocalForeign, DtTradeDate)
        End Function

        Public Function GetCounterPartyByCTM_Cycle_TradeDate(ByVal LocalForeign As Integer, ByVal DtTradeDate As Date) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCTM_Cycle_TradeDate
            Return CTMBrokersOfDay(LocalForeign, DtTradeDate)
        End Function

        ''' <summary>
        ''' The CTM brokers (communication method CTM) with trades of the day: the equity trades dealt with
        ''' them that day (FoEqtPositionTrn by counterparty; the store keeps past days' trades beside the
        ''' current day's, so the history and the current day read the same rows), or the allocations CTM
        ''' sent of that day and cycle (CTMPositionTrn and FoCTMPositionTrn by the broker's BIC).
        ''' </summary>
        Private Shared Function CTMBrokersOfDay(ByVal cycle As Integer, ByVal tradeDate As Date) As dsSDFCP.aaAAACounterPartySdfDataTable
            Dim ofDay = Function(row As DataRow) InRange(row, "TradeDate", tradeDate, tradeDate)
            Dim traded As New HashSet(Of String)(Store.Table("FoEqtPositionTrn").Select().Where(ofDay).Select(Function(t) If(Text(t("qCPCode")), "").Trim()), StringComparer.OrdinalIgnoreCase)
            Dim sent As New HashSet(Of String)({"CTMPositionTrn", "FoCTMPositionTrn"}.SelectMany(Function(name) Store.Table(name).Select().Where(Function(a) ofDay(a) AndAlso Same(a("Cycle"), cycle))).Select(Function(a) If(Text(a("BrokerBIC")), "").Trim()), StringComparer.OrdinalIgnoreCase)
            Return RowsWhere(New dsSDFCP.aaAAACounterPartySdfDataTable, Function(r) Same(r("CommunicationMethod"), "CTM") AndAlso (traded.Contains(If(Text(r("qCPCode")), "").Trim()) OrElse sent.Contains(If(Text(r("BICCode")), "").Trim())))
        End Function

        ''' <summary>The counterparties whose holdings are matched by file (communication method PHM).</summary>
        Public Function GetCounterPartyByPHM() As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByPHM
            Return Filtered(New dsSDFCP.aaAAACounterPartySdfDataTable, "CommunicationMethod", "PHM")
        End Function

        Public Function GetCounterPartyByType(ByVal Broker As Integer) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByType
            Return Filtered(New dsSDFCP.aaAAACounterPartySdfDataTable, "qCPType", Broker)
        End Function

        Public Function GetCounterPartyforLookUp(ByVal CPCode As String, ByVal Top As String) As dsSDFCP.paaAAACounterPartySdfLookUpDataTable Implements ISDFCPService.GetCounterPartyforLookUp
            Return FilteredFrom("aaAAACounterPartySdf", New dsSDFCP.paaAAACounterPartySdfLookUpDataTable, "qCPCode", CPCode)
        End Function

        Public Function GetCustodian() As dsSDFCP.paaAAACustodianSdfCountry_SelectDataTable Implements ISDFCPService.GetCustodian
            Return FilteredFrom("aaAAACustodianSdf", New dsSDFCP.paaAAACustodianSdfCountry_SelectDataTable)
        End Function

        Public Function GetCustodianFee(ByVal FundCode As String, ByVal arg1 As String, ByVal Custodian As String, ByVal ExchgCode As String, ByVal GetTrnCode As String) As Decimal Implements ISDFCPService.GetCustodianFee
            ' The fund's transaction fee at the custodian in the exchange's country (aaAAACustodianSdf): SellTranFee for a
            ' sale or short sell (SS, SY), TranFee for a purchase or buy back; 0 where no fee is stored.
            Dim country As String = Desc("qCountryID", "aaAAAExchangeSdf", "qExchgCode", ExchgCode)
            Dim fee As DataRow = StoreRows("aaAAACustodianSdf", "qFundCode", If(FundCode, ""), "qCPCode", If(Custodian, ""), "qCountryID", country).Rows.Cast(Of DataRow).FirstOrDefault()
            If fee Is Nothing Then Return 0
            Return CDec(Num(fee(If(GetTrnCode = "SS" OrElse GetTrnCode = "SY", "SellTranFee", "TranFee"))))
        End Function

        Public Function GetCustodianFeeByCP_FC_CID(ByVal CPCode As String, ByVal FundCode As String, ByVal Country As String) As dsSDFCP.aaAAACustodianSdfDataTable Implements ISDFCPService.GetCustodianFeeByCP_FC_CID
            Return Filtered(New dsSDFCP.aaAAACustodianSdfDataTable, "qCPCode", CPCode, "qFundCode", FundCode, "qCountryID", Country)
        End Function

        Public Function GetDataByAgentCommNStartEndDate(ByVal AgentCom As String, ByVal StartDate As Date, ByVal EndDate As Date) As DsProAgyBo._AgentCampaignSdfDataTable Implements ISDFCPService.GetDataByAgentCommNStartEndDate
            Return Filtered(New DsProAgyBo._AgentCampaignSdfDataTable, "qAgentComCategory", AgentCom, "StartDate", StartDate, "EndDate", EndDate)
        End Function

        Public Function GetDataByCampaignCode(ByVal CampaignCode As String) As DsProAgyBo._AgentCampaignSdfDataTable Implements ISDFCPService.GetDataByCampaignCode
            Return Filtered(New DsProAgyBo._AgentCampaignSdfDataTable, "qCampaignCode", CampaignCode)
        End Function

        Public Function GetFundCustodianTaggingbyFundProd(ByVal FundCode As String, ByVal ProductType As String) As dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable Implements ISDFCPService.GetFundCustodianTaggingbyFundProd
            Return Filtered(New dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable, "qFundCode", FundCode, "qProductType", ProductType)
        End Function

        Public Function GetIssuerByIssuerCode(ByVal IssuerCode As String) As dsSDFCP.aaAAAIssuerSdfDataTable Implements ISDFCPService.GetIssuerByIssuerCode
            Return Filtered(New dsSDFCP.aaAAAIssuerSdfDataTable, "qIssuerCode", IssuerCode)
        End Function

        Public Function GetLodgement(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable Implements ISDFCPService.GetLodgement
            ' The agent's lodgement commissions (LOD) of the close dates from the first date to the second.
            Return FilteredBetween(Table("GetLodgement").Clone(), "CloseDate", dt3mthCloseDate, CloseDate, "qAgentCode", qAgentCode, "qCommAssetClass", CommAssetClass)
        End Function

        Public Function GetMasterAgentHst(ByVal HistoryDate As Date, ByVal AgentCode As String, ByVal SubAgentCode As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterHstDataTable Implements ISDFCPService.GetMasterAgentHst
            Return Filtered(New DsProAgyBo._AgentMasterHstDataTable, "HistoryDate", HistoryDate, "qAgentCode", AgentCode, "qSubAgentCode", SubAgentCode, "qCommAssetClass", CommAssetClass, "FundCommCat", FundCommCat)
        End Function

        Public Function GetMasterAgentHstView(ByVal EffectiveDate As Date, ByVal AgentCode As String, ByVal AgentCommCat As String) As DsProAgyBo.pGetAgentMasterHstViewDataTable Implements ISDFCPService.GetMasterAgentHstView
            Return FilteredFrom("_AgentMasterHst", New DsProAgyBo.pGetAgentMasterHstViewDataTable, "qAgentCode", AgentCode, "qAgentComCategory", AgentCommCat)
        End Function

        Public Function GetMasterAgentSpecialByBaseAgent(ByVal BaseAgent As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterSpecialSdfDataTable Implements ISDFCPService.GetMasterAgentSpecialByBaseAgent
            Return Filtered(New DsProAgyBo._AgentMasterSpecialSdfDataTable, "qCommAssetClass", CommAssetClass, "FundCommCat", FundCommCat)
        End Function

        Public Function GetMasterAgentSpecialByPrimaryKey(ByVal BaseAgent As String, ByVal EntitledAgent As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterSpecialSdfDataTable Implements ISDFCPService.GetMasterAgentSpecialByPrimaryKey
            Return Filtered(New DsProAgyBo._AgentMasterSpecialSdfDataTable, "qCommAssetClass", CommAssetClass, "FundCommCat", FundCommCat)
        End Function

        ''' <summary>The scripts of the process type that hold no place in its sequence (Sequence empty or 0).</summary>
        Public Function GetNonSelectedScriptByRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable Implements ISDFCPService.GetNonSelectedScriptByRootScript
            Return RowsWhere(New DsProAgyBo._AgencyProcessSequenceSdfDataTable, Function(row) Same(row("RootScript"), ProcessTypeID) AndAlso SequenceOf(row) = 0)
        End Function

        Public Function GetPaymentFileView(ByVal BatchID As String) As DsProAgyBo.sp_GetPaymentFileViewDataTable Implements ISDFCPService.GetPaymentFileView
            Return Filtered(New DsProAgyBo.sp_GetPaymentFileViewDataTable, "BatchID", BatchID)
        End Function

        Public Function GetPaymentView(ByVal rgMode As Integer, ByVal CPCode As String, ByVal ProductID As String, ByVal deStartDate As Date, ByVal deEndDate As Date) As DsProAgyBo.sp_GetPaymentViewDataTable Implements ISDFCPService.GetPaymentView
            ' The payments of the code given (%% for all) not yet put in a batch.
            Dim batched As List(Of String) = Table("BoAAAPaymentSettlementTrn").Select().Where(Function(r) r.Table.Columns.Contains("qTranID")).Select(Function(r) Text(r("qTranID"))).ToList()
            Dim result As DsProAgyBo.sp_GetPaymentViewDataTable = Filtered(New DsProAgyBo.sp_GetPaymentViewDataTable, "qCPCode", CPCode)
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If batched.Contains(Text(row("qTranID"))) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The scripts of the process type's sequence, in their order.</summary>
        Public Function GetProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable Implements ISDFCPService.GetProcessSequecebyRootScript
            Return RowsWhere(New DsProAgyBo._AgencyProcessSequenceSdfDataTable, Function(row) Same(row("RootScript"), ProcessTypeID) AndAlso SequenceOf(row) > 0, "Sequence")
        End Function

        Public Function GetSelectedIssueSize(ByVal StockCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFCP.aaAAAIssueSizeSdfDataTable Implements ISDFCPService.GetSelectedIssueSize
            Return FilteredBetween(New dsSDFCP.aaAAAIssueSizeSdfDataTable, "HistoryDate", StartDate, EndDate, "qStockCode", StockCode)
        End Function

        ''' <summary>The outstanding agent payments of the agent and asset class ("%%" for all) and business type ("-1" for all).</summary>
        Public Function GetTotalAgentOutstandingPayment(ByVal arg0 As Date, ByVal AgentCode As String, ByVal ComAssetClass As String, ByVal BusinessType As String) As DsProAgyBo.spGetTotalAgentOutstandingPmtByCommClassDataTable Implements ISDFCPService.GetTotalAgentOutstandingPayment
            Return Filtered(New DsProAgyBo.spGetTotalAgentOutstandingPmtByCommClassDataTable, "qAgentCode", AgentCode, "qCommAssetClass", ComAssetClass, "BusinessType", If(BusinessType = "-1", Nothing, BusinessType))
        End Function

        Public Function GetTrailerCommByDateAgentCommRankNCurr(ByVal EffectiveDate As Date, ByVal AgentCom As String, ByVal Rank As Integer, ByVal Currency As String) As DsProAgyBo._AgentTrailerCommSdfDataTable Implements ISDFCPService.GetTrailerCommByDateAgentCommRankNCurr
            Return Filtered(New DsProAgyBo._AgentTrailerCommSdfDataTable, "EffectiveDate", EffectiveDate, "qAgentComCategory", AgentCom, "Rank", Rank, "qCurrencyCode", Currency)
        End Function

        Public Function GetUTFFundHouseByCPCode(ByVal CPCode As String) As dsSDFCP.aaUTFFundHouseSdfDataTable Implements ISDFCPService.GetUTFFundHouseByCPCode
            Return Filtered(New dsSDFCP.aaUTFFundHouseSdfDataTable, "qCPCode", CPCode)
        End Function

        Public Function GetUTFTrailerCommByDateAgentCommNUTFComm(ByVal EffectiveDate As Date, ByVal AgentCommCat As String, ByVal UTFCommCat As String) As DsProAgyBo._AgentUTFTrailerCommSdfDataTable Implements ISDFCPService.GetUTFTrailerCommByDateAgentCommNUTFComm
            Return Filtered(New DsProAgyBo._AgentUTFTrailerCommSdfDataTable, "qAgentComCategory", AgentCommCat, "qUTFComCategory", UTFCommCat, "EffectiveDate", EffectiveDate)
        End Function

        Public Sub ImportAgentMiscCommTrn(ByVal BtnBrowse As String, ByVal SourceCombox As String) Implements ISDFCPService.ImportAgentMiscCommTrn
            ' Plain stand-in: the miscellaneous commission file of each outside source is read by the real
            ' server's import for that source's layout, which is not here.
        End Sub

        Public Sub RevAgentPayment(ByVal dt As DataTable, ByVal RevDate As Date) Implements ISDFCPService.RevAgentPayment
            Save(dt)
        End Sub

        Public Function SettlePayment(ByVal PaymentFile As DataTable) As Boolean Implements ISDFCPService.SettlePayment
            Save(PaymentFile)
            Return True
        End Function

        Public Sub UpdateaaAAAIssueSizeSdf(ByVal DTIssueSize As dsSDFCP.aaAAAIssueSizeSdfDataTable) Implements ISDFCPService.UpdateaaAAAIssueSizeSdf
            Save(DTIssueSize)
        End Sub

        Public Sub UpdateAgent(ByVal DTDataAgent As DsProAgyBo._AgentSdfDataTable) Implements ISDFCPService.UpdateAgent
            Save(DTDataAgent)
        End Sub

        Public Sub UpdateAgentAttributeSdf(ByVal l_AgdDT As DsProAgyBo._AgentAttributeSdfDataTable) Implements ISDFCPService.UpdateAgentAttributeSdf
            Save(l_AgdDT)
        End Sub

        Public Sub UpdateAgentBaseRate(ByVal DTBaseRateCheck As DsProAgyBo._AgentBaseRateChartSdfDataTable) Implements ISDFCPService.UpdateAgentBaseRate
            Save(DTBaseRateCheck)
        End Sub

        Public Sub UpdateAgentCampaign(ByVal ValidateAgentCampaignSdfDT As DsProAgyBo._AgentCampaignSdfDataTable) Implements ISDFCPService.UpdateAgentCampaign
            Save(ValidateAgentCampaignSdfDT)
        End Sub

        Public Sub UpdateAgentChargeCodeSdf(ByVal ChargeCode As DsProAgyBo._AgentChargeCodeSdfDataTable) Implements ISDFCPService.UpdateAgentChargeCodeSdf
            Save(ChargeCode)
        End Sub

        Public Sub UpdateAgentComCategory(ByVal AgentComCategorySDF As DsProAgyBo._AgentComCategorySdfDataTable) Implements ISDFCPService.UpdateAgentComCategory
            Save(AgentComCategorySDF)
        End Sub

        Public Sub UpdateAgentCommChart(ByVal DTCC As DsProAgyBo._AgentCommChartSdfDataTable) Implements ISDFCPService.UpdateAgentCommChart
            Save(DTCC)
        End Sub

        Public Sub UpdateAgentLendingTagging(ByVal DTLending As DsProAgyBo._AgentLendingTaggingSdfDataTable) Implements ISDFCPService.UpdateAgentLendingTagging
            Save(DTLending)
        End Sub

        Public Sub UpdateAgentLicenseInfo(ByVal DTLicense As DsProAgyBo._AgentLicenseInfoSdfDataTable) Implements ISDFCPService.UpdateAgentLicenseInfo
            Save(DTLicense)
        End Sub

        Public Sub UpdateAgentMiscCommTrn(ByVal changes As DataTable) Implements ISDFCPService.UpdateAgentMiscCommTrn
            ' A transaction is known by its TrnID (the screen sends its own columns, such as Delete, too).
            If changes IsNot Nothing AndAlso changes.Columns.Contains("TrnID") Then changes.PrimaryKey = {changes.Columns("TrnID")}
            ' Only the transaction's own columns are stored (the screen's Delete flag would come back on every listing).
            Dim own As New DsProAgyBo._AgentMiscCommTrnDataTable
            If changes IsNot Nothing Then
                For Each column As DataColumn In changes.Columns.Cast(Of DataColumn).Where(Function(c) Not own.Columns.Contains(c.ColumnName)).ToArray()
                    changes.Columns.Remove(column)
                Next
            End If
            Save(changes)
        End Sub

        Public Sub UpdateAgentOtherCode(ByVal DTOtherCode As DsProAgyBo._AgentOthCodeMapSdfDataTable) Implements ISDFCPService.UpdateAgentOtherCode
            Save(DTOtherCode)
        End Sub

        Public Sub UpdateAgentOvrHistory(ByVal dsAgentSaleComm As DsProAgyBo._AgentOverrideHistoryDataTable) Implements ISDFCPService.UpdateAgentOvrHistory
            Save(dsAgentSaleComm)
        End Sub

        Public Sub UpdateAgentPmtReference(ByVal dt As DataTable) Implements ISDFCPService.UpdateAgentPmtReference
            Save(dt)
        End Sub

        Public Sub UpdateAgentProduct(ByVal DTDataAgentProduct As DsProAgyBo._AgentAssetClassSdfDataTable) Implements ISDFCPService.UpdateAgentProduct
            Save(DTDataAgentProduct)
        End Sub

        Public Sub UpdateAgentTrailerComm(ByVal TrailerCommList As DsProAgyBo._AgentTrailerCommSdfDataTable) Implements ISDFCPService.UpdateAgentTrailerComm
            Save(TrailerCommList)
        End Sub

        Public Sub UpdateAgentUTFTrailerComm(ByVal dt As DsProAgyBo._AgentUTFTrailerCommSdfDataTable) Implements ISDFCPService.UpdateAgentUTFTrailerComm
            Save(dt)
        End Sub

        Public Sub UpdateCounterParty(ByVal AAACounterParty As dsSDFCP.aaAAACounterPartySdfDataTable) Implements ISDFCPService.UpdateCounterParty
            Save(AAACounterParty)
        End Sub

        Public Sub UpdateCustodian(ByVal DT As dsSDFCP.aaAAACustodianSdfDataTable) Implements ISDFCPService.UpdateCustodian
            Save(DT)
        End Sub

        Public Sub UpdateFundCustodianTagging(ByVal dt As dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable) Implements ISDFCPService.UpdateFundCustodianTagging
            Save(dt)
        End Sub

        Public Sub UpdateIssuer(ByVal DT As dsSDFCP.aaAAAIssuerSdfDataTable) Implements ISDFCPService.UpdateIssuer
            Save(DT)
        End Sub

        Public Sub UpdateMasterAgentHst(ByVal ActualTable As DsProAgyBo._AgentMasterHstDataTable) Implements ISDFCPService.UpdateMasterAgentHst
            Save(ActualTable)
        End Sub

        Public Sub UpdateMasterAgentSpecialSdf(ByVal DT As DsProAgyBo._AgentMasterSpecialSdfDataTable) Implements ISDFCPService.UpdateMasterAgentSpecialSdf
            Save(DT)
        End Sub

        ''' <summary>The rows sent become the process type's whole sequence: each script sent takes its Sequence,
        ''' every other script of the process type leaves the sequence (Sequence 0).</summary>
        Public Function UpdateProcessSequenceSdf(ByVal DTS As DsProAgyBo._AgencyProcessSequenceSdfDataTable, ByVal ProcessTypeID As String) As Boolean Implements ISDFCPService.UpdateProcessSequenceSdf
            SaveSequence(Table("_AgencyProcessSequenceSdf"), DTS, ProcessTypeID)
            Return True
        End Function

        Public Sub UpdateSettlementPayment(ByVal PaymentFile As DataTable) Implements ISDFCPService.UpdateSettlementPayment
            Save(PaymentFile)
        End Sub

        Public Sub UpdateUTFFundHouse(ByVal dt3Fundhouse As dsSDFCP.aaUTFFundHouseSdfDataTable) Implements ISDFCPService.UpdateUTFFundHouse
            Save(dt3Fundhouse)
        End Sub

        Public Function UploadAgentPaymentFileBatch(ByVal BatchID As String, ByVal PaymentUpload As DataTable) As Boolean Implements ISDFCPService.UploadAgentPaymentFileBatch
            ' The payments ticked go into the batch, as its settlement rows.
            For Each row As DataRow In PaymentUpload.Select("[Select] = True")
                Store.Insert("BoAAAPaymentSettlementTrn", "qBatchID", BatchID, "qTranID", row("qTranID"), "qCode", row("qCode"), "Amount", row("Amount"), "PayDate", row("PayDate"), "PaymentType", row("PaymentType"), "Status", "F")
            Next
            Return True
        End Function

        Public Function GetCounterParty() As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterParty
            Return Filtered(New dsSDFCP.aaAAACounterPartySdfDataTable)
        End Function

    End Class

End Namespace
