' Stand-in for the application server's UnitPricingService: answers from the in-memory store.
Imports FendarenServiceRef.RS_UnitPricing

Namespace Services

    Partial Public Class UnitPricingService
        Implements IUnitPricingService

        Public Sub AddMultiClass(ByVal qFundCode As String, ByVal BaseFundCode As String) Implements IUnitPricingService.AddMultiClass
            Upsert("BoAAAUPricingMultiClassSdf", 2, "qFundCode", qFundCode, "BaseFundCode", BaseFundCode, "KeyInDate", Now)
        End Sub

        Public Sub AddUnitPricingInput(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable) Implements IUnitPricingService.AddUnitPricingInput
            Save(dt)
        End Sub

        Public Sub ChangeUnitPricingValDate(ByVal qFundCode As String, ByVal ValDate As Date, ByVal NewValDate As Date) Implements IUnitPricingService.ChangeUnitPricingValDate
            Upsert("BoAAAUPricingTrn", 2, "qFundCode", qFundCode, "qValDate", ValDate.Date, "qValDate", NewValDate.Date)
        End Sub

        Public Function CheckUPGenFlagForTA(ByVal ProcessDate As Date, ByVal UTFProcessGrp As String) As Boolean Implements IUnitPricingService.CheckUPGenFlagForTA
            Return CountRows("BoAAAUPricingTrn", "qValDate", ProcessDate.Date, "CloseFlag", "Y") > 0
        End Function

        Public Function CreateMCCurUPTrn(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MultiClassFund As String, ByVal UnitRatio As String, ByRef Status As String, ByRef Message As String) As Boolean Implements IUnitPricingService.CreateMCCurUPTrn
            Upsert("BoAAAUPricingTrn", 2, "qFundCode", MultiClassFund, "qValDate", ValDate.Date, "RefFundCode", qFundCode, "UnitRatio", Val(UnitRatio), "CloseFlag", "N")
            Status = "S"
            Message = ""
            Return True
        End Function

        Public Function CreatePaymentJournal(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MngFee As Double, ByVal MngRebate As Double, ByVal TrusteeFee As Double, ByVal Taxation As Double, ByVal AuditorFee As Double, ByVal CustodianFee As Double, ByVal BrokerageFee As Double, ByVal DistriInc As Double, ByVal BankCharges As Double, ByVal CDSTransfer As Double, ByVal OthCharges1 As Double, ByVal OthCharges2 As Double, ByVal LicenseFee As Double, ByVal GSTMngFee As Double, ByVal GSTTrusteeFee As Double, ByVal GSTAuditorFee As Double, ByVal GSTCustFee As Double, ByVal GSTBroFee As Double, ByVal GSTBankCharges As Double, ByVal GSTOtherCharges1 As Double, ByVal GSTOtherCharges2 As Double, ByVal GSTLicenseFee As Double, ByVal UTFlag As Integer, ByRef JournalID As String, ByVal PerformanceFee As Double, ByVal GSTPerformanceFee As Double, ByVal Currency As String, ByVal OthCharges3 As Double, ByVal AUMCharges1 As Double, ByVal AUMCharges2 As Double, ByVal GSTOtherCharges3 As Double, ByVal GSTAUMCharges1 As Double, ByVal GSTAUMCharges2 As Double) As Boolean Implements IUnitPricingService.CreatePaymentJournal
            ' Each amount paid is journalled on the GL codes the PMT journal setting gives its item (its GST
            ' codes for the GST on it): the debit code takes the amount, the credit code its reverse. An
            ' item with no codes set is left out; with nothing to journal no journal is made.
            Dim amounts As Object() = {"MngFee", MngFee, "", "MngRebate", MngRebate, "", "TrusteeFee", TrusteeFee, "", "Taxation", Taxation, "", "AuditorFee", AuditorFee, "", "CustodianFee", CustodianFee, "", "BrokerageFee", BrokerageFee, "", "DistriInc", DistriInc, "", "BankCharges", BankCharges, "", "CDSTransfer", CDSTransfer, "", "OthCharges1", OthCharges1, "", "OthCharges2", OthCharges2, "", "OthCharges3", OthCharges3, "", "LicenseFee", LicenseFee, "", "PerformanceFee", PerformanceFee, "", "AUMCharges1", AUMCharges1, "", "AUMCharges2", AUMCharges2, "",
                                       "MngFee", GSTMngFee, "GST", "TrusteeFee", GSTTrusteeFee, "GST", "AuditorFee", GSTAuditorFee, "GST", "CustodianFee", GSTCustFee, "GST", "BrokerageFee", GSTBroFee, "GST", "BankCharges", GSTBankCharges, "GST", "OthCharges1", GSTOtherCharges1, "GST", "OthCharges2", GSTOtherCharges2, "GST", "OthCharges3", GSTOtherCharges3, "GST", "LicenseFee", GSTLicenseFee, "GST", "PerformanceFee", GSTPerformanceFee, "GST", "AUMCharges1", GSTAUMCharges1, "GST", "AUMCharges2", GSTAUMCharges2, "GST"}
            Dim lines As New List(Of Object())
            For i As Integer = 0 To amounts.Length - 3 Step 3
                Dim amount As Double = CDbl(amounts(i + 1))
                If amount = 0 Then Continue For
                Dim setting As DataRow = PlainRows("BoAAAUPricingJournalSdf", "JournalGrp", "PMT", "Items", amounts(i)).Rows.Cast(Of DataRow).FirstOrDefault()
                If setting Is Nothing Then Continue For
                Dim debit As String = If(Text(setting(amounts(i + 2) & "DebitGLCode")), "")
                Dim credit As String = If(Text(setting(amounts(i + 2) & "CreditGLCode")), "")
                If debit = "" OrElse credit = "" Then Continue For
                lines.Add({debit, amount, amounts(i + 2) & amounts(i)})
                lines.Add({credit, -amount, amounts(i + 2) & amounts(i)})
            Next
            JournalID = ""
            If lines.Count = 0 Then Return True
            ' "Fund Currency" stands for the fund's own currency.
            If Currency = "Fund Currency" Then Currency = Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", qFundCode)
            JournalID = NextNo("JV")
            For Each line As Object() In lines
                Insert("BoAAAManualJournalTrn", "GLKey", NextNo("MAN"), "JournalID", JournalID, "GLCode", line(0), "qFundCode", qFundCode, "qCurrencyCode", Currency, "AccDate", ValDate.Date, "Description", "Unit pricing payment " & CStr(line(2)), "Amount", line(1), "UnitPricingFlag", 500, "ApprovalStatus", "P", "KeyInDate", Now)
            Next
            Return True
        End Function

        Public Function DeleteMCCurUPTrn(ByVal MultiClassFund As String, ByVal ValDate As Date, ByRef Status As String, ByRef Message As String) As Boolean Implements IUnitPricingService.DeleteMCCurUPTrn
            Status = "S"
            Message = If(Delete("BoAAAUPricingTrn", "qFundCode", MultiClassFund, "qValDate", ValDate.Date) > 0, "", "No unit pricing record of " & MultiClassFund & ".")
            Return True
        End Function

        Public Function DeleteMCSDFByBaseFund(ByVal BaseFundCode As String) As Boolean Implements IUnitPricingService.DeleteMCSDFByBaseFund
            Delete("BoAAAUPricingMultiClassSdf", "BaseFundCode", BaseFundCode)
            Return True
        End Function

        Public Function DeleteMCSDFByMultiClassFund(ByVal qFundCode As String) As Boolean Implements IUnitPricingService.DeleteMCSDFByMultiClassFund
            Delete("BoAAAUPricingMultiClassSdf", "qFundCode", qFundCode)
            Return True
        End Function

        Public Function DeleteMultipleOpenStateUnitPricing() As Boolean Implements IUnitPricingService.DeleteMultipleOpenStateUnitPricing
            ' Each fund keeps its earliest open pricing row; the later open ones are removed.
            For Each fund In PlainRows("BoAAAUPricingTrn", "CloseFlag", "N").Rows.Cast(Of DataRow).GroupBy(Function(r) Text(r("qFundCode")))
                For Each extra As DataRow In fund.OrderBy(Function(r) CDate(ToType(r("qValDate"), GetType(Date)))).Skip(1)
                    Delete("BoAAAUPricingTrn", "qFundCode", fund.Key, "qValDate", extra("qValDate"), "CloseFlag", "N")
                Next
            Next
            Return True
        End Function

        Public Function GetDailyTBByRptGrp2(ByVal qFundCode As String, ByVal ValDate As Date, ByVal RptGrp As String) As DataTable Implements IUnitPricingService.GetDailyTBByRptGrp2
            Return PlainRows("BoAAADailyTrialBalanceMst", "qFundCode", qFundCode, "qValDate", ValDate.Date)
        End Function

        Public Function GetFeeFormula(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetFeeFormula
            Return Filtered(New DsProGenUp.BoAAAUPricingTrnDataTable, "qFundCode", qFundCode, "qValDate", ValDate.Date)
        End Function

        Public Function GetFundIncomeDistEventByEventID(ByVal qEventID As String) As DsProGenUp.aaAAAFundIncomeDistEventDataTable Implements IUnitPricingService.GetFundIncomeDistEventByEventID
            Return Filtered(New DsProGenUp.aaAAAFundIncomeDistEventDataTable, "qEventID", qEventID)
        End Function

        Public Function GetFundIncomeDistEventByExDate(ByVal ExDate As Date) As DsProGenUp.aaAAAFundIncomeDistEventDataTable Implements IUnitPricingService.GetFundIncomeDistEventByExDate
            Return Filtered(New DsProGenUp.aaAAAFundIncomeDistEventDataTable, "ExDate", ExDate.Date)
        End Function

        Public Function GetMCCurUPTrn(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetMCCurUPTrn
            Return WideRows(New DsProGenUp.BoAAAUPricingTrnDataTable, "RefFundCode", qFundCode, "qValDate", ValDate.Date)
        End Function

        Public Function GetMCSDFByBaseFund(ByVal BaseFundCode As String, ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable Implements IUnitPricingService.GetMCSDFByBaseFund
            Return Filtered(New DsProGenUp.BoAAAUPricingMultiClassSdfDataTable, "BaseFundCode", BaseFundCode, "qFundCode", AllOr(qFundCode))
        End Function

        Public Function GetMCSDFByFundNBaseFund(ByVal qFundCode As String, ByVal BaseFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable Implements IUnitPricingService.GetMCSDFByFundNBaseFund
            Return Filtered(New DsProGenUp.BoAAAUPricingMultiClassSdfDataTable, "qFundCode", qFundCode, "BaseFundCode", BaseFundCode)
        End Function

        Public Function GetMCSDFByMultiClassFund(ByVal qFundCode As String, ByVal BaseFundCode As String) As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable Implements IUnitPricingService.GetMCSDFByMultiClassFund
            Return Filtered(New DsProGenUp.BoAAAUPricingMultiClassSdfDataTable, "qFundCode", qFundCode, "BaseFundCode", AllOr(BaseFundCode))
        End Function

        Public Function GetMultiClassFundMCRSum(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.pBoAAAUPricingTrnGetMCRSumDataTable Implements IUnitPricingService.GetMultiClassFundMCRSum
            Return WideFrom("BoAAAUPricingTrn", New DsProGenUp.pBoAAAUPricingTrnGetMCRSumDataTable, "RefFundCode", qFundCode, "qValDate", ValDate.Date)
        End Function

        Public Function GetMultiClassUnitPricingTrn(ByVal Currency As String, ByVal CloseFlagList As String, ByVal IsCompany As Boolean, ByVal ValDate As Date, ByVal Cycle As Integer, ByVal Foreign As String, ByVal LastPrice As Integer, ByVal FromMethod As Integer, ByVal ToMethod As Integer) As DsProGenUp.pBoAAAUPricingTrnSelectMultiClassUPDataTable Implements IUnitPricingService.GetMultiClassUnitPricingTrn
            Return WideFrom("BoAAAUPricingTrn", New DsProGenUp.pBoAAAUPricingTrnSelectMultiClassUPDataTable, "qValDate", ValDate.Date, "qCurrencyCode", AllOr(Currency), "UPMethod", 4)
        End Function

        Public Function GetMultipleOpenStateUnitPricingList(ByRef IsLastPrice As Boolean) As DsProGenUp.pBoAAAUPricingTrnSelectOpenStateCountDataTable Implements IUnitPricingService.GetMultipleOpenStateUnitPricingList
            ' The open (CloseFlag N) pricing rows of each fund that has more than one; the flag tells whether any fund has.
            Dim result As DsProGenUp.pBoAAAUPricingTrnSelectOpenStateCountDataTable = FilteredFrom("BoAAAUPricingTrn", New DsProGenUp.pBoAAAUPricingTrnSelectOpenStateCountDataTable, "CloseFlag", "N")
            Dim funds As List(Of String) = result.Rows.Cast(Of DataRow).GroupBy(Function(r) Text(r("qFundCode"))).Where(Function(g) g.Count() > 1).Select(Function(g) g.Key).ToList()
            For Each row As DataRow In result.Select("", "qFundCode, qValDate")
                If Not funds.Contains(Text(row("qFundCode"))) Then row.Delete()
            Next
            result.AcceptChanges()
            IsLastPrice = result.Rows.Count > 0
            Return result
        End Function

        Public Function GetRebateList(ByVal qFundCode As String, ByVal ValDate As Date) As DataTable Implements IUnitPricingService.GetRebateList
            Return PlainRows("BoAAAUPricingRebateTrn", "qFundCode", qFundCode, "qValDate", ValDate.Date)
        End Function

        Public Function GetSettlementTrnByFundNDate(ByVal qFundCode As String, ByVal SettleDate As String, ByVal SelectType As Integer) As DsProGenUp.spChangeSettlementDateDataTable Implements IUnitPricingService.GetSettlementTrnByFundNDate
            ' The settlements of the fund(s): unsettled ones (SelectType 0) traded on or after the date,
            ' settled ones (1) paid on or after it.
            Dim fromDate As Date = If(IsDate(SettleDate), CDate(SettleDate).Date, Date.MinValue)
            Dim result As DsProGenUp.spChangeSettlementDateDataTable = WideRows(New DsProGenUp.spChangeSettlementDateDataTable, "qFundCode", AllOr(qFundCode), "SettFlag", SelectType)
            For Each row As DataRow In result.Select()
                If IsDBNull(row(If(SelectType = 1, "PayDate", "TradeDate"))) OrElse CDate(ToType(row(If(SelectType = 1, "PayDate", "TradeDate")), GetType(Date))).Date < fromDate Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Sub GetSpecialRebateCalculator(ByVal qFundCode As String, ByVal ValDate As String, ByVal Ovr As String, ByRef FeeRebateAccrFC As Double, ByRef FeeRebateAccrSC As Double, ByRef TodayRebateFC As Double, ByRef TodayRebateSC As Double, ByRef MngFeeRebateCFFC As Double, ByRef MngFeeRebateCFSC As Double, ByRef TExchgRate As Double, ByRef LExchgRate As Double) Implements IUnitPricingService.GetSpecialRebateCalculator
            Dim rate As String = Desc("ExchgRate", "BoAAAUPricingTrn", "qFundCode", qFundCode)
            TExchgRate = If(rate = "", 1, Val(rate))
            LExchgRate = TExchgRate
        End Sub

        Public Function GetUnitPriceCheckByDate(ByVal ValDate As String) As DsProGenUp.sp_UnitPriceCheckDataTable Implements IUnitPricingService.GetUnitPriceCheckByDate
            Return FilteredFrom("BoAAAUPricingTrn", New DsProGenUp.sp_UnitPriceCheckDataTable, "qValDate", If(IsDate(ValDate), CDate(ValDate).Date, Nothing))
        End Function

        Public Function GetUnitPricingByFundCodeByCloseFlagN(ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetUnitPricingByFundCodeByCloseFlagN
            Return Filtered(New DsProGenUp.BoAAAUPricingTrnDataTable, "qFundCode", qFundCode, "CloseFlag", "N")
        End Function

        Public Function GetUnitPricingCFDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal GLFilter As String, ByVal AllGL As Boolean) As DataTable Implements IUnitPricingService.GetUnitPricingCFDetail
            Return PlainRows("BoAAAManualJournalTrn", "qFundCode", qFundCode, "AccDate", ValDate.Date)
        End Function

        Public Function GetUnitPricingFundByDate(ByVal ValDate As Date, ByVal Currency As String, ByVal Cycle As Integer, ByVal CloseFlagList As String, ByVal LastPrice As Integer, ByVal Foreign As String, ByVal UTFlag As String) As DsProGenUp.pBoAAAUPricingTrnSelectFundUPListByDateDataTable Implements IUnitPricingService.GetUnitPricingFundByDate
            ' The funds priced on the date, at the pricing state asked (CloseFlag, "%%" any) and of the kind asked (the
            ' fund's UTFlag: 1 unit trust funds, 0 the others, "%%" any).
            Dim result As DsProGenUp.pBoAAAUPricingTrnSelectFundUPListByDateDataTable = WideFrom("BoAAAUPricingTrn", New DsProGenUp.pBoAAAUPricingTrnSelectFundUPListByDateDataTable, "qValDate", ValDate.Date, "qCurrencyCode", AllOr(Currency), "CloseFlag", AllOr(CloseFlagList))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If AllOr(UTFlag) IsNot Nothing AndAlso Desc("UTFlag", "aaAAAFundSdf", "qFundCode", Text(row("qFundCode"))) <> UTFlag.Trim() Then row.Delete()
            Next
            result.AcceptChanges()
            Return WithFundNameAndLastDate(result, ValDate)
        End Function

        Public Function GetUnitPricingInputTrnByDate(ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingInputTrnDataTable Implements IUnitPricingService.GetUnitPricingInputTrnByDate
            Return Filtered(New DsProGenUp.BoAAAUPricingInputTrnDataTable, "qValDate", ValDate.Date)
        End Function

        Public Function GetUnitPricingInputTrnByFundValNSettleDate(ByVal qFundCode As String, ByVal ValDate As Date, ByVal SettleDate As Date) As DsProGenUp.BoAAAUPricingInputTrnDataTable Implements IUnitPricingService.GetUnitPricingInputTrnByFundValNSettleDate
            Return Filtered(New DsProGenUp.BoAAAUPricingInputTrnDataTable, "qFundCode", qFundCode, "qValDate", ValDate.Date, "SettleDate", SettleDate.Date)
        End Function

        Public Function GetUnitPricingInputTrnLimitByFundByDate(ByVal ValDate As Date, ByVal qFundCode As String) As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable Implements IUnitPricingService.GetUnitPricingInputTrnLimitByFundByDate
            Return Filtered(New DsProGenUp.BoAAAUPricingInputTrnLimitDataTable, "qValDate", ValDate.Date, "qFundCode", AllOr(qFundCode))
        End Function

        Public Function GetUnitPricingInvDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal AssetClass As String) As DataTable Implements IUnitPricingService.GetUnitPricingInvDetail
            Return PlainRows("BoAAAPositionMstHst", "qFundCode", qFundCode)
        End Function

        Public Function GetUnitPricingInvDetailMC(ByVal ValDate As Date, ByVal qFundCode As String, ByVal AssetClass As String, ByVal BaseFundCurrency As String, ByVal MultiClassFund As String) As DataTable Implements IUnitPricingService.GetUnitPricingInvDetailMC
            Return PlainRows("BoAAAPositionMstHst", "qFundCode", qFundCode)
        End Function

        Public Function GetUnitPricingMCCFDetail(ByVal ValDate As Date, ByVal qFundCode As String, ByVal GLFilter As String, ByVal AllGL As Boolean, ByVal MultiClassFund As String) As DataTable Implements IUnitPricingService.GetUnitPricingMCCFDetail
            Return PlainRows("BoAAAManualJournalTrn", "qFundCode", qFundCode, "AccDate", ValDate.Date)
        End Function

        Public Function GetUnitPricingTrnByCompanyByState(ByVal qFundCode As String, ByVal CloseFlag As String, ByVal IsCompany As Boolean, ByVal ValDate As Date, ByVal Cycle As Integer, ByVal Foreign As String, ByVal StateList As String, ByVal UTFlag As String) As DsProGenUp.pBoAAAUPricingTrnSelectByCompanyByStateDataTable Implements IUnitPricingService.GetUnitPricingTrnByCompanyByState
            Return WithFundNameAndLastDate(WideFrom("BoAAAUPricingTrn", New DsProGenUp.pBoAAAUPricingTrnSelectByCompanyByStateDataTable, "qFundCode", AllOr(qFundCode), "qValDate", ValDate.Date), ValDate)
        End Function

        ''' <summary>The pricing rows with each fund's name (FundName) and its latest pricing date before this one (LastValDate; none: the date itself).</summary>
        Private Shared Function WithFundNameAndLastDate(Of T As DataTable)(ByVal result As T, ByVal ValDate As Date) As T
            If Not result.Columns.Contains("LastValDate") Then result.Columns.Add("LastValDate", GetType(Date))
            If Not result.Columns.Contains("FundName") Then result.Columns.Add("FundName", GetType(String))
            For Each row As DataRow In result.Rows
                Dim earlier = PlainRows("BoAAAUPricingTrn", "qFundCode", row("qFundCode")).Rows.Cast(Of DataRow).Select(Function(r) CDate(ToType(r("qValDate"), GetType(Date)))).Where(Function(d) d < ValDate.Date)
                row("LastValDate") = If(earlier.Any(), earlier.Max(), ValDate.Date)
                If Text(row("FundName")) = "" Then row("FundName") = Desc("FundName", "aaAAAFundSdf", "qFundCode", Text(row("qFundCode")))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUnitPricingTrnByDateByFund(ByVal qFundCode As String, ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingTrnDataTable Implements IUnitPricingService.GetUnitPricingTrnByDateByFund
            ' The record carries every field the pricing field list names (one never stored reads empty).
            Dim result As DsProGenUp.BoAAAUPricingTrnDataTable = WideRows(New DsProGenUp.BoAAAUPricingTrnDataTable, "qFundCode", qFundCode, "qValDate", ValDate.Date)
            For Each field As DataRow In PlainRows("BoAAAUPricingField").Rows
                If Text(field("UPricingFieldName")) <> "" AndAlso Not result.Columns.Contains(Text(field("UPricingFieldName"))) Then result.Columns.Add(Text(field("UPricingFieldName")), GetType(String))
            Next
            Return result
        End Function

        Public Function GetUnitPricingtrnByDateNFile(ByVal ValDate As Date, ByVal FileType As String) As DsProGenUp.sp_RptUPricingTrnSelectByDateDataTable Implements IUnitPricingService.GetUnitPricingtrnByDateNFile
            Return FilteredFrom("BoAAAUPricingTrn", New DsProGenUp.sp_RptUPricingTrnSelectByDateDataTable, "qValDate", ValDate.Date)
        End Function

        Public Function GetUnitPricingTrnByValDateWithFund(ByVal ValDate As Date) As DsProGenUp.spRptPriceStandeeDataTable Implements IUnitPricingService.GetUnitPricingTrnByValDateWithFund
            Return FilteredFrom("BoAAAUPricingTrn", New DsProGenUp.spRptPriceStandeeDataTable, "qValDate", ValDate.Date)
        End Function

        Public Function GetUnSettleByFundCode(ByVal ValDate As Date, ByVal qFundCode As String) As DataTable Implements IUnitPricingService.GetUnSettleByFundCode
            ' The fund's trades not settled (Unsettled).
            Dim result As DataTable = PlainRows("pv_BoAAAPositionTrnSelectUnSettleTrn", "qFundCode", qFundCode)
            For Each row As DataRow In result.Rows.Cast(Of DataRow).Where(Function(r) Not Unsettled(r)).ToArray()
                row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUPFundPrices(ByVal qFundCode As String) As DsProGenUp.pBoAAAUPricingTrnGetFundPricesDataTable Implements IUnitPricingService.GetUPFundPrices
            Return FilteredFrom("BoAAAUPricingTrn", New DsProGenUp.pBoAAAUPricingTrnGetFundPricesDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetUPJournalSdfByJournalGrp(ByVal JournalGrp As String) As DsProGenUp.BoAAAUPricingJournalSdfDataTable Implements IUnitPricingService.GetUPJournalSdfByJournalGrp
            Return Filtered(New DsProGenUp.BoAAAUPricingJournalSdfDataTable, "JournalGrp", JournalGrp)
        End Function

        Public Function GetUPricingTrnExtByDateByFund(ByVal qFundCode As String, ByVal ValDate As Date) As DataTable Implements IUnitPricingService.GetUPricingTrnExtByDateByFund
            Return PlainRows("BoAAAUPricingTrnExt", "qFundCode", qFundCode, "qValDate", ValDate.Date)
        End Function

        Public Function GetUPSwitchTrn(ByVal ValDate As Date) As DsProGenUp.BoAAAUPricingSwitchTrnDataTable Implements IUnitPricingService.GetUPSwitchTrn
            Return Filtered(New DsProGenUp.BoAAAUPricingSwitchTrnDataTable, "qValDate", ValDate.Date)
        End Function

        Public Function GetUPSwithcTrnByFundNDate(ByVal ValDate As Date, ByVal FundFrom As String, ByVal FundTo As String, ByVal RefFundCode As String) As DsProGenUp.BoAAAUPricingSwitchTrnDataTable Implements IUnitPricingService.GetUPSwithcTrnByFundNDate
            Return Filtered(New DsProGenUp.BoAAAUPricingSwitchTrnDataTable, "qValDate", ValDate.Date, "FundFrom", FundFrom, "FundTo", FundTo, "RefFundCode", AllOr(RefFundCode))
        End Function

        Public Function ProcessUnitPricing(ByVal qFundCode As String, ByVal ValDate As String, ByRef ErrCode As String, ByRef ErrMessage As String, ByVal IsGenerate As Boolean, ByVal Flag As Boolean) As Boolean Implements IUnitPricingService.ProcessUnitPricing
            Dim funds As String() = If(qFundCode, "").Split(","c)
            Dim dates As String() = If(ValDate, "").Split(","c)
            For i As Integer = 0 To funds.Length - 1
                If funds(i).Trim() <> "" AndAlso i < dates.Length AndAlso IsDate(dates(i)) Then Upsert("BoAAAUPricingTrn", 2, "qFundCode", funds(i).Trim(), "qValDate", CDate(dates(i)).Date, "CloseFlag", "T")
            Next
            ErrCode = ""
            ErrMessage = ""
            Return True
        End Function

        Public Sub ReOpenUnitPricing(ByVal ValDateList As String, ByVal FundList As String, ByRef ErrorCode As String) Implements IUnitPricingService.ReOpenUnitPricing
            Dim funds As String() = If(FundList, "").Split(","c)
            Dim dates As String() = If(ValDateList, "").Split(","c)
            For i As Integer = 0 To funds.Length - 1
                If funds(i).Trim() <> "" AndAlso i < dates.Length AndAlso IsDate(dates(i)) Then Upsert("BoAAAUPricingTrn", 2, "qFundCode", funds(i).Trim(), "qValDate", CDate(dates(i)).Date, "CloseFlag", "N")
            Next
            ErrorCode = ""
        End Sub

        Public Function UPChangeSettleDate(ByVal dt As DsProGenUp.spChangeSettlementDateDataTable, ByVal Settled As Boolean, ByVal Checked As Boolean, ByVal SettleDate As Date) As Boolean Implements IUnitPricingService.UPChangeSettleDate
            For Each row As DsProGenUp.spChangeSettlementDateRow In dt
                ' A ticked row's settlement gets the one bulk date, or the date typed in its row.
                If Not dt.Columns.Contains("Select") OrElse row("Select") IsNot DBNull.Value AndAlso CBool(row("Select")) Then Upsert("spChangeSettlementDate", 1, "SettleID", row("SettleID"), "PayDate", If(Checked, SettleDate.Date, row("PayDate")))
            Next
            Return True
        End Function

        Public Sub UpdateBoAAAUPricingInputTrn(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable) Implements IUnitPricingService.UpdateBoAAAUPricingInputTrn
            Save(dt)
        End Sub

        Public Sub UpdateBoAAAUPricingInputTrnLimit(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable) Implements IUnitPricingService.UpdateBoAAAUPricingInputTrnLimit
            Save(dt)
        End Sub

        Public Sub UpdateFeeFormula(ByVal qFundCode As String, ByVal ValDate As Date, ByVal MngFeeRate As String, ByVal TrusteeFeeRate As String, ByVal CustodianFeeRate As String, ByVal BrokerageFeeRate As String, ByVal OthCharges1Rate As String, ByVal LicenseFeeRate As String, ByVal AUMCharges1Rate As String, ByVal AUMCharges2Rate As String) Implements IUnitPricingService.UpdateFeeFormula
            Upsert("BoAAAUPricingTrn", 2, "qFundCode", qFundCode, "qValDate", ValDate.Date, "MngFeeRate", Val(MngFeeRate), "TrusteeFeeRate", Val(TrusteeFeeRate), "CustodianFeeRate", Val(CustodianFeeRate), "BrokerageFeeRate", Val(BrokerageFeeRate), "OthCharges1Rate", Val(OthCharges1Rate), "LicenseFeeRate", Val(LicenseFeeRate), "AUMCharges1Rate", Val(AUMCharges1Rate), "AUMCharges2Rate", Val(AUMCharges2Rate))
        End Sub

        Public Sub UpdateFundIncomeDistEvent(ByVal dt As DsProGenUp.aaAAAFundIncomeDistEventDataTable) Implements IUnitPricingService.UpdateFundIncomeDistEvent
            Save(dt)
        End Sub

        Public Sub UpdateMultiClassCALSAVO(ByVal dt As DsProGenUp.BoAAAUPricingMultiClassSdfDataTable) Implements IUnitPricingService.UpdateMultiClassCALSAVO
            Save(dt)
        End Sub

        Public Function UpdateUnitPricingInputTrn(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnDataTable) As String Implements IUnitPricingService.UpdateUnitPricingInputTrn
            Return Save(dt) & " unit pricing input row(s) saved."
        End Function

        Public Function UpdateUnitPricingInputTrnLimit(ByVal dt As DsProGenUp.BoAAAUPricingInputTrnLimitDataTable) As String Implements IUnitPricingService.UpdateUnitPricingInputTrnLimit
            ' A fund's limit of a value date sent again (the input form sends an edit as a new row) replaces the one stored.
            For Each row As DsProGenUp.BoAAAUPricingInputTrnLimitRow In dt
                If row.RowState = DataRowState.Added Then Delete("BoAAAUPricingInputTrnLimit", "qFundCode", row.qFundCode, "qValDate", row.qValDate.Date)
            Next
            Return Save(dt) & " unit pricing input limit row(s) saved."
        End Function

        Public Sub UpdateUnitPricingSwtichTrn(ByVal dt As DsProGenUp.BoAAAUPricingSwitchTrnDataTable) Implements IUnitPricingService.UpdateUnitPricingSwtichTrn
            Save(dt)
        End Sub

        Public Sub UpdateUnitPricingTrnByDateByFundDynamic(ByVal FieldName As String, ByVal Value As String, ByVal qFundCode As String, ByVal ValDate As Date, ByVal IsNumeric As Boolean, ByVal Condition As String) Implements IUnitPricingService.UpdateUnitPricingTrnByDateByFundDynamic
            ' With a condition the name is a pricing field's caption, read through the field list ("AND GroupID = 'PARM'").
            If If(Condition, "").Trim() <> "" Then FieldName = If(Find("UPricingFieldName", "BoAAAUPricingField", "UPricingColName", FieldName, Condition), FieldName)
            Upsert("BoAAAUPricingTrn", 2, "qFundCode", qFundCode, "qValDate", ValDate.Date, FieldName, If(IsNumeric, CObj(Val(Value)), Value))
        End Sub

        Public Function UpdateUPJournal(ByVal dt As DsProGenUp.BoAAAUPricingJournalSdfDataTable) As Boolean Implements IUnitPricingService.UpdateUPJournal
            Save(dt)
            Return True
        End Function

        Public Function UpdateUPricingSwitchTrn(ByVal dt As DsProGenUp.BoAAAUPricingSwitchTrnDataTable) As Boolean Implements IUnitPricingService.UpdateUPricingSwitchTrn
            ' A switch sent again (same date, funds and base fund) replaces the one stored.
            For Each row As DsProGenUp.BoAAAUPricingSwitchTrnRow In dt
                If row.RowState = DataRowState.Added Then Delete("BoAAAUPricingSwitchTrn", "qValDate", row.qValDate.Date, "FundFrom", row.FundFrom, "FundTo", row.FundTo, "RefFundCode", row.RefFundCode)
            Next
            Save(dt)
            Return True
        End Function

        Public Function UpdDormantUnitPricing(ByVal ValDate As Date, ByVal qFundCode As String, ByVal BuyPrice As Double, ByVal NAV As Double, ByVal LastPrice As Double, ByVal TotalUnits As Double, ByVal DistriStatus As String, ByRef ErrLog As String, ByRef ErrMessage As String) As Boolean Implements IUnitPricingService.UpdDormantUnitPricing
            Upsert("BoAAAUPricingTrn", 2, "qFundCode", qFundCode, "qValDate", ValDate.Date, "BuyPrice", BuyPrice, "SellPrice", BuyPrice, "NAV", NAV, "ValPriceBF", LastPrice, "TotalUnits", TotalUnits, "DistriStatus", DistriStatus, "CloseFlag", "D")
            ErrLog = ""
            ErrMessage = ""
            Return True
        End Function

        Public Function UPSeniorManager() As String Implements IUnitPricingService.UPSeniorManager
            Return Setting("UPSeniorManager")
        End Function

    End Class

End Namespace
