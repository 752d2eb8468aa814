' Stand-in for the application server's ProcessingService: answers from the in-memory store.
Imports FendarenServiceRef.RS_ProcessingService

Namespace Services

    Partial Public Class ProcessingService
        Implements IProcessingService

        Public Sub AdhocPriceUpload(ByVal p0 As Integer, ByVal p1 As String, ByVal p2 As String, ByVal Startdate As Date) Implements IProcessingService.AdhocPriceUpload
            ' Plain stand-in: the prices are uploaded from the outside price files the server reads; nothing is done here.
        End Sub

        Public Sub AdhocUploadIndex(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.AdhocUploadIndex
            ' Plain stand-in: the index values are uploaded from the outside files the server reads; nothing is done here.
        End Sub

        Public Sub AgencyMonthEndExecution(ByVal qScriptID As String, ByVal Sequence As String, ByVal EndOfMonth As Date, ByVal CurEndOfMonth As Date, ByRef msgWarning As String) Implements IProcessingService.AgencyMonthEndExecution
            msgWarning = RunHoldings("AgencyMonthEndExecution", EndOfMonth, Nothing, Nothing)
        End Sub

        Public Sub AgencyMonthEndRecalc(ByVal StartDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByRef Err As String, ByVal AgentAcc As Boolean, ByVal AgentOvr As Boolean, ByVal AgentTrailer As Boolean, ByVal AgentPmt As Boolean, ByVal UTFStockCode As String, ByVal CommAssetClass As String) Implements IProcessingService.AgencyMonthEndRecalc
            Err = ""
        End Sub

        Public Sub AgencyRecalcAgentBaseComm(ByVal StartDate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByRef Err As String) Implements IProcessingService.AgencyRecalcAgentBaseComm
            Err = ""
        End Sub

        Public Sub BidRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal Startdate2 As Date, ByVal FundCode As String, ByVal p5 As String) Implements IProcessingService.BidRevaluation
            ' Plain stand-in: the bid price revaluation follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub BndBackDatedTran(ByVal qFundCode As String, ByVal qStockCode As String, ByVal MasterBuyID As String, ByVal CostSC As Double, ByVal SCNetProceed As Double, ByVal UnitFaceValue As Double, ByVal psUnitFaceVal As Double, ByVal qTrnCode As String, ByVal TradeDate As Date, ByVal ValueDate As Date, ByVal RevDate As Date, ByVal TranYTM As String, ByVal qCPCode As String, ByVal TranPrice As Double, ByVal CrossTrade As String, ByVal qTranMethod As String, ByVal Remarks As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRateSF As Double, ByVal ParcelID As String, ByVal WSPrice As Double, ByVal WSYTM As String, ByVal WSProfit As String, ByVal WSSettledValue As Double, ByVal VAT As String, ByVal p26 As String, ByVal MaturityDate As Date, ByVal qInvType As String) Implements IProcessingService.BndBackDatedTran
            ' The back-dated bond transaction booked as a position transaction of the fund (a trade edited by the
            ' wizard is booked again under a new ID, its old one having been reversed); valuations are rolled apart.
            Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("BND"), "qProductType", "BND", "MasterBuyID", MasterBuyID, "qFundCode", qFundCode, "qStockCode", qStockCode, "qTrnCode", qTrnCode,
                   "TradeDate", TradeDate, "ValueDate", ValueDate, "AccDate", RevDate, "MaturityDate", MaturityDate, "CostSC", CostSC, "SCNetProceed", SCNetProceed, "UnitFaceValue", UnitFaceValue,
                   "TranIncome", psUnitFaceVal, "TranYTM", TranYTM, "qCPCode", qCPCode, "TranPrice", TranPrice, "CrossTrade", CrossTrade, "qTranMethod", qTranMethod, "Remarks", Remarks,
                   "LCD", LCD, "NCD", NCD, "ExchgRateSF", ExchgRateSF, "ParcelID", ParcelID, "WSPrice", WSPrice, "WSYTM", WSYTM, "WSProfit", WSProfit, "WSSettledValue", WSSettledValue,
                   "VAT", VAT, "qInvType", qInvType, "KeyInDate", Date.Now)
        End Sub

        Public Sub BndBackDatedTranwithUpdateStatus(ByVal qFundCode As String, ByVal qStockCode As String, ByVal BndBuyTrnID As String, ByVal Cost As Double, ByVal Proceed As Double, ByVal FaceValue As Double, ByVal AccInt As Double, ByVal qTrnCode As String, ByVal TradeDate As Date, ByVal ValueDate As Date, ByVal AccDate As Date, ByVal Yield As Double, ByVal qCPCode As String, ByVal Price As Double, ByVal CrossTrade As String, ByVal qTranMethod As String, ByVal MmEditRemark As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRateSF As Double, ByVal ParID As String, ByVal WSPrice As Double, ByVal WSYield As Double, ByVal WSProfit As String, ByVal WSSettledValue As Double, ByVal OtherFees As Double, ByVal qInstructionID As String, ByVal MaturityDate As Date, ByVal qInvType As String, ByVal qBndTrnID As String, ByVal p30 As Boolean, ByVal AutoIncomeWithdrawal As String) Implements IProcessingService.BndBackDatedTranwithUpdateStatus
            ' The front office deal (qBndTrnID) booked back-dated on the accounting date given, and marked uploaded (T).
            BndBackDatedTran(qFundCode, qStockCode, BndBuyTrnID, Cost, Proceed, FaceValue, AccInt, qTrnCode, TradeDate, ValueDate, AccDate, Text(Yield), qCPCode, Price, CrossTrade, qTranMethod,
                             MmEditRemark, LCD, NCD, ExchgRateSF, ParID, WSPrice, Text(WSYield), WSProfit, WSSettledValue, "", "", MaturityDate, qInvType)
            ' Its position from the accounting date (a history row of that day): a purchase (..P) holds its units in the
            ' parcel ParID as position BndBuyTrnID, valued at its cost; a sale (..S) leaves the position sold fewer units,
            ' its cost and value in proportion.
            If Not qTrnCode.EndsWith("S") Then
                Upsert("BoAAAPositionMstHst", 2, "qMasterID", BndBuyTrnID, "HistoryDate", AccDate.Date, "ParcelID", ParID, "qFundCode", qFundCode, "qStockCode", qStockCode, "qProductType", "BND",
                       "qInvType", qInvType, "UnitFaceValue", FaceValue, "CostSC", Cost, "MarketValueSC", Cost, "PurchaseDate", TradeDate, "MaturityDate", MaturityDate, "PurchaseYTM", Yield, "PriceCurr", Price,
                       "LCD", LCD, "NCD", NCD, "ExchgRate", ExchgRateSF)
            Else
                Dim held As DataRow = HoldingsOn(AccDate, "qMasterID", BndBuyTrnID).FirstOrDefault()
                If held IsNot Nothing AndAlso Num(held("UnitFaceValue")) > 0 Then
                    Dim left As Double = Num(held("UnitFaceValue")) - FaceValue
                    Dim share As Double = left / Num(held("UnitFaceValue"))
                    Dim position As New List(Of Object) From {"qMasterID", BndBuyTrnID, "HistoryDate", AccDate.Date, "UnitFaceValue", left, "CostSC", Num(held("CostSC")) * share, "MarketValueSC", Num(held("MarketValueSC")) * share}
                    For Each column As DataColumn In held.Table.Columns
                        If Not {"qMasterID", "HistoryDate", "UnitFaceValue", "CostSC", "MarketValueSC"}.Contains(column.ColumnName) Then position.AddRange({column.ColumnName, held(column)})
                    Next
                    Upsert("BoAAAPositionMstHst", 2, position.ToArray())
                End If
            End If
            If Store.Find("qBndTrnID", "FoBndPositionTrn", "qBndTrnID", qBndTrnID) IsNot Nothing Then Upsert("FoBndPositionTrn", 1, "qBndTrnID", qBndTrnID, "Uploaded", "T")
        End Sub

        Public Sub BndSaveBackDatedTransactions(ByVal BndTrading As DataTable, ByVal StockCode As String, ByVal TrnCode As String, ByVal ImpairDate As Date, ByVal ImpairDate2 As Date, ByVal ImpairDate3 As Date, ByVal Yield As String, ByVal CounterParty As String, ByVal v_dblNewPrice As Double, ByVal CrossTrade As Integer, ByVal TranMethod As Integer, ByVal Comment As String, ByVal LCD As String, ByVal NCD As String, ByVal CalcPrice As Integer, ByVal CalcBuyYield As Integer, ByVal InstructionID As String, ByVal MaturityDate As String) Implements IProcessingService.BndSaveBackDatedTransactions
            ' A back-dated impairment (BX) is booked on its date as a current one is (RadarBondService.BondEVT): each row's
            ' holding (BndBuyTrnID) with its units, the price, the proceeds and the gain realised, its parcel, rate and
            ' investment type.
            If TrnCode = "BX" Then
                Dim bonds As New RadarBondService()
                For Each row As DataRow In BndTrading.Rows
                    bonds.BondEVT(Text(row("BndBuyTrnID")), "", Text(row("qFundCode")), StockCode, ImpairDate, TrnCode, "", Num(row("AllocateUnit")), Num(row("AllocateUnit")), v_dblNewPrice, Yield,
                                  Num(row("Proceed")), Num(row("Proceed")), Num(row("AccruedInt")), ImpairDate3, ImpairDate2, ImpairDate2, "", Text(row("ParcID")), 0, "0", 0, BizDate(0, 0), LastUser(), 0, CounterParty, Comment,
                                  LCD, NCD, Text(row("ExchangeRate")), 0, 0, 0, 0, 0, Text(row("qInvType")))
                Next
                Return
            End If
            SaveSent(BndTrading)
        End Sub

        Public Sub BondReDiminution(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ChkAccInt As Boolean) Implements IProcessingService.BondReDiminution
            ' Plain stand-in: the bond diminution roll follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub BondRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal ChkAccInt As Boolean) Implements IProcessingService.BondRevaluation
            Msg = RunHoldings("BondRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub CloseUnitPricing(ByVal SDivValDate As String, ByVal SDivFundCode As String, ByVal p2 As Boolean, ByVal SDivGridRow As String, ByVal DateEditPricingDate As Date, ByVal True2 As Boolean, ByRef SDividendOK As String) Implements IProcessingService.CloseUnitPricing
            For Each fund As String In If(SDivFundCode, "").Split(","c)
                If fund.Trim() <> "" Then Upsert("BoAAAUPricingTrn", 2, "qFundCode", fund.Trim(), "qValDate", DateEditPricingDate.Date, "CloseFlag", "Y")
            Next
            SDividendOK = ""
        End Sub

        Public Sub CreateBAEvent(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CP As String, ByVal TrnCcy As String, ByVal IntRate As Decimal, ByVal TradeVolume As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal PlacementAccDate As Date, ByVal OverWriteMatAccDate As Boolean, ByVal MatureDate As Date, ByVal AutoSettleMaturity As Boolean, ByVal IntRcv As String, ByVal BACode As String, ByVal PaidAmount As Double) Implements IProcessingService.CreateBAEvent
            ' The cash between accounts (BA) placement booked as one cash event (HP), as RecreateCashEvent books a placement:
            ' a new one, or the one of the TrnID given; the BA number is its ParcelID and the amount paid is kept with it.
            Dim sTrnID As String = If(String.IsNullOrEmpty(TrnID), Store.NextNo("CSE"), TrnID)
            RecreateCashEvent("HP", FundCode, StockCode, TradeDate, MaturityDate, CP, TrnCcy, IntRate, TradeVolume, CustodianCode, SourceBankAcc, Remarks, KeyInBy, KeyInDate, sTrnID,
                              OverWriteAccDate, PlacementAccDate, OverWriteMatAccDate, MatureDate, Text(AutoSettleMaturity), Val(IntRcv), "", 0)
            Upsert("BoCshEventTrn", 1, "qEventTrxID", sTrnID, "ParcelID", BACode, "PaidAmount", PaidAmount)
        End Sub

        Public Sub CreateMargin(ByVal TrnType As String, ByVal FundCode As String, ByVal p2 As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CPCode As String, ByVal SettCurrency As String, ByVal p7 As Integer, ByVal TopUp As String, ByVal FacilityId As String, ByVal BankAccNo As String, ByVal Remark As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal BackDate As Boolean, ByVal BackDate2 As Boolean, ByVal p16 As Boolean, ByVal p17 As Integer) Implements IProcessingService.CreateMargin
            ' The margin call (a top-up, or a clawback when negative) booked as a journal of the facility on the trade date.
            Store.Insert("BoAAAManualJournalTrn", "GLKey", Store.NextNo(TrnType), "AccDate", TradeDate, "Amount", Val(TopUp), "Description", Remark, "qFundCode", FundCode,
                         "qCurrencyCode", SettCurrency, "KeyInBy", KeyInBy, "KeyInDate", KeyInDate, "qFacilityId", FacilityId)
        End Sub

        Public Sub CSHReDiminution(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal StockCode As String) Implements IProcessingService.CSHReDiminution
            ' Plain stand-in: the cash diminution roll follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub CSHRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.CSHRevaluation
            Msg = RunHoldings("CSHRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub DCIRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.DCIRevaluation
            Msg = RunHoldings("DCIRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub DevDeal(ByVal DevTable As DataTable, ByRef Msg As String, ByRef FinMsg As String, ByRef FinID As String) Implements IProcessingService.DevDeal
            SaveSent(DevTable)
            Msg = If(DevTable Is Nothing, 0, DevTable.Rows.Count) & " derivative deal row(s) processed."
            FinMsg = ""
            FinID = NextNo("DEV")
        End Sub

        Public Sub DEVRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.DEVRevaluation
            Msg = RunHoldings("DEVRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub EditReverseRollCashEvent(ByVal EntryMode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal CP As String, ByVal TrnCcy As String, ByVal IntRate As Decimal, ByVal TradeVolume As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal PlacementAccDate As Date, ByVal OverWriteMatAccDate As Boolean, ByVal MatureDate As Date, ByVal AutoSettleMaturity As Boolean, ByVal IntRcv As String, ByVal Omnibus As String, ByVal CshValuationMethod As Integer) Implements IProcessingService.EditReverseRollCashEvent
            ' The placement of the TrnID given booked again with the details edited (EntryMode: its transaction code).
            RecreateCashEvent(EntryMode, FundCode, StockCode, TradeDate, MaturityDate, CP, TrnCcy, IntRate, TradeVolume, CustodianCode, SourceBankAcc, Remarks, KeyInBy, KeyInDate, TrnID,
                              OverWriteAccDate, PlacementAccDate, OverWriteMatAccDate, MatureDate, Text(AutoSettleMaturity), Val(IntRcv), Omnibus, CshValuationMethod)
        End Sub

        Public Sub EQTRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.EQTRevaluation
            Msg = RunHoldings("EQTRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Function ExecFunction(ByVal qScriptID As String, ByVal Cycle As Integer, ByRef Msg As String, ByRef Result As String, ByRef EODWarnMsg As String, ByVal Skip As Boolean, ByVal IsSODEOD As Boolean, ByVal AdHocCache As Integer, ByRef EOD_WrnMsg As String, ByVal Skip2 As Boolean) As Boolean Implements IProcessingService.ExecFunction
            Dim script As String = Desc("ScriptDesc", "BoAAASODEODSdf", "qScriptID", qScriptID)
            Msg = RunMessage(If(script = "", qScriptID, script), Calendar.BizDate(Cycle, 0), "aaAAAFundSdf")
            Result = ""
            EODWarnMsg = ""
            EOD_WrnMsg = ""
            Return True
        End Function

        Public Sub FRXBatchUpload(ByVal DTFRX As DataTable, ByVal p1 As Boolean, ByVal False2 As Boolean) Implements IProcessingService.FRXBatchUpload
            SaveSent(DTFRX)
        End Sub

        Public Sub FRXEvent(ByVal DTFRX As DataTable, ByVal TranType As String, ByVal TradeDate As Date, ByVal SpotDate As Date, ByVal CurrPair As String, ByVal bcurr1 As String, ByVal bcurr2 As String, ByVal SettCurr As String, ByVal FI As String, ByVal retailrate As Double, ByVal qAttrib As String, ByVal AutoSettle As Boolean, ByVal IsEdit As String) Implements IProcessingService.FRXEvent
            SaveSent(DTFRX)
        End Sub

        Public Sub FRXEventMIDENO(ByVal DTFRX As DataTable, ByVal TradeDate As Date, ByVal SpotDate As Date, ByVal CurrPair As String, ByVal SettCurr As String, ByVal FI As String, ByVal stCurrSecCode As String, ByVal AutoSettle As Boolean, ByVal IsEdit As String) Implements IProcessingService.FRXEventMIDENO
            SaveSent(DTFRX)
        End Sub

        Public Sub FWDRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.FWDRevaluation
            Msg = RunHoldings("FWDRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Function GenAdHocMJ(ByVal FundGrp As String, ByVal AdHocDate As Date, ByVal PostJournal As Integer, ByVal AdHocAmt As Double, ByVal AdHocCurrency As String, ByVal FeeType As Double) As Boolean Implements IProcessingService.GenAdHocMJ
            ' Plain stand-in: the ad hoc fee journal follows accrual rules only the server holds; nothing is posted here.
            Return True
        End Function

        Public Function GenerateBloombergIntegrationUnits(ByVal Startdate As Date, ByVal Remarks As String) As Boolean Implements IProcessingService.GenerateBloombergIntegrationUnits
            ' Plain stand-in: the units are generated for the outside Bloomberg feed, which is not here; nothing is done.
            Return True
        End Function

        Public Sub GenerateBndCoupon(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal Startdate As Date, ByVal StockCode As String, ByVal FundCode As String) Implements IProcessingService.GenerateBndCoupon
            Msg = RunHoldings("GenerateBndCoupon", Startdate, Nothing, StockCode)
        End Sub

        Public Sub GenerateBndMaturity(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal Startdate As Date, ByVal StockCode As String, ByVal FundCode As String) Implements IProcessingService.GenerateBndMaturity
            Msg = RunHoldings("GenerateBndMaturity", Startdate, Nothing, Nothing)
        End Sub

        Public Sub GenerateCurrencyShadow(ByVal FundCode As String, ByVal Startdate As Date) Implements IProcessingService.GenerateCurrencyShadow
            ' Plain stand-in: the shadow portfolio is generated by the server's own processing; nothing is done here.
        End Sub

        Public Function GenerateDistributionEqualisationtoMJ(ByVal Startdate As Date, ByVal Enddate As Date, ByVal FundGrpCode As String, ByVal Remarks As String, ByRef Err As String) As Boolean Implements IProcessingService.GenerateDistributionEqualisationtoMJ
            Err = ""
            Return True
        End Function

        Public Sub GenerateRadarAudit(ByVal AuditDate As Date, ByVal FlagInitial As Boolean) Implements IProcessingService.GenerateRadarAudit
            ' Plain stand-in: the audit of the day's holdings against the limits is the server's compliance engine's own work; nothing is done here.
        End Sub

        Public Sub GenerateSBLBillingArchiveMst(ByVal p0 As String, ByVal CPCode As String, ByVal AccDate As Date, ByVal SettDate As Date, ByVal AccDate2 As Date, ByVal Remarks As String) Implements IProcessingService.GenerateSBLBillingArchiveMst
            ' Each pending billing of the lending agent (CPCode, "%%" for all) for the accounting date's month (its month
            ' end in it) is generated: a billing event on its SBL position on the accounting date, settled on the settlement
            ' date, listed as billed (2), and no longer pending.
            Dim monthEnd As Date = New Date(AccDate.Year, AccDate.Month, 1).AddMonths(1).AddDays(-1)
            For Each pending As DataRow In PlainRows("SBLBillingAmountTrn", "qCPCode", AllOr(CPCode)).Rows.Cast(Of DataRow).Where(Function(r) InRange(r, "MonthEndDate", New Date(AccDate.Year, AccDate.Month, 1), monthEnd))
                Dim eventID As String = NextNo("SBB")
                Insert("BoAAAPositionTrn", "qEventTrxID", eventID, "qMasterID", pending("qMasterID"), "qProductType", "SBL", "qFundCode", pending("qFundCode"), "qStockCode", pending("qStockCode"),
                       "qCPCode", pending("qCPCode"), "AccDate", AccDate, "PayDate", SettDate, "SCNetProceed", pending("BillingAmt"), "Remarks", Remarks)
                Insert("v_BoAAAPositionTrnXtra", "qEventTrxID", eventID, "qMasterID", pending("qMasterID"), "qFundCode", pending("qFundCode"), "qStockCode", pending("qStockCode"), "qCPCode", pending("qCPCode"),
                       "AccDate", AccDate, "MonthEndDate", monthEnd, "SCNetProceed", pending("BillingAmt"), "BillingAmt", pending("BillingAmt"), "TranExpenses", pending("TranExpenses"),
                       "SettCurrency", pending("SettCurrency"), "CurrExchgRate", pending("CurrExchgRate"), "Remarks", Remarks, "CshRollOverFlag", 2)
                Delete("SBLBillingAmountTrn", "qEventTrxID", pending("qEventTrxID"))
            Next
        End Sub

        Public Sub GenerateSpecialIndex(ByVal DTIndex As DataTable, ByVal GenStartDate As Date, ByVal GenEndDate As Date, ByVal p3 As String) Implements IProcessingService.GenerateSpecialIndex
            SaveSent(DTIndex)
        End Sub

        Public Sub GenFundAcrrualFee(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal PostJou As Boolean, ByRef TransCount As Integer) Implements IProcessingService.GenFundAcrrualFee
            TransCount = CountRows("aaAAAFundGrpAssignSdf", "qFundGrpCode", AllOr(FundGrp)) * Math.Max(1, CInt((EndDate.Date - Startdate.Date).TotalDays) + 1)
        End Sub

        Public Function GenPMEOMFeeAccrual(ByVal FundGrp As String, ByVal EndDate As Date, ByVal PostJournal As Integer, ByVal WDLType As String, ByVal EndDate2 As Date, ByVal WDLAmt As String, ByVal FundCoID As String) As Boolean Implements IProcessingService.GenPMEOMFeeAccrual
            ' Plain stand-in: the month-end management fee accrual follows rules only the server holds; nothing is posted here.
            Return True
        End Function

        Public Sub GenSpecialCshMaturity(ByVal StockCycle As Integer, ByRef Msg As String, ByVal p2 As String, ByVal DTCshHst As DataTable) Implements IProcessingService.GenSpecialCshMaturity
            SaveSent(DTCshHst)
            Msg = RunHoldings("GenSpecialCshMaturity", Today, Nothing, Nothing)
        End Sub

        Public Function GenWrapFeeAccrual(ByVal FundGrp As String, ByVal EndDate As Date, ByVal p2 As Integer, ByVal p3 As String, ByVal EndDate2 As Date, ByVal p5 As Double, ByVal FundCoID As String, ByVal PostDate As Date) As Boolean Implements IProcessingService.GenWrapFeeAccrual
            ' Plain stand-in: the wrap fee accrual follows rules only the server holds; nothing is posted here.
            Return True
        End Function

        Public Sub ImportBndSecFrmBloombergTxt(ByVal FilePath As String, ByVal p1 As String, ByVal p2 As String) Implements IProcessingService.ImportBndSecFrmBloombergTxt
            ' Plain stand-in: the bond securities are imported from the Bloomberg file the server reads; nothing is done here.
        End Sub

        Public Function ImportMarketCapNYield(ByVal DTDivNMarketCap As DataTable, ByRef Err As String) As String Implements IProcessingService.ImportMarketCapNYield
            SaveSent(DTDivNMarketCap)
            Err = ""
            Return RunHoldings("ImportMarketCapNYield", Today, Nothing, Nothing)
        End Function

        Public Function ImportMIDENOCustodianTxtByCycle(ByVal Cycle As Integer, ByRef SuccessMsg As String) As String Implements IProcessingService.ImportMIDENOCustodianTxtByCycle
            ' The answer is the error text (empty when the import went through); the summary goes to SuccessMsg.
            SuccessMsg = RunHoldings("ImportMIDENOCustodianTxtByCycle", Today, Nothing, Nothing)
            Return ""
        End Function

        Public Sub IRSRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.IRSRevaluation
            Msg = RunHoldings("IRSRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub LNKEvent(ByVal DTLNK As DataTable, ByVal ParcelID As String, ByVal TrnCode As String, ByVal StockCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal StartSettleDate As Date, ByVal ExpiryDate As Date, ByVal CP As String, ByVal SettCurrency As String, ByVal CurrencyPair As String, ByVal YTBank As Decimal, ByVal Remarks As String, ByVal p13 As Boolean, ByVal False2 As Boolean, ByVal StrikePrice As Decimal, ByVal SpotPrice As Decimal, ByVal PlaceAccDate As Date, ByVal MatAccDate As Date, ByVal ExpiryRate As Decimal, ByVal ParticipateRate As Decimal, ByVal UnderlyingAsset As String, ByVal ExcelBasis As Integer, ByVal ValCode As String, ByVal DerType As String, ByVal LNPrice As Decimal, ByRef Msg As String, ByVal FXConv As Boolean) Implements IProcessingService.LNKEvent
            ' Each fund line of the linked note / DCI is booked as a deal of its own (a line loaded again from the listing,
            ' its qLnkTrnID, replaces its deal), which the deal listing reads back as the deal entry loads it, and as the
            ' fund's holding of the note in the derivative fund view (RadarDerivativeService.LNKHolding).
            Dim booked As Integer = 0
            For Each row As DataRow In DTLNK.Rows
                If row.RowState = DataRowState.Deleted OrElse Text(row("qFundCode")) = "" Then Continue For
                Dim sEventID As String = If(Text(row("qLnkTrnID")) <> "", Text(row("qLnkTrnID")), NextNo("LNK"))
                Dim face As Double = Num(row("PrincipalAmt")), invested As Double = Num(row("SettleAmount")), rate As Double = If(Num(row("ExchgRateSF")) > 0, Num(row("ExchgRateSF")), 1)
                Upsert("pvBoAAAPositionTrnGetTrnMstExt", 1, "qEventTrxID", sEventID, "MasterBuyID", sEventID, "ParcelID", ParcelID, "qFundCode", row("qFundCode"), "qStockCode", StockCode, "qTrnCode", TrnCode, "qDerType", DerType,
                       "qCPCode", CP, "SettCurrency", SettCurrency, "qCurrencyPair", CurrencyPair, "UnderlyingAsset", UnderlyingAsset, "fPriceMultiple", ParticipateRate, "TradeDate", TradeDate, "AccDate", PlaceAccDate, "PayDate", StartSettleDate, "MaturityDate", MaturityDate, "NCD", ExpiryDate,
                       "SecondPrincipal", face, "CostSC", invested, "UnitFaceValue", row("AltCurUFV"), "TranYTM", row("Yield"), "WSYTM", YTBank, "WSProfit", row("WSProfit"), "ExchgRateSF", rate, "UPFrCharRate", row("HandlingRate"),
                       "UPFrCharAmt", row("HandlingFee"), "CapValue", row("IntReceived"), "fTranRefPrice", StrikePrice, "WSPrice", SpotPrice, "TranPrice", LNPrice, "DayCountBasis", ExcelBasis, "ValCode", ValCode, "Remarks", Remarks, "ReversalFlag", 0)
                RadarDerivativeService.LNKHolding(sEventID)
                booked += 1
            Next
            Msg = booked & " linked note deal(s) booked."
        End Sub

        Public Sub LoanEVT(ByVal EventID As String, ByVal MasterID As String, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal TradeDate2 As Date, ByVal LoanAccCode As String, ByVal FundCode As String, ByVal SCNetProceed As Decimal, ByVal TrnCode As String, ByVal PrincipalAmt As Decimal, ByVal IntRate As Double, ByVal InterestAmt As Decimal, ByVal PenaltyRate As Double, ByVal PenaltyAmt As Decimal, ByVal Expenses As Decimal, ByVal ExRate As Double, ByVal LPD As String, ByVal LDExpiryDate As Date, ByVal p19 As String, ByVal Remarks As String, ByVal ParcelID As String, ByVal p22 As Boolean) Implements IProcessingService.LoanEVT
            ' A loan event is a position transaction of the loan account (ContractNote): a new one gets an
            ' id of its own, one loaded again (EventID) is replaced; premium and expenses are stored negated.
            ' A drawdown opens the loan's position, its own id its master and parcel; the later events name the
            ' position picked from O/S Holding (MasterID, ParcelID), which is then booked again from its events.
            Dim sEventID As String = If(String.IsNullOrEmpty(EventID), NextNo("LON"), EventID)
            Dim sMasterID As String = If(String.IsNullOrEmpty(MasterID), sEventID, MasterID)
            Upsert("BoAAAPositionTrn", 1, "qEventTrxID", sEventID, "qMasterID", sMasterID, "qTrnCode", TrnCode, "ContractNote", LoanAccCode, "qFundCode", FundCode, "TradeDate", TradeDate, "AccDate", AccDate, "PayDate", SettleDate,
                   "UnitFaceValue", PrincipalAmt, "TranPrice", IntRate, "TranIncome", InterestAmt, "TranYTM", PenaltyRate, "TranPreAcq", -PenaltyAmt, "TranExpenses", -Expenses, "SCNetProceed", SCNetProceed, "ExchgRateSF", ExRate, "LCD", LPD, "NCD", LDExpiryDate,
                   "ParcelID", If(String.IsNullOrEmpty(ParcelID), sMasterID, ParcelID), "Remarks", Remarks)
            BookLoanPosition(sMasterID)
        End Sub

        ''' <summary>
        ''' The loan's position (product LON, its account as the stock held) as its events make it, a history row on
        ''' each event's accounting date: the principal outstanding (a drawdown and an interest capitalised add their
        ''' principal, the other events take theirs off), the interest rate of the latest event giving one, the payment
        ''' dates of the latest drawdown or installment, the account's maturity, and the interest, capitalised interest,
        ''' penalty and handling fees paid so far; an event reversed counts for nothing.
        ''' </summary>
        Friend Shared Sub BookLoanPosition(ByVal masterID As String)
            Delete("BoAAAPositionMstHst", "qMasterID", masterID)
            Dim principal, intPaid, intCapitalised, penaltyPaid, feesPaid As Double
            Dim rate, lcd, ncd As Object
            For Each evt As DataRow In PlainRows("BoAAAPositionTrn", "qMasterID", masterID).Select("", "AccDate, qEventTrxID").Where(Function(e) Not Reversed(e))
                Dim code As String = Text(evt("qTrnCode"))
                principal += If(code = "LD" OrElse code = "LK", 1, -1) * Num(evt("UnitFaceValue"))
                If code = "LK" Then
                    intCapitalised += Num(evt("TranIncome"))
                ElseIf code <> "LD" Then
                    intPaid += Num(evt("TranIncome"))
                End If
                penaltyPaid -= Num(evt("TranPreAcq"))
                feesPaid -= Num(evt("TranExpenses"))
                If Num(evt("TranPrice")) <> 0 Then rate = evt("TranPrice")
                If code = "LD" OrElse code = "LP" Then
                    lcd = evt("LCD")
                    ncd = evt("NCD")
                End If
                Upsert("BoAAAPositionMstHst", 2, "qMasterID", masterID, "HistoryDate", CDate(ToType(evt("AccDate"), GetType(Date))).Date, "ParcelID", evt("ParcelID"), "qFundCode", evt("qFundCode"),
                       "qLoanAccCode", evt("ContractNote"), "qStockCode", evt("ContractNote"), "qProductType", "LON", "UnitFaceValue", principal, "PurchaseYTM", rate, "LCD", lcd, "NCD", ncd,
                       "MaturityDate", Find("MaturityDate", "BoLonApplicationMstSdf", "qLoanAccCode", evt("ContractNote")), "IntPaid", intPaid, "IntCapitalise", intCapitalised,
                       "PenaltyIntPaid", penaltyPaid, "ExpensePaid", feesPaid)
            Next
        End Sub

        Public Sub MMBatchUplift(ByVal DTCashMstHst As DataTable, ByVal UpliftDate As Date, ByVal Interest As String, ByVal Remarks As String) Implements IProcessingService.MMBatchUplift
            SaveSent(DTCashMstHst)
        End Sub

        Public Sub NorrotorCashPlacementProcessing(ByVal Upload As DataTable, ByVal Settle As DataTable, ByVal ForeignUpload As DataTable, ByRef Err As String, ByRef NoPL As Integer, ByRef NoMT As Integer, ByRef NoFPL As Integer) Implements IProcessingService.NorrotorCashPlacementProcessing
            Err = ""
            NoPL = If(Upload Is Nothing, 0, Upload.Rows.Count)
            NoMT = If(Settle Is Nothing, 0, Settle.Rows.Count)
            NoFPL = If(ForeignUpload Is Nothing, 0, ForeignUpload.Rows.Count)
        End Sub

        Public Sub ProcessP2PTransaction(ByVal tblToProcess As DataTable, ByRef Msg As String, ByRef WarnInfo As String, ByRef SysWarnInfo As String) Implements IProcessingService.ProcessP2PTransaction
            Msg = If(tblToProcess Is Nothing, 0, tblToProcess.Rows.Count) & " P2P transaction(s) processed."
            ' Every row sent is a transaction processed, whatever its row state (the screen sends copied rows).
            If tblToProcess IsNot Nothing Then
                tblToProcess.AcceptChanges()
                For Each row As DataRow In tblToProcess.Rows
                    row.SetAdded()
                Next
            End If
            SaveSent(tblToProcess)
            WarnInfo = ""
            SysWarnInfo = ""
        End Sub

        Public Sub RecreateCashEvent(ByVal EventCode As String, ByVal FundCode As String, ByVal ShortCode As String, ByVal dtTradeDate As Date, ByVal MaturityDate As Date, ByVal StockSecurityID As String, ByVal CurrencyCode As String, ByVal IntRate As Decimal, ByVal Amount As Double, ByVal CustodianCode As String, ByVal SourceBankAcc As String, ByVal Remarks As String, ByVal KeyInBy As String, ByVal KeyInDate As Date, ByVal TrnID As String, ByVal OverWriteAccDate As Boolean, ByVal AccDatePlace As Date, ByVal OverWriteMatAccDate As Boolean, ByVal AccDateMature As Date, ByVal AutoSettleMaturity As String, ByVal Interest As Double, ByVal Omnibus As String, ByVal CshValuationMethod As Integer) Implements IProcessingService.RecreateCashEvent
            ' The placement (re)created as one cash event row: a new one, or the one of the TrnID given, which keeps its settlement (SettFlag).
            Dim sTrnID As String = If(String.IsNullOrEmpty(TrnID), Store.NextNo("CSE"), TrnID)
            Dim sSettFlag As String = Store.Find("SettFlag", "BoCshEventTrn", "qEventTrxID", sTrnID)
            Store.Delete("BoCshEventTrn", "qEventTrxID", sTrnID)
            Store.Insert("BoCshEventTrn", "qEventTrxID", sTrnID, "qTrnCode", EventCode, "qFundCode", FundCode, "qStockCode", ShortCode, "qCPCode", StockSecurityID, "SettCurrency", CurrencyCode,
                         "TradeDate", dtTradeDate, "MaturityDate", MaturityDate, "TranYTM", IntRate, "UnitFaceValue", Amount, "CustodianCode", CustodianCode, "qBankAccNo", SourceBankAcc,
                         "Remarks", Remarks, "KeyInBy", KeyInBy, "AccDatePlace", AccDatePlace, "AccDateMature", AccDateMature, "AutoSettleMaturity", AutoSettleMaturity, "Interest", Interest,
                         "Omnibus", Omnibus, "CshTrnAccruedValuation", CshValuationMethod, "SettFlag", sSettFlag)
        End Sub

        Public Sub RecreateFWDEvent(ByVal GroupID As String, ByVal MasterID As String, ByVal TransType As String, ByVal FundCode As String, ByVal dtTradeDate As Date, ByVal SpotDate As Date, ByVal MatDate As Date, ByVal AccDate As Date, ByVal FXDate As Date, ByVal KindfFX As Double, ByVal FwdPtBnk As Double, ByVal FIID As String, ByVal FwdPt As Decimal, ByVal FwdPtClient As Decimal, ByVal FwdPointBnk As Decimal, ByVal DealRate As Decimal, ByVal dbpurchasecost As Decimal, ByVal SettleBnkAmt As Double, ByVal WSProfit As Double, ByVal SettleCurr As String, ByVal StockCode As String, ByVal p21 As String, ByVal Remarks As String, ByVal DateTime As Date, ByVal KeyInBy As String, ByVal ParcelID As String, ByVal p26 As Boolean, ByVal AutoSettle As String, ByVal p28 As Boolean, ByVal HedgeTagKey As String, ByVal MasterBuyID As String, ByVal ValCode As String, ByVal OpenRefNo As String, ByVal PurchaseDate As Date, ByVal RefNo As String, ByVal RefRateClose As Decimal, ByVal DeliverFX As Integer) Implements IProcessingService.RecreateFWDEvent
            ' The forward deal (TransType WO opens, WC closes the holding MasterBuyID) held as its own row among the holdings
            ' (MasterID; a new one when none), as the deal listings read it, with its event (GroupID; a new one when none).
            ' Edit reads the hedge tag key back as qEvtDeclareID and the deliverable FX flag as CrossTrade.
            Dim sGroupID As String = If(String.IsNullOrEmpty(GroupID), NextNo("FWG"), GroupID)
            Dim sMasterID As String = If(String.IsNullOrEmpty(MasterID), NextNo("FWD"), MasterID)
            Dim deal As Object() = {"qMasterID", sMasterID, "ParcelID", ParcelID, "qFundCode", FundCode, "qStockCode", StockCode, "qProductType", "FWD", "qTrnCode", TransType, "qCPCode", FIID,
                                    "TradeDate", dtTradeDate, "AccDate", AccDate, "PurchaseDate", PurchaseDate, "MaturityDate", MatDate, "PayDate", SpotDate, "UnitFaceValue", KindfFX, "TranPrice", DealRate,
                                    "fRefPrice", dbpurchasecost, "fTranRefPrice", RefRateClose, "WSPrice", FwdPt, "WSProfit", WSProfit, "WSSettledValue", SettleBnkAmt, "SettCurrency", SettleCurr,
                                    "ContractNote", RefNo, "ValCode", ValCode, "MasterBuyID", If(TransType = "WO" AndAlso String.IsNullOrEmpty(MasterBuyID), sMasterID, MasterBuyID), "vaHedgeTagKey", HedgeTagKey,
                                    "qEvtDeclareID", HedgeTagKey, "CrossTrade", DeliverFX, "Remarks", Remarks, "KeyInBy", KeyInBy, "KeyInDate", DateTime}
            Upsert("BoAAAPositionMstHst", 1, deal.Concat(New Object() {"qEventTrxID", sGroupID}).ToArray())
            Upsert("BoAAAPositionTrn", 1, New Object() {"qEventTrxID", sGroupID}.Concat(deal).ToArray())
        End Sub

        Public Sub ReverseRepoToCshEvent(ByVal TrnCode As String, ByVal Currency As String, ByVal SearchSecurityCode As String, ByVal PlacementDate As Date, ByVal ValueDate As Date, ByVal Maturity As Date, ByVal StockCode As String, ByVal SecurityCode As String, ByVal IntRate As String, ByVal Qty As Double, ByVal CustodianCPCode As String, ByVal SourceBankAcc As String, ByVal PayType As String, ByVal KeyInBy As String, ByVal AccDate As Date, ByVal BackDate As Boolean, ByVal BackDate2 As Boolean, ByVal AutoSettle As String, ByVal AutoSettleInt As Double, ByVal p19 As String, ByVal TotalNominalUnitAmount As Double, ByVal IsRepo As Boolean, ByVal DTCollateral As DataTable, ByVal DTMargin As DataTable, ByVal Threshold As Double) Implements IProcessingService.ReverseRepoToCshEvent
            ' The deal booked as the screen sends it: Currency carries the fund, StockCode the financial institution and
            ' SecurityCode the currency; SearchSecurityCode (TYPE*CCY*CP) is the cash security dealt. One cash event, its
            ' facility (haircut, threshold) named by the event's ParcelID, the bonds frozen as its collateral, and the
            ' margin journals sent (by GL key) moved to the new facility.
            Dim sTrnID As String = Store.NextNo(TrnCode)
            Dim sFacilityID As String = Store.NextNo("FAC")
            Store.Insert("BoAAAPositionTrn", "qEventTrxID", sTrnID, "qTrnCode", TrnCode, "qFundCode", Currency, "qStockCode", SearchSecurityCode, "qCPCode", StockCode, "SettCurrency", SecurityCode,
                         "TradeDate", PlacementDate, "ValueDate", ValueDate, "AccDate", AccDate, "MaturityDate", Maturity, "TranYTM", IntRate, "UnitFaceValue", Qty, "qBankAccNo", SourceBankAcc,
                         "ParcelID", sFacilityID, "fTranRefPrice", Threshold, "Remarks", PayType, "KeyInBy", KeyInBy, "KeyInDate", Date.Now)
            Store.Insert("BoCshFacilityTrn", "qFacilityID", sFacilityID, "qEventTrxID", sTrnID, "qFundCode", Currency, "HairCut", TotalNominalUnitAmount, "Threshold", Threshold,
                         "CustodianCode", CustodianCPCode, "AutoSettle", AutoSettle, "AutoSettleInt", AutoSettleInt, "IsRepo", IsRepo)
            If DTCollateral IsNot Nothing Then
                For Each bond As DataRow In DTCollateral.Rows
                    Store.Insert("BoCshCollateralMstTrn", "qFacilityID", sFacilityID, "qFundCode", Currency, "qMasterID", bond("qMasterID"), "qStockCode", bond("qStockCode"),
                                 "FaceValue", bond("FaceValue"), "LastMarketValue", bond("LastMarketValue"), "TradeDate", PlacementDate)
                Next
            End If
            If DTMargin IsNot Nothing Then
                For Each margin As DataRow In DTMargin.Rows
                    If Store.Find("GLKey", "BoAAAManualJournalTrn", "GLKey", margin("GLKey")) IsNot Nothing Then Upsert("BoAAAManualJournalTrn", 1, "GLKey", margin("GLKey"), "qFacilityId", sFacilityID)
                Next
            End If
        End Sub

        Public Sub ReverseUpliftment(ByVal qMasterID As String) Implements IProcessingService.ReverseUpliftment
            ' The placement's uplift is undone: its holding takes back the maturity, rate and interest it is stored with.
            Dim held As DataTable = PlainRows("BoAAAPositionMstHst", "qMasterID", If(qMasterID, ""))
            If held.Rows.Count = 0 OrElse Store.Find("qMasterID", "v_BoAAAPositionMstHst", "qMasterID", qMasterID) Is Nothing Then Return
            Dim restored As New List(Of Object) From {"qMasterID", qMasterID}
            For Each column As String In {"MaturityDate", "PurchaseYTM", "AccruedInterest"}
                If held.Columns.Contains(column) Then restored.AddRange({column, held.Rows(0)(column)})
            Next
            Upsert("v_BoAAAPositionMstHst", 1, restored.ToArray())
        End Sub

        Public Sub RollBondService(ByVal RevDate As Date, ByRef Msg As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal MasterBuyID As String, ByVal p5 As Boolean) Implements IProcessingService.RollBondService
            Msg = RunHoldings("RollBondService", RevDate, qFundCode, qStockCode)
        End Sub

        Public Sub RollCashFXAvgCost(ByVal Startdate As Date, ByVal FundCode As String, ByRef Msg As String) Implements IProcessingService.RollCashFXAvgCost
            Msg = RunHoldings("RollCashFXAvgCost", Startdate, FundCode, Nothing)
        End Sub

        Public Sub RollCSHNew(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String, ByVal p4 As Boolean) Implements IProcessingService.RollCSHNew
            Msg = RunHoldings("RollCSHNew", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub RollDerivative(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String) Implements IProcessingService.RollDerivative
            Msg = RunHoldings("RollDerivative", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub RollEQT(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByVal p3 As Boolean, ByRef Msg As String) Implements IProcessingService.RollEQT
            Msg = RunHoldings("RollEQT", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub RollEQTExpenses(ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal p3 As String, ByVal ExpFlag As Integer, ByVal GSTExpFlag As Integer) Implements IProcessingService.RollEQTExpenses
            ' Plain stand-in: the end-of-day roll of equity expenses follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub RollExchange(ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String) Implements IProcessingService.RollExchange
            ' Plain stand-in: the end-of-day roll of exchange follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub RollFWD(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String) Implements IProcessingService.RollFWD
            Msg = RunHoldings("RollFWD", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub RollGains(ByVal Startdate As Date, ByVal EndDate As Date, ByVal p2 As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal IsFundGroup As Boolean) Implements IProcessingService.RollGains
            ' Plain stand-in: the end-of-day roll of gains follows rules only the server holds; nothing is done here.
        End Sub

        Public Function RollGLCode(ByVal FundCode As String, ByVal Startdate As Date, ByVal Enddate As Date) As Boolean Implements IProcessingService.RollGLCode
            ' Plain stand-in: the roll of the ledger codes is the server's end-of-day rule; nothing is done here.
            Return True
        End Function

        Public Sub RollIRS(ByVal Startdate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal p4 As String) Implements IProcessingService.RollIRS
            Msg = RunHoldings("RollIRS", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub RollLNK(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String) Implements IProcessingService.RollLNK
            Msg = RunHoldings("RollLNK", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub RollNAV(ByVal p0 As Integer, ByVal Startdate As Date, ByVal FundGroup As String, ByVal p3 As String, ByVal p4 As String, ByVal IsFundGroup As Boolean) Implements IProcessingService.RollNAV
            ' Plain stand-in: the end-of-day roll of the NAV follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub RollSBL(ByVal TradeDate As Date, ByVal qFundCode As String, ByVal qStockCode As String, ByVal p3 As Boolean, ByRef Msg As String) Implements IProcessingService.RollSBL
            Msg = RunHoldings("RollSBL", TradeDate, qFundCode, qStockCode)
        End Sub

        Public Sub RollTrialBalance(ByVal Startdate As Date, ByVal FundGroup As String, ByVal IsFundGroup As Boolean) Implements IProcessingService.RollTrialBalance
            ' Plain stand-in: the end-of-day roll of the trial balance follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub RollUTF(ByVal Startdate As Date, ByVal FundGroup As String, ByVal StockCode As String, ByRef Msg As String, ByVal p4 As Boolean) Implements IProcessingService.RollUTF
            Msg = RunHoldings("RollUTF", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub SaveCashTransfer(ByVal TransferData As DataTable) Implements IProcessingService.SaveCashTransfer
            SaveSent(TransferData)
        End Sub

        ''' <summary>
        ''' Writes each GST payment row sent into BoAAAGSTPaymentTrn under its invoice number (a row
        ''' without one gets the next "GST" number), the names sent mapped to the stored ones; Uploaded
        ''' is the row's status (0 pending, 1 uploaded, -1 cancelled: stamped with its cancel date).
        ''' </summary>
        Public Sub SaveGSTPmt(ByVal DT As DataTable, ByVal bNew As Boolean, ByVal p2 As Integer, ByVal p3 As String) Implements IProcessingService.SaveGSTPmt
            If DT Is Nothing Then Return
            Dim sent As Func(Of DataRow, String, Object) = Function(r, c) If(DT.Columns.Contains(c), r(c), Nothing)
            For Each row As DataRow In DT.Rows
                Dim invNo As String = If(Text(sent(row, "qInvNo")), "").Trim()
                If invNo = "" Then invNo = NextNo("GST")
                Dim uploaded As Object = sent(row, "Uploaded")
                Dim isNew As Boolean = CountRows("BoAAAGSTPaymentTrn", "qInvNo", invNo) = 0
                Upsert("BoAAAGSTPaymentTrn", 1, "qInvNo", invNo, "qFundCode", sent(row, "qFundCode"), "SettCurrency", sent(row, "SettCurr"),
                       "GSTAmt", sent(row, "GSTAmt"), "ServAmt", sent(row, "ServAmt"), "UploadFlag", If(IsDBNull(uploaded) OrElse uploaded Is Nothing, 0, uploaded),
                       "qPaymentType", sent(row, "PmtTypeCode"), "qRecType", sent(row, "PmtRecType"), "TaxCode", sent(row, "TaxCode"),
                       "PayDate", sent(row, "PayDate"), "OriginalInv", sent(row, "OriginalInv"), "Remarks", sent(row, "Remarks"),
                       "qCPCode", sent(row, "qCPCode"), "CPGSTNo", sent(row, "CPGSTNo"))
                If isNew Then Upsert("BoAAAGSTPaymentTrn", 1, "qInvNo", invNo, "EntryDate", Date.Now)
                If Text(uploaded) = "-1" Then Upsert("BoAAAGSTPaymentTrn", 1, "qInvNo", invNo, "CancelDate", Date.Today)
            Next
        End Sub

        Public Sub SaveIRSTrn(ByVal DTIRS As DataTable, ByVal GetIRSDerType As String, ByVal StockCode As String, ByVal TrnCode As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal AccDate As Date, ByVal PayDate As Date, ByVal MaturityDate As Date, ByVal LCD As Date, ByVal NCD As Date, ByVal PurchaseDate As Date, ByVal CPCode As String, ByVal SettCurr As String, ByVal FixedRate As Decimal, ByVal ExcelBasis As Integer, ByVal Frequency As String, ByVal FloatIndex As String, ByVal FloatRate As Decimal, ByVal LCDFloatRate As Decimal, ByVal Remarks As String, ByVal ValCode As String, ByVal CRate As Decimal, ByVal CSwapRate As Decimal, ByVal CLCDRate As Decimal, ByVal CLCDSwapRate As Decimal, ByVal CFloatIndex As String, ByVal CSwapFloatIndex As String, ByVal IntInAdv As Boolean, ByVal TrnID As String) Implements IProcessingService.SaveIRSTrn
            ' An opening (IO) of a swap or FRA: each fund row becomes a holding of its own (its units, the fixed rate, the
            ' first period from LCD to NCD at the float rate given, the day count and frequency), listed among the swap
            ' deals under one deal ID (the one edited when TrnID names it), as the holding list, Fixing, Close, List
            ' Transaction and Reverse read them.
            ' A fixing (II) or close (IC) of swap holdings: each fund row is listed among the swap deals as an event of its
            ' own (the one edited when TrnID names it), with the deal's terms as an opening's (the rate fixed as FloatRate,
            ' the last period's as TranYTM); the holding then stands as its deals leave it (IRSHoldingFromDeals): a fixing
            ' moves it on to the coupon period sent (the screen sends the next period as LCD and NCD) at the float rate
            ' fixed, a close takes the units closed off it. Other deals' rows (a currency swap's) are kept as sent.
            Const holdings As String = "pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStock"
            If TrnCode = "IO" Then
                Dim sent As Func(Of DataRow, String, Object) = Function(r, c) If(DTIRS.Columns.Contains(c), r(c), Nothing)
                Dim dealID As String = If(String.IsNullOrEmpty(TrnID), NextNo("IRST"), TrnID)
                For Each row As DataRow In DTIRS.Rows
                    If row.RowState = DataRowState.Deleted OrElse Text(row("qFundCode")) = "" Then Continue For
                    Dim masterID As String = If(Text(sent(row, "MasterBuyID")), "")
                    If masterID = "" Then masterID = NextNo("IRSM")
                    Upsert(holdings, 1, "qMasterID", masterID, "ParcelID", masterID, "qFundCode", row("qFundCode"), "qStockCode", StockCode, "DerType", GetIRSDerType, "StockCurrency", SettCurr,
                           "UnitFaceValue", row("UnitFaceValue"), "CummFV", row("UnitFaceValue"), "FixedRate", sent(row, "TranPrice"), "WSPrice", FixedRate, "TranPrice", sent(row, "TranPrice"),
                           "PurchaseYTM", FloatRate, "ValueYTM", FloatRate, "FloatIndex", FloatIndex, "DayCountBasis", ExcelBasis, "Frequency", Frequency, "PurchaseDate", PurchaseDate,
                           "LCD", LCD, "NCD", NCD, "MaturityDate", MaturityDate, "ValCode", ValCode, "MarketValue", 0, "Adjustment", 0, "SCNetProceed", 0, "WSProfit", sent(row, "WSProfit"),
                           "ExchgRateSF", sent(row, "ExchgRateSF"))
                    Upsert("pvBoAAAPositionTrnGetTrnMstExt", 2, "qEventTrxID", dealID, "MasterBuyID", masterID, "ParcelID", masterID, "qFundCode", row("qFundCode"), "qStockCode", StockCode, "qTrnCode", TrnCode, "DerType", GetIRSDerType,
                           "qCPCode", CPCode, "TradeDate", DealDate, "ValueDate", ValueDate, "AccDate", AccDate, "PayDate", PayDate, "PurchaseDate", PurchaseDate, "MaturityDate", MaturityDate, "LCD", LCD, "NCD", NCD,
                           "FixedRate", FixedRate, "FloatRate", FloatRate, "TranYTM", LCDFloatRate, "TranPrice", sent(row, "TranPrice"), "UnitFaceValue", row("UnitFaceValue"), "CummFV", row("UnitFaceValue"),
                           "SCNetProceed", 0, "ExchgRateSF", sent(row, "ExchgRateSF"), "SettCurrency", SettCurr, "FloatIndex", FloatIndex, "DayCountBasis", ExcelBasis, "Frequency", Frequency, "ValCode", ValCode,
                           "ReversalFlag", 0, "Remarks", Remarks)
                Next
                Return
            End If
            If TrnCode <> "II" AndAlso TrnCode <> "IC" Then
                SaveSent(DTIRS)
                Return
            End If
            For Each row As DataRow In DTIRS.Rows
                If row.RowState = DataRowState.Deleted OrElse Text(row("qFundCode")) = "" Then Continue For
                Dim masterID As String = Text(row("qMasterID"))
                Upsert("pvBoAAAPositionTrnGetTrnMstExt", 2, "qEventTrxID", If(String.IsNullOrEmpty(TrnID), NextNo("IRST"), TrnID), "MasterBuyID", masterID, "qFundCode", row("qFundCode"), "qStockCode", StockCode, "qTrnCode", TrnCode, "DerType", GetIRSDerType,
                       "qCPCode", CPCode, "TradeDate", DealDate, "ValueDate", ValueDate, "AccDate", AccDate, "PayDate", PayDate, "PurchaseDate", PurchaseDate, "MaturityDate", MaturityDate, "LCD", LCD, "NCD", NCD,
                       "FixedRate", FixedRate, "FloatRate", FloatRate, "TranYTM", LCDFloatRate, "TranPrice", row("TranPrice"), "UnitFaceValue", row("UnitFaceValue"), "CummFV", row("CummFV"), "SCNetProceed", row("SCNetProceed"),
                       "SettCurrency", SettCurr, "FloatIndex", FloatIndex, "DayCountBasis", ExcelBasis, "Frequency", Frequency, "ValCode", ValCode, "ReversalFlag", 0, "Remarks", Remarks)
                IRSHoldingFromDeals(masterID)
            Next
        End Sub

        ''' <summary>
        ''' The swap or FRA holding as its deals not reversed leave it: the units of its opening (IO) and of its closes
        ''' (IC), on the period and float rate of its last opening or fixing (II), its other terms the opening's where it
        ''' had left; none once no opening stands or no units are left.
        ''' </summary>
        Friend Shared Sub IRSHoldingFromDeals(ByVal masterID As String)
            Const holdings As String = "pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStock"
            If String.IsNullOrEmpty(masterID) Then Return
            Dim deals As DataRow() = PlainRows("pvBoAAAPositionTrnGetTrnMstExt", "MasterBuyID", masterID).Select().Where(Function(r) Not Reversed(r)).ToArray()
            Dim coded = Function(codes As String) deals.Where(Function(r) codes.Split(","c).Any(Function(c) Same(r("qTrnCode"), c)))
            Dim opening As DataRow = coded("IO").FirstOrDefault()
            Dim units As Double = If(opening Is Nothing, 0, coded("IO,IC").Sum(Function(r) Num(r("UnitFaceValue"))))
            If units = 0 Then
                Delete(holdings, "qMasterID", masterID)
                Return
            End If
            Dim period As DataRow = coded("IO,II").OrderBy(Function(r) CDate(ToType(r("LCD"), GetType(Date)))).Last()
            If Store.Find("qMasterID", holdings, "qMasterID", masterID) Is Nothing Then
                Insert(holdings, "qMasterID", masterID, "ParcelID", If(Text(opening("ParcelID")), masterID), "qFundCode", opening("qFundCode"), "qStockCode", opening("qStockCode"), "DerType", opening("DerType"), "StockCurrency", opening("SettCurrency"),
                       "CummFV", opening("UnitFaceValue"), "FixedRate", opening("TranPrice"), "WSPrice", opening("FixedRate"), "TranPrice", opening("TranPrice"), "FloatIndex", opening("FloatIndex"), "DayCountBasis", opening("DayCountBasis"),
                       "Frequency", opening("Frequency"), "PurchaseDate", opening("PurchaseDate"), "MaturityDate", opening("MaturityDate"), "ValCode", opening("ValCode"), "MarketValue", 0, "Adjustment", 0, "SCNetProceed", 0,
                       "WSProfit", 0, "ExchgRateSF", opening("ExchgRateSF"))
            End If
            Upsert(holdings, 1, "qMasterID", masterID, "UnitFaceValue", units, "LCD", period("LCD"), "NCD", period("NCD"), "PurchaseYTM", period("FloatRate"), "ValueYTM", period("FloatRate"))
        End Sub

        Public Sub SblRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundCode As String, ByVal StockCode As String) Implements IProcessingService.SblRevaluation
            Msg = RunHoldings("SblRevaluation", Startdate, FundCode, StockCode)
        End Sub

        Public Sub SodGenTranCsh(ByVal p0 As Integer, ByVal p1 As String) Implements IProcessingService.SodGenTranCsh
            ' Plain stand-in: the cash flows are regenerated by the server's start-of-day processing; nothing is done here.
        End Sub

        Public Sub SplitServNGSTFee(ByVal FundCode As String, ByVal Startdate As Date, ByVal PaymentType As String, ByVal PaymentDate As Date, ByVal Payment As Boolean, ByVal UTFlg As Integer, ByRef Count As Integer) Implements IProcessingService.SplitServNGSTFee
            Count = CountRows("BoAAAManualJournalTrn", "qFundCode", AllOr(FundCode), "AccDate", Startdate.Date)
        End Sub

        Public Sub TargetEODCorrection(ByVal Cycle As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String, ByVal p4 As String, ByVal p5 As String) Implements IProcessingService.TargetEODCorrection
            ' Plain stand-in: the end-of-day correction follows rules only the server holds; nothing is done here.
        End Sub

        Public Sub TranProcessing(ByVal ProductType As String, ByVal Cycle As Integer, ByRef Pending As Integer, ByRef Done As Integer, ByRef Failed As Integer, ByRef Msg As String, ByVal UTFlag As String) Implements IProcessingService.TranProcessing
            Dim funds As Integer = CountRows("aaAAAFundSdf", "UTFlag", AllOr(UTFlag))
            Done = Done + Pending
            Pending = 0
            Msg = ProductType & ": " & Done & " transaction(s) processed for " & funds & " fund(s) of cycle " & Cycle & "."
        End Sub

        Public Function TransferRealFX(ByVal FundCode As String, ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements IProcessingService.TransferRealFX
            Msg = RunHoldings("TransferRealFX", Startdate, FundCode, Nothing)
            Err = ""
            Return True
        End Function

        Public Sub UpdateAssetCode(ByVal StockCode As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCode As String, ByVal AssetAccType As String, ByVal KeyInBy As String) Implements IProcessingService.UpdateAssetCode
            ' The stock's transactions of the fund (every fund for "%%") traded in the period take the asset account type given.
            For Each tran As DataRow In PlainRows("BoAAAPositionTrn", "qStockCode", StockCode, "qFundCode", AllOr(FundCode)).Rows
                If InRange(tran, "TradeDate", Startdate, EndDate) Then Upsert("BoAAAPositionTrn", 1, "qEventTrxID", tran("qEventTrxID"), "qAssetAccType", AssetAccType, "KeyInBy", KeyInBy)
            Next
        End Sub

        Public Sub UpdateBetaXls(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.UpdateBetaXls
            ' Plain stand-in: the betas are read from the outside spreadsheet the server reads; nothing is done here.
        End Sub

        Public Sub UpdateBndLCDNCD(ByVal StockCode As String, ByVal LCD As Date, ByVal NCD As Date, ByVal ReversalDate As Date, ByVal ChangeStart As Date, ByVal AllowChanges As String) Implements IProcessingService.UpdateBndLCDNCD
            Upsert("aaBndSecurityPdf", 1, "qStockCode", StockCode, "LCD", LCD, "NCD", NCD)
        End Sub

        Public Sub UpdateInvestmentType(ByVal MasterId As String, ByVal Startdate As Date, ByVal Invtype As String, ByVal LabelCurrentInvtype As String) Implements IProcessingService.UpdateInvestmentType
            ' The holding (MasterId) takes the investment type given.
            If Store.Find("qMasterID", "BoAAAPositionMstHst", "qMasterID", MasterId) IsNot Nothing Then Upsert("BoAAAPositionMstHst", 1, "qMasterID", MasterId, "qInvType", Invtype)
        End Sub

        Public Sub UpdateIssuerSizeXls(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.UpdateIssuerSizeXls
            ' Plain stand-in: the issuer sizes are read from the outside spreadsheet the server reads; nothing is done here.
        End Sub

        Public Sub UpdateRatingBondWeb(ByVal p0 As String, ByVal p1 As String) Implements IProcessingService.UpdateRatingBondWeb
            ' Plain stand-in: the bond ratings are read from the outside rating web feed; nothing is done here.
        End Sub

        Public Sub UpdateSettleBankAcc() Implements IProcessingService.UpdateSettleBankAcc
            ' Plain stand-in: the omnibus settlement bank accounts are set by the server's end-of-day rules; nothing is done here.
        End Sub

        Public Sub UpdateSettlementTrnbyTrnID(ByVal arrDataIn As String(), ByVal Backdated As Boolean, ByVal AccDate As Date, ByVal PayMode As String, ByVal PayRef As String, ByVal Remarks As String, ByRef RecActSettle As Integer, ByRef RecActNotSettle As Integer) Implements IProcessingService.UpdateSettlementTrnbyTrnID
            ' Each record is "trade ID,amount settled,adjustment,bank account[~second account],...". A trade still
            ' unsettled is settled under a new settlement ID, accounted on the date given (on its own later
            ' settlement date when the settlement is not backdated: a future settlement), with the payment mode,
            ' reference and remarks sent, keyed in by the user signed in: it leaves the unsettled view (marked settled,
            ' SettFlag 1, under the settlement, until a reversal unmarks it), and each settlement listing (the reversal
            ' view, the listing by accounting date, the settlement and its detail) takes the columns its table
            ' declares. A record naming no unsettled trade is not settled.
            RecActSettle = 0
            RecActNotSettle = 0
            For Each record As String In If(arrDataIn, New String() {}).Where(Function(r) Not String.IsNullOrEmpty(r))
                Dim fields As String() = record.Split(","c)
                Dim trade As DataRow = PlainRows("pv_BoAAAPositionTrnSelectUnSettleTrn", "qEventTrxID", fields(0)).Rows.Cast(Of DataRow).FirstOrDefault(AddressOf Unsettled)
                If trade Is Nothing Then
                    RecActNotSettle += 1
                    Continue For
                End If
                Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For Each column As DataColumn In trade.Table.Columns
                    values(column.ColumnName) = trade(column)
                Next
                values.Remove("RevDate")
                Dim payDate As Object = ToType(trade("PayDate"), GetType(Date))
                Dim accountedOn As Date = If(Not Backdated AndAlso Not IsDBNull(payDate) AndAlso CDate(payDate) > AccDate.Date, CDate(payDate), AccDate.Date)
                Dim accounts As String() = fields(3).Split("~"c)
                values("qSettleID") = NextNo("SET")
                values("AccDate") = accountedOn
                values("SettleDate") = If(IsDBNull(payDate), accountedOn, payDate)
                values("SettleAmt") = fields(1)
                values("Adjustment") = fields(2)
                values("qBankAccNo") = accounts(0)
                values("SettleBankAcc") = accounts(0)
                values("qBankAccNo2") = If(accounts.Length > 1, accounts(1), Nothing)
                values("qCurrencyCode") = trade("SettCurrency")
                values("qPaymentModeID") = PayMode
                values("PaymentRef") = PayRef
                values("Remarks") = Remarks
                values("TrnRemark") = Remarks
                values("KeyInBy") = LastUser()
                values("KeyInDate") = Date.Now
                For Each listing As DataTable In {New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.v_BoAAASettlementTrnReversalDataTable, New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pBoAAASettTranDataTable,
                                                  New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAASettlementTrnDataTable, New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable}
                    Insert(listing.TableName, listing.Columns.Cast(Of DataColumn).Where(Function(c) values.ContainsKey(c.ColumnName)).SelectMany(Function(c) New Object() {c.ColumnName, values(c.ColumnName)}).ToArray())
                Next
                If Store.Find("qEventTrxID", "BoAAAPositionTrn", "qEventTrxID", fields(0)) IsNot Nothing Then Upsert("BoAAAPositionTrn", 1, "qEventTrxID", fields(0), "qSettleID", values("qSettleID"), "SettFlag", "1")
                If Store.Find("qEventTrxID", "pBoAAAPositionTranSettMasterDetailSelect", "qEventTrxID", fields(0)) IsNot Nothing Then Upsert("pBoAAAPositionTranSettMasterDetailSelect", 1, "qEventTrxID", fields(0), "SettleID", values("qSettleID"))
                Upsert("pv_BoAAAPositionTrnSelectUnSettleTrn", 1, "qEventTrxID", fields(0), "qSettleID", values("qSettleID"), "SettFlag", "1")
                RecActSettle += 1
            Next
        End Sub

        Public Sub UpdateSODEOD(ByVal Process As String, ByVal Cycle As Integer) Implements IProcessingService.UpdateSODEOD
            If String.Equals(Process, "EOD", StringComparison.OrdinalIgnoreCase) Then Upsert("_aaAAACycleSdf", 1, "qCycle", Cycle, "BoBizDate", Calendar.BizDate(Cycle, 1), "EODLock", 0)
        End Sub

        Public Sub UpliftMM(ByVal CashMtyStockCode As String, ByVal Year As Double, ByVal p2 As Boolean, ByVal Swap_Form As String, ByVal FromFund As String, ByVal ToFund As String, ByVal Trandate As Date, ByVal Trandate2 As Date, ByVal Trandate3 As Date, ByVal Trandate4 As Date, ByVal Trandate5 As Date, ByVal CashMMUplift_CostCenterStockCash As String, ByVal CashMtyCCY As String, ByVal SpotRate As Double, ByVal CostFC As Double, ByVal TotalAccruedInterestAES As Double, ByVal CostSC As Double, ByVal CostFC2 As Double, ByVal CostFC3 As Double, ByVal CashMMUplift_StockCode As String, ByVal CashMMUplift_Counterparty As String, ByVal CostSC2 As Double, ByVal Remark As String, ByVal AccruedInterest As Double, ByVal ParcelID As String, ByVal KeyInDate As String, ByVal KeyInBy As String) Implements IProcessingService.UpliftMM
            ' The placement ends early (is uplifted) on the date given, at the rate and with the interest received entered.
            Upsert("v_BoAAAPositionMstHst", 1, "qMasterID", CashMtyStockCode, "MaturityDate", Trandate.Date, "PurchaseYTM", Year, "AccruedInterest", AccruedInterest)
        End Sub

        Public Sub UploadAllTypeCashBatchUpload(ByVal DTTrans As DataTable, ByVal CasePlacement As Integer, ByVal p2 As Boolean) Implements IProcessingService.UploadAllTypeCashBatchUpload
            SaveSent(DTTrans)
        End Sub

        Public Sub UploadAMLTOMS(ByVal dt As DataTable, ByVal p1 As Boolean) Implements IProcessingService.UploadAMLTOMS
            SaveSent(dt)
        End Sub

        Public Sub UploadCcySCBVCAMTranProc(ByVal Startdate As Date, ByVal p1 As String, ByVal p2 As String) Implements IProcessingService.UploadCcySCBVCAMTranProc
            ' Plain stand-in: the currency rates are uploaded from the custodian's outside files; nothing is done here.
        End Sub

        Public Sub UploadPriceDP(ByVal p0 As Integer, ByVal Startdate As Date, ByVal p2 As String, ByVal p3 As String) Implements IProcessingService.UploadPriceDP
            ' Plain stand-in: the prices are uploaded from the outside price provider's files; nothing is done here.
        End Sub

        Public Sub UploadPriceSCBVCAMTranProc(ByVal Startdate As Date, ByVal p1 As String, ByVal p2 As String) Implements IProcessingService.UploadPriceSCBVCAMTranProc
            ' Plain stand-in: the prices are uploaded from the custodian's outside files; nothing is done here.
        End Sub

        Public Sub UTFRevaluation(ByVal StockCycle As Integer, ByVal p1 As Integer, ByVal Startdate As Date, ByVal EndDate As Date, ByRef Msg As String, ByVal FundGroup As String, ByVal StockCode As String) Implements IProcessingService.UTFRevaluation
            Msg = RunHoldings("UTFRevaluation", Startdate, FundGroup, StockCode)
        End Sub

        Public Sub UTFTranProcessing(ByVal Cycle As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByRef StrMessage As String, ByVal p5 As String, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal strcmbUTFProcessGrp As String, ByVal ValueDate As Date, ByVal strcmbFundCoID As String, ByVal CurRowFilter As String) Implements IProcessingService.UTFTranProcessing
            ' The pending orders of the value date with the transaction codes and keys given are booked.
            Dim booked As Integer = 0
            For Each order As DataRow In PlainRows("FoUTFPositionTrn", "ValueDate", ValueDate, "qFundCode", FundCode, "qStockCode", StockCode).Rows
                If Text(order("Uploaded")) = "T" OrElse Not TrnCode.Split("|"c).Contains(If(Text(order("qTrnCode")), "").Trim()) Then Continue For
                booked += 1
                Upsert("FoUTFPositionTrn", 1, "qUTFTrnID", order("qUTFTrnID"), "Uploaded", "T")
            Next
            StrMessage = RunHoldings("UTFTranProcessing", ValueDate, FundCode, StockCode) & " " & booked & " UTF order(s) booked."
        End Sub

    End Class

End Namespace
