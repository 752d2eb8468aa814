' Stand-in for the application server's TransactionService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Transaction

Namespace Services

    Partial Public Class TransactionService
        Implements ITransactionService

        Public Sub AddSBLBillingTrn(ByVal StockCode As String, ByVal CP As String, ByVal ToShortDateString As String, ByVal ToShortDateString2 As String, ByVal BillingAmount As Double, ByVal MasterID As String, ByVal Remarks As String) Implements ITransactionService.AddSBLBillingTrn
            ' A billing entered by hand: a billing event of the lending agent on the SBL position (master) billed, on the
            ' accounting date (the first date, as the screen writes it) for that month, settled on the second; not yet billed.
            Dim accDate As Date = CDate(ToShortDateString)
            Dim monthEnd As Date = New Date(accDate.Year, accDate.Month, 1).AddMonths(1).AddDays(-1)
            Dim fundCode As String = Desc("qFundCode", "BoAAAPositionMstHst", "qMasterID", MasterID)
            Dim eventID As String = NextNo("SBB")
            Insert("BoAAAPositionTrn", "qEventTrxID", eventID, "qMasterID", MasterID, "qProductType", "SBL", "qFundCode", fundCode, "qStockCode", StockCode, "qCPCode", CP, "AccDate", accDate, "PayDate", CDate(ToShortDateString2), "SCNetProceed", BillingAmount, "Remarks", Remarks)
            Insert("v_BoAAAPositionTrnXtra", "qEventTrxID", eventID, "qMasterID", MasterID, "qFundCode", fundCode, "qStockCode", StockCode, "qCPCode", CP, "AccDate", accDate, "MonthEndDate", monthEnd,
                   "SCNetProceed", BillingAmount, "BillingAmt", BillingAmount, "TranExpenses", 0, "CshRollOverFlag", 0, "Remarks", Remarks)
        End Sub

        Public Sub BatchTranProcess(ByVal DTBnd As DataTable, ByRef nCount As Integer) Implements ITransactionService.BatchTranProcess
            nCount = DTBnd.Rows.Count
        End Sub

        Public Function CalRatio(ByVal RadioGroupRatio As Integer, ByVal OldUnit As String, ByVal NewBonusUnit1 As String, ByVal OldUnit2 As String, ByVal TotalUnit1 As String) As Decimal Implements ITransactionService.CalRatio
            ' The units an event gives for each old unit held (the ratio GenerateCorpEvt and the UTF event
            ' apply to a holding), from the unit fields of the ratio type chosen: 0 new bonus units / old
            ' units, 1 (new total units - old units) / old units. Type 2 is the ratio the user types, which
            ' is not sent, and no old units give no ratio: 0.
            Dim oldUnits As Decimal = CDec(Num(If(RadioGroupRatio = 0, OldUnit, OldUnit2)))
            If RadioGroupRatio > 1 OrElse oldUnits = 0 Then Return 0
            Return If(RadioGroupRatio = 0, CDec(Num(NewBonusUnit1)), CDec(Num(TotalUnit1)) - oldUnits) / oldUnits
        End Function

        Public Sub DeleteDeclareCorpEvt(ByVal evtIDString As String) Implements ITransactionService.DeleteDeclareCorpEvt
            Delete("BoEqtEvtDeclareTrn", "qEvtDeclareID", evtIDString)
        End Sub

        Public Sub DeleteUnDeclareCorpEvt(ByVal data As String) Implements ITransactionService.DeleteUnDeclareCorpEvt
            ' The undeclared announcements of the event IDs given ("ID1|ID2|...").
            For Each evtID As String In If(data, "").Split("|"c).Where(Function(id) id.Trim() <> "")
                Delete("BoEqtEvtDecTmp", "qEvtID", evtID.Trim())
            Next
        End Sub

        Public Function EqtDeal(ByVal DeleteFlag As Integer, ByVal qTrnCode As String, ByVal qEventTrxID As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal qCPCode As String, ByVal CustodianCode As String, ByVal UnitFaceValue As Double, ByVal TranPrice As Double, ByVal WSPrice As Double, ByVal WSProfit As Double, ByVal WSSettledValue As Double, ByVal SCGrossProceed As Double, ByVal SCNetProceed As Double, ByVal MarriedDeal As String, ByVal TradeDate As Date, ByVal PayDate As Date, ByVal AccDate As Date, ByVal BrokerageFee As Double, ByVal ClearingFee As Double, ByVal StampDuty As Double, ByVal OtherFee As Double, ByVal VAT As Double, ByVal VATF As Double, ByVal SalesTax As Double, ByVal TransactionLevy As Double, ByVal GSTRevCharge As Double, ByVal CustodianFeeCC As Double, ByVal SettCurrency As String, ByVal ExchgRateSF As Double, ByVal Status As String, ByRef ErrKey As String, ByVal qMasterID As String) As Boolean Implements ITransactionService.EqtDeal
            ' A deal ticked for deletion (1) is removed; one amended (2) replaces the stored deal of its ID; a
            ' new one (0) is numbered. Each is stored as an unsettled, unreversed equity deal, as the
            ' screen's listing asks for them.
            ErrKey = ""
            If DeleteFlag = 1 Then Return Delete("BoAAAPositionTrn", "qEventTrxID", qEventTrxID) > 0
            If DeleteFlag = 2 Then Delete("BoAAAPositionTrn", "qEventTrxID", qEventTrxID)
            Insert("BoAAAPositionTrn", "qEventTrxID", If(qEventTrxID <> "", qEventTrxID, NextNo("TRX")), "qProductType", "EQT", "SettFlag", "0", "ReversalFlag", "0", "qTrnCode", qTrnCode, "qFundCode", qFundCode, "qStockCode", qStockCode, "qCPCode", qCPCode, "CustodianCode", CustodianCode, "UnitFaceValue", UnitFaceValue, "TranPrice", TranPrice, "WSPrice", WSPrice, "WSProfit", WSProfit, "WSSettledValue", WSSettledValue, "SCGrossProceed", SCGrossProceed, "SCNetProceed", SCNetProceed, "MarriedDeal", MarriedDeal, "TradeDate", TradeDate, "PayDate", PayDate, "AccDate", AccDate, "BrokerageFee", BrokerageFee, "ClearingFee", ClearingFee, "StampDuty", StampDuty, "OtherFee", OtherFee, "VAT", VAT, "VATF", VATF, "SalesTax", SalesTax, "TransactionLevy", TransactionLevy, "GSTRevCharge", GSTRevCharge, "CustodianFeeCC", CustodianFeeCC, "SettCurrency", SettCurrency, "ExchgRateSF", ExchgRateSF, "qMasterID", qMasterID)
            Return True
        End Function

        Public Sub ExecuteSBLMaturity(ByVal DtRecallDate As Date, ByVal DtSettleDate As Date, ByVal ParcelID As String, ByVal RecallQty As Double, ByVal RecallReturn As Integer) Implements ITransactionService.ExecuteSBLMaturity
            ' The units recalled (RecallReturn 0) or returned (1) of the parcel mature: a transaction of the parcel's SBL
            ' position, trade code ZM, the units as sent, on the recall date and settled on the settlement date, unsettled;
            ' GetSBLTotalMaturedUnitByMasterID sums them. No fee or interest is booked (that is the interest roll's).
            Dim position As DataRow = Table("BoAAAPositionMstHst").Select().First(Function(r) Matches(r, {"ParcelID", ParcelID, "qProductType", "SBL"}))
            Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("SBM"), "qMasterID", position("qMasterID"), "qProductType", "SBL", "qTrnCode", "ZM", "qFundCode", position("qFundCode"),
                   "qStockCode", position("qStockCode"), "qCPCode", position("qCPCode"),
                   "TradeDate", DtRecallDate, "AccDate", DtRecallDate, "PayDate", DtSettleDate, "UnitFaceValue", RecallQty, "Remarks", If(RecallReturn = 1, "Return", "Recall"), "SettFlag", "0")
        End Sub

        Public Sub GenerateCorpEvt(ByVal arg0 As Boolean, ByVal ExDate As Date, ByVal EvtID As String, ByVal Cycle As Integer, ByRef MsgReturn As String, ByVal Curr As String) Implements ITransactionService.GenerateCorpEvt
            ' Each declared event named (comma separated, its settlement currency in step in Curr) not
            ' generated yet books one entitlement per holding of its stock: the holding as at the day
            ' before the ex-date (holding basis 0) or on it, from the holdings' history. The dividend is
            ' worked as the income adjustment works it: taxable holding x DivRate %, tax exempt holding
            ' x TEDivRate %, tax and other charges the taxable and gross times their rates as entered;
            ' a bonus or rights ratio gives holding x Ratio units. Its split line (the _Ori row Corporate
            ' Event Split reads) holds what it booked: the units entitled and the amounts, in the foreign
            ' currency too at the rate 1 it is booked at, at no cost, with no counterparty or contract note
            ' yet (the split's payees and Edit enter them). The answer is each event's
            ' transaction numbers. All funds are of cycle 0 here, so cycle 0 books them all.
            Dim lines As New List(Of String)
            Dim currencies As String() = If(Curr, "").Split(","c)
            Dim ids As String() = If(EvtID, "").Split(","c)
            For i As Integer = 0 To ids.Length - 1
                Dim decl As DataRow = Table("BoEqtEvtDeclareTrn").Select().FirstOrDefault(Function(r) Same(r("qEvtDeclareID"), ids(i).Trim()))
                If decl Is Nothing Then Continue For
                Dim rate = Function(c As String) CDec(If(decl.Table.Columns.Contains(c), Num(decl(c)), 0))
                Dim field = Function(c As String) If(decl.Table.Columns.Contains(c), decl(c), DBNull.Value)
                Dim stock As String = Text(decl("qStockCode"))
                Dim evtExDate As Date = CDate(ToType(decl("ExecuteDate"), GetType(Date)))
                Dim payDate As Object = If(IsDBNull(field("SettleDate")), evtExDate, field("SettleDate"))
                Dim settleCurr As String = If(i < currencies.Length AndAlso currencies(i).Trim() <> "", currencies(i).Trim(), Text(field("SettleCurr")))
                Dim holdDate As Date = Calendar.HoldingDate(evtExDate, CInt(rate("TBasis")))
                Dim booked As New List(Of String)
                If Cycle = 0 AndAlso Not Table("BoAAAPositionTrn").Select().Any(Function(r) r.Table.Columns.Contains("qEvtDeclareID") AndAlso Same(r("qEvtDeclareID"), Text(decl("qEvtDeclareID")))) Then
                    For Each last As DataRow In HoldingsOn(holdDate, "qStockCode", stock)
                        Dim units As Decimal = CDec(Num(last("UnitFaceValue")))
                        If units <= 0 Then Continue For
                        Dim parts As Decimal() = Dividend(units, rate("DivRate"), rate("TEDivRate"), rate("TaxRate"), rate("OthDivFeeRate"))
                        Dim taxable As Decimal = parts(0), exempt As Decimal = parts(1), tax As Decimal = parts(2), others As Decimal = parts(3)
                        Dim entitled As Decimal = If(rate("Ratio") > 0, Math.Floor(units * rate("Ratio")), units)
                        Dim trxID As String = NextNo("CEV")
                        Dim common As Object() = {"qEventTrxID", trxID, "qFundCode", last("qFundCode"), "qStockCode", stock, "qProductType", "EQT", "qTrnCode", decl("qTrnCode"), "TradeDate", evtExDate, "AccDate", evtExDate,
                                                  "SettCurrency", settleCurr, "SCGrossProceed", taxable + exempt, "SCNetProceed", taxable + exempt - tax - others, "CummFV", units, "UnitFaceValue", entitled, "SettFlag", "0"}
                        Insert("BoAAAPositionTrn", common.Concat({"qEvtDeclareID", decl("qEvtDeclareID"), "qMasterID", last("qMasterID"), "PayDate", payDate, "ExchgRateSF", 1, "TranIncome", taxable + exempt, "TranExpenses", tax + others, "Remarks", field("Remarks")}).ToArray())
                        Insert("v_BoAAAPositionTrn", common.Concat({"StockName", Find("StockName", "aaAAASecuritySdf", "qStockCode", stock), "qTranMethod", "N"}).ToArray())
                        Insert("spGetCorpEvtSplitData", "EventID", trxID, "SplitType", "_Ori", "qFundCode", last("qFundCode"), "qStockCode", stock, "StockName", Find("StockName", "aaAAASecuritySdf", "qStockCode", stock), "qTrnCode", decl("qTrnCode"), "TradeDate", evtExDate, "AccDate", evtExDate, "PayDate", payDate, "ExchgRateSF", 1,
                               "qCPCode", "", "ContractNote", "", "UFV", entitled, "SCGrossProceed", taxable + exempt, "SCNetProceed", taxable + exempt - tax - others,
                               "SCTaxDiv", taxable, "SCTEDiv", exempt, "SCTaxAmt", tax, "SCOthCharges", others, "SCIncPur", 0, "FCTaxDiv", taxable, "FCTEDiv", exempt, "FCTaxAmt", tax, "FCOthCharges", others, "FCIncPur", 0,
                               "CostSC", 0, "CostFC", 0, "Remarks", field("Remarks"))
                        booked.Add(trxID)
                    Next
                End If
                lines.Add(Text(decl("qEvtDeclareID")) & ": " & If(booked.Count > 0, String.Join(", ", booked), "nothing to book"))
            Next
            MsgReturn = String.Join(Environment.NewLine, lines)
        End Sub

        Public Function GetAccountViewListing(ByVal Startdate As Date, ByVal EndDate As Date, ByVal ProdType As String, ByVal ResultSet As Integer) As DataTable Implements ITransactionService.GetAccountViewListing
            ' The screen joins three result sets on tagID: 1 the accounts, 2 their holdings history (the holdings closed
            ' from Startdate to EndDate), 3 their clients.
            Dim result As DataTable = Listing(CStr(Choose(ResultSet, "AccountViewAcc", "AccountViewByFundHst", "AccountViewClient")), "qProductType", KeyOrAll(ProdType))
            If ResultSet = 2 Then
                For Each row As DataRow In result.Rows.Cast(Of DataRow).Where(Function(r) Not InRange(r, "CloseDate", Startdate, EndDate)).ToArray()
                    result.Rows.Remove(row)
                Next
            End If
            Return result
        End Function

        ''' <summary>
        ''' What each holding of the stock (on the day before the ex-date for holding basis 0, else on it, as GenerateCorpEvt
        ''' takes them) gets from the event: the dividend, the gross dividend and tax exempt dividend in cents a unit
        ''' (TaxAProceed, TaxExProceed), tax at the tax rate on the taxable part (the screen's percent box holds the fraction)
        ''' and other charges at their rate on the gross, as GenerateCorpEvt books them; the units, the holding times the ratio at the exercise price, or (SD) the net dividend
        ''' reinvested at the reinvestment price, rounded to the unit chosen (1, 0.1, 0.01 or 100; to the nearest, down or
        ''' up), added to the units and cost held (PrevUFV, PrevCostSC) where the entitlement is in the stock itself.
        ''' </summary>
        Public Function GetAfterCorpEvtList(ByVal StockCode As String, ByVal EntStockCode As String, ByVal OrgCode As String, ByVal ExDate As Date, ByVal d_ExePrice As Double, ByVal Ratio As Decimal, ByVal DivRate As Double, ByVal TEDivRate As Double, ByVal TaxRate As Double, ByVal RoundingDecPoint As Integer, ByVal RoundingOpt As Integer, ByVal HoldBasis As Integer, ByVal LiveMode As Boolean, ByVal OthFeeRate As Double, ByVal d_ReinvestPrice As Double, ByVal ReinvestmentDate As Date, ByVal AccartualDate As Date, ByVal Curr As String, ByVal ByGrossProceed As Integer) As DataTable Implements ITransactionService.GetAfterCorpEvtList
            Dim result As New DataTable("GetAfterCorpEvtList")
            For Each name As String In {"qFundCode", "qStockCode", "CustCurrency"}
                result.Columns.Add(name, GetType(String))
            Next
            For Each name As String In {"TranUFV", "TranCostSC", "Holding", "CostSC", "CostFC", "PrevUFV", "PrevCostSC", "PrevCostFC", "TaxAProceed", "TaxExProceed", "GrossProceed", "OthCharges", "Tax", "NetProceed", "ExRate", "IncomePur", "LocalHandlingFee", "ForeignHandlingFee", "VAT", "VATF"}
                result.Columns.Add(name, GetType(Decimal))
            Next
            result.Columns.Add("FreezeChecker", GetType(Boolean))
            Dim entStock As String = If(String.IsNullOrWhiteSpace(EntStockCode), StockCode, EntStockCode)
            Dim inStock As Boolean = Same(entStock, StockCode)
            Dim unit As Decimal = CDec(Choose(RoundingDecPoint + 1, 1D, 0.1D, 0.01D, 100D))
            Dim exRate As Decimal = If(String.IsNullOrWhiteSpace(Curr), 1D, ExchangeRate(Desc("StockCurrency", "aaAAASecuritySdf", "qStockCode", StockCode), Curr, ExDate))
            For Each held As DataRow In HoldingsOn(Calendar.HoldingDate(ExDate, HoldBasis), "qStockCode", StockCode)
                Dim units As Decimal = CDec(Num(held("UnitFaceValue")))
                If units <= 0 Then Continue For
                Dim costSC As Decimal = CDec(Num(held("CostSC")))
                Dim costFC As Decimal = If(Num(held("ExchgRate")) > 0, Math.Round(costSC / CDec(Num(held("ExchgRate"))), 2), costSC)
                Dim parts As Decimal() = Dividend(units, CDec(DivRate), CDec(TEDivRate), CDec(TaxRate), CDec(OthFeeRate))
                Dim taxable As Decimal = parts(0), exempt As Decimal = parts(1), tax As Decimal = parts(2), others As Decimal = parts(3)
                Dim net As Decimal = taxable + exempt - tax - others
                Dim reinvest As Boolean = OrgCode = "SD" AndAlso d_ReinvestPrice > 0
                Dim added As Decimal = Calendar.Round(If(reinvest, net / CDec(d_ReinvestPrice), Math.Round(units * Ratio, 12)) / unit, 0, CInt(Choose(RoundingOpt + 1, 0, 2, 1))) * unit
                Dim addedCost As Decimal = If(reinvest, net, Math.Round(added * CDec(d_ExePrice), 2))
                result.Rows.Add(held("qFundCode"), entStock, Curr, added, addedCost, If(inStock, units, 0D) + added, If(inStock, costSC, 0D) + addedCost, If(inStock, costFC, 0D) + addedCost, units, costSC, costFC,
                                taxable, exempt, taxable + exempt, others, tax, net, exRate, 0D, 0D, 0D, 0D, 0D, False)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' A holding's dividend, as GenerateCorpEvt books it and GetAfterCorpEvtList shows it: the taxable and tax exempt
        ''' parts (the units times DivRate and TEDivRate, in cents a unit), the tax at the tax rate on the taxable part and
        ''' the other charges at their rate on the gross.
        ''' </summary>
        Private Shared Function Dividend(ByVal units As Decimal, ByVal divRate As Decimal, ByVal teDivRate As Decimal, ByVal taxRate As Decimal, ByVal othRate As Decimal) As Decimal()
            Dim taxable As Decimal = Math.Round(units * divRate / 100, 2)
            Dim exempt As Decimal = Math.Round(units * teDivRate / 100, 2)
            Return {taxable, exempt, Math.Round(taxable * taxRate, 2), Math.Round((taxable + exempt) * othRate, 2)}
        End Function

        Public Sub GetAMLTransactionMonitoring(ByVal vDate As Date, ByVal vTotalNoOfRecord As Integer) Implements ITransactionService.GetAMLTransactionMonitoring
            ' Plain stand-in: the potential AML breaches are found by the real server's monitoring rules,
            ' which are not here; none is generated, and the count the screen shows is 0.
        End Sub

        Public Function GetBoAAAPositionTrn_SBL_Outstanding(ByVal GetBoBizDate As Date, ByVal SecCode As String, ByVal FundCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetBoAAAPositionTrn_SBL_Outstanding
            ' The lending and borrowing parcels outstanding on the business date: the lending (ZO) and borrowing (ZI)
            ' transactions that carry a parcel ID, traded by that date and not matured by it, less those reversed, each
            ' with its units less those recalled or returned by then (its SBL position's ZM, as ExecuteSBLMaturity books
            ' them); a parcel returned in full is no longer out.
            Dim result As DsProGenBo.BoAAAPositionTrnDataTable = ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "qStockCode", KeyOrAll(SecCode), "qFundCode", KeyOrAll(FundCode))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not result.Columns.Contains("ParcelID") OrElse String.IsNullOrEmpty(If(Text(row("ParcelID")), "").Trim()) OrElse Not {"ZO", "ZI"}.Contains(If(Text(row("qTrnCode")), "").Trim().ToUpper()) Then row.Delete() : Continue For
                If result.Columns.Contains("ReversalFlag") AndAlso {"1", "true"}.Contains(If(Text(row("ReversalFlag")), "").Trim().ToLower()) Then row.Delete() : Continue For
                If Not InRange(row, "TradeDate", Date.MinValue, GetBoBizDate) OrElse InRange(row, "MaturityDate", Date.MinValue, GetBoBizDate) Then row.Delete() : Continue For
                Dim masterID As String = Desc("qMasterID", "BoAAAPositionMstHst", "ParcelID", row("ParcelID"), "AND qProductType = 'SBL'")
                Dim matured As Decimal = Table("BoAAAPositionTrn").Select().Where(Function(r) Matches(r, {"qMasterID", masterID, "qProductType", "SBL", "qTrnCode", "ZM"}) AndAlso InRange(r, "TradeDate", Date.MinValue, GetBoBizDate)).Sum(Function(r) CDec(Math.Abs(Num(r("UnitFaceValue")))))
                If matured = 0 Then Continue For
                Dim units As Decimal = CDec(Num(row("UnitFaceValue")))
                If Math.Abs(units) <= matured Then row.Delete() Else row("UnitFaceValue") = units - Math.Sign(units) * matured
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetBoAAAPositionTrnByTradeDateCP_EQTSBL(ByVal DtTradedate As Date, ByVal ObjectValue As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetBoAAAPositionTrnByTradeDateCP_EQTSBL
            ' The deals of that trade day with that counterparty.
            Dim result As DsProGenBo.BoAAAPositionTrnDataTable = ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "qCPCode", ObjectValue)
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not InRange(row, "TradeDate", DtTradedate, DtTradedate) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCLAByParcelID(ByVal ParcelID As String) As String Implements ITransactionService.GetCLAByParcelID
            ' The name of the lending agency the parcel was lent through (the counterparty of its SBL position).
            Return Desc("CPName", "aaAAACounterPartySdf", "qCPCode", Desc("qCPCode", "BoAAAPositionMstHst", "ParcelID", ParcelID, "AND qProductType = 'SBL'"))
        End Function

        Public Function GetClientViewListing(ByVal HistoryDt As Date, ByVal FundCode As String, ByVal arg2 As String, ByVal PrincipalCode As String, ByVal ProductType As String, ByVal Level As Integer) As DsProGenBo.sp_ClientViewListingDataTable Implements ITransactionService.GetClientViewListing
            ' The holding lines (stored rows) of the funds the principal is tagged to, of the fund and product type
            ' asked; level 1 gives one row a fund, its lines summed, and the other level the lines themselves.
            Dim funds As String() = PrincipalFunds(PrincipalCode)
            Dim lines As DsProGenBo.sp_ClientViewListingDataTable = RowsWhere(New DsProGenBo.sp_ClientViewListingDataTable, Function(r) (funds Is Nothing OrElse funds.Contains(Text(r("FundCode")), StringComparer.OrdinalIgnoreCase)) AndAlso Matches(r, {"FundCode", KeyOrAll(FundCode), "ProductType", KeyOrAll(ProductType)}))
            If Level <> 1 Then Return lines
            Dim result As New DsProGenBo.sp_ClientViewListingDataTable
            For Each fund In lines.Rows.Cast(Of DataRow).GroupBy(Function(r) Text(r("FundCode")))
                Dim first As DataRow = fund.First()
                result.Rows.Add(first("AgentCode"), first("AgentName"), fund.Key, first("FundName"), first("PriceCurr"), DBNull.Value, DBNull.Value, DBNull.Value,
                                fund.Sum(Function(r) CDec(ToType(r("TotalCost"), GetType(Decimal)))), fund.Sum(Function(r) CDec(ToType(r("TotalUnit"), GetType(Decimal)))), fund.Sum(Function(r) CDec(ToType(r("TotalValue"), GetType(Decimal)))))
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The funds the principal is tagged to; Nothing (any fund) where no principal is given.</summary>
        Private Function PrincipalFunds(ByVal principal As String) As String()
            If KeyOrAll(principal) Is Nothing Then Return Nothing
            Return Table("aaAAAAmlaTaggingSdf").Select().Where(Function(r) Same(r("Principal"), principal.Trim())).Select(Function(r) Text(r("qFundCode"))).Distinct().ToArray()
        End Function

        Public Function GetClientViewTrans(ByVal FundCode As String, ByVal AgentCode As String, ByVal StockCode As String, ByVal ProductCode As String) As DsProGenBo.sp_ClientViewTransDataTable Implements ITransactionService.GetClientViewTrans
            Return ListRows(New DsProGenBo.sp_ClientViewTransDataTable, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetCurEqtCorpList(ByVal GetCurCorp As Boolean, ByVal ExDate_CurCorpGrid As Date, ByVal Stock As String, ByVal EntStockCode As String) As DsProGenBo.pBoAAAPositionMstHstSelectCurCorpDataTable Implements ITransactionService.GetCurEqtCorpList
            ' The holdings of the stock on the date the screen works out (the last business day before the ex-date, or
            ' the ex-date; 1/1/3000 for now), from the positions' history: units, cost, and cost in the fund's currency
            ' at the position's rate, as GetAfterCorpEvtList shows them held.
            Dim result As New DsProGenBo.pBoAAAPositionMstHstSelectCurCorpDataTable
            For Each held As DataRow In HoldingsOn(ExDate_CurCorpGrid, "qStockCode", Stock)
                If Num(held("UnitFaceValue")) <= 0 Then Continue For
                Dim costSC As Decimal = CDec(Num(held("CostSC")))
                result.Rows.Add(held("qFundCode"), held("qStockCode"), held("UnitFaceValue"), If(Num(held("ExchgRate")) > 0, Math.Round(costSC / CDec(Num(held("ExchgRate"))), 2), costSC), costSC)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetEvtDeclareIDLookUp(ByVal EvtDecID As String, ByVal Top As String) As DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable Implements ITransactionService.GetEvtDeclareIDLookUp
            ' The declarations whose ID starts with the text typed ("%%" all of them), or whose ex-date it is, with their
            ' stock's name: the equity ones (BoEqtEvtDeclareTrn) and the unit trust ones (aaUTFCorporateEvent). Both
            ' declaration screens send this same request, so each is offered both kinds; each screen opens its own.
            Dim exDate As Date
            Dim byDate As Boolean = Date.TryParse(EvtDecID, exDate)
            Dim result As DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable = If(byDate,
                FilteredFrom("BoEqtEvtDeclareTrn", New DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable, "ExecuteDate", exDate.Date),
                FilteredFrom("BoEqtEvtDeclareTrn", New DsProEqtBo.pBoEqtEvtDeclareTrnLookUpDataTable, "qEvtDeclareID", EvtDecID & "%"))
            For Each utf As DataRow In If(byDate, Filtered(New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.aaUTFCorporateEventDataTable, "ExecuteDate", exDate.Date),
                                             Filtered(New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.aaUTFCorporateEventDataTable, "qUTFDeclareID", EvtDecID & "%")).Rows
                result.Rows.Add(utf("ExecuteDate"), DBNull.Value, utf("qUTFDeclareID"), utf("qStockCode"))
            Next
            For Each row As DataRow In result.Rows
                row("StockName") = Desc("StockName", "aaAAASecuritySdf", "qStockCode", row("qStockCode"))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetEvtDeclareTrnByID(ByVal EvtDeclareID As String) As DsProEqtBo.BoEqtEvtDeclareTrnDataTable Implements ITransactionService.GetEvtDeclareTrnByID
            Return ListRows(New DsProEqtBo.BoEqtEvtDeclareTrnDataTable, "qEvtDeclareID", If(EvtDeclareID, ""))
        End Function

        Public Function GetEvtDeclareTrnListNStatus(ByVal ExDate As Date, ByVal Cycle As Integer) As DataTable Implements ITransactionService.GetEvtDeclareTrnListNStatus
            ' The events declared to execute that day, with their stock's name and whether they were
            ' generated already (DECSTATUS T) or not yet (F).
            Dim result As New DataTable("EvtDeclareTrnListNStatus")
            For Each column As String In {"DECLAREID", "ExecuteDate", "qStockCode", "StockName", "qTrnCode", "TrnDesc", "ReinvestmentPrice", "Ramarks", "Ratio", "DivRate", "TEDivRate", "TaxRate", "OthDivFeeRate", "RIGHTSCODE", "ExercisePrice", "TBasis", "DeclareDate", "SELECTDATE", "DECSTATUS", "SettleCurr"}
                result.Columns.Add(column, If(column.EndsWith("Date") OrElse column = "SELECTDATE", GetType(Date), GetType(String)))
            Next
            For Each row As DataRow In Table("BoEqtEvtDeclareTrn").Select().Where(Function(r) InRange(r, "ExecuteDate", ExDate, ExDate))
                Dim target As DataRow = result.NewRow()
                For Each column As DataColumn In result.Columns
                    If row.Table.Columns.Contains(column.ColumnName) Then target(column) = ToType(row(column.ColumnName), column.DataType)
                Next
                target("DECLAREID") = row("qEvtDeclareID")
                target("StockName") = Find("StockName", "aaAAASecuritySdf", "qStockCode", Text(row("qStockCode")))
                If row.Table.Columns.Contains("Remarks") Then target("Ramarks") = row("Remarks")
                If row.Table.Columns.Contains("RightsCode") Then target("RIGHTSCODE") = row("RightsCode")
                target("DECSTATUS") = If(row.Table.Columns.Contains("DecStatus") AndAlso Text(row("DecStatus")) = "T", "T", "F")
                result.Rows.Add(target)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetFoAAATransactionTrn_Error() As DsProGenFo.FoAAATransactionTrnDataTable Implements ITransactionService.GetFoAAATransactionTrn_Error
            Return ListRows(New DsProGenFo.FoAAATransactionTrnDataTable)
        End Function

        Public Function GetFoAAATransactionTrn_ErrorCount() As Double Implements ITransactionService.GetFoAAATransactionTrn_ErrorCount
            ' The imported transactions in error, as GetFoAAATransactionTrn_Error lists them.
            Return GetFoAAATransactionTrn_Error().Rows.Count
        End Function

        Public Function GetFoAAATransactionTrnByUploadFlagEXC() As DsProGenFo.FoAAATransactionTrnDataTable Implements ITransactionService.GetFoAAATransactionTrnByUploadFlagEXC
            Return ListRows(New DsProGenFo.FoAAATransactionTrnDataTable)
        End Function

        Public Function GetLstTrnByProductTypeNPrincipal(ByVal ProductType As String, ByVal PrincipalCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetLstTrnByProductTypeNPrincipal
            ' The transactions of the principal's funds of that product type, the latest first.
            Dim funds As String() = PrincipalFunds(PrincipalCode)
            Dim result As DsProGenBo.BoAAAPositionTrnDataTable = ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "qProductType", KeyOrAll(ProductType))
            Dim latest As List(Of Object()) = result.Select("", "AccDate DESC").Where(Function(r) funds Is Nothing OrElse funds.Contains(Text(r("qFundCode")), StringComparer.OrdinalIgnoreCase)).Select(Function(r) r.ItemArray).ToList()
            result.Rows.Clear()
            For Each values As Object() In latest
                result.Rows.Add(values)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetMstSBLByStock(ByVal SecCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements ITransactionService.GetMstSBLByStock
            ' The stock's SBL parcels still out: its positions of the SBL product that carry a parcel and a master ID, less
            ' those recalled or returned in full. Each keeps the parcel's units; the screen takes off those matured itself.
            Dim result As DsProGenBo.BoAAAPositionMstHstDataTable = ListRows(New DsProGenBo.BoAAAPositionMstHstDataTable, "qStockCode", KeyOrAll(SecCode), "qProductType", "SBL")
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If String.IsNullOrEmpty(If(Text(row("ParcelID")), "").Trim()) OrElse String.IsNullOrEmpty(If(Text(row("qMasterID")), "").Trim()) OrElse SBLUnitsOut(row) = 0 Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetPosTrnForEditingScreen(ByVal TrnCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PFCode As String, ByVal StockCode As String) As DataTable Implements ITransactionService.GetPosTrnForEditingScreen
            Return Listing("BoAAAPositionTrn", "qTrnCode", KeyOrAll(TrnCode), "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetSBLBillingDrillDown(ByVal MonthEndDate As Date, ByVal CPCode As String, ByVal StockCode As String, ByVal Mode As Integer) As dsProLenBo.pSBLBillingDrillDownDataTable Implements ITransactionService.GetSBLBillingDrillDown
            ' The agent's daily lending fees of the stock over the billed month (up to its month end).
            Dim result As dsProLenBo.pSBLBillingDrillDownDataTable = ListRows(New dsProLenBo.pSBLBillingDrillDownDataTable, "qCPCode", KeyOrAll(CPCode), "qStockCode", KeyOrAll(StockCode))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not InRange(row, "InterestDate", New Date(MonthEndDate.Year, MonthEndDate.Month, 1), MonthEndDate) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetSBLBillingTran(ByVal CPCode As String, ByVal AccDate As Date) As dsProLenBo.SBLBillingAmountTrnDataTable Implements ITransactionService.GetSBLBillingTran
            ' The agent's pending billings of the accounting date's month (their month end in it).
            Dim monthStart As New Date(AccDate.Year, AccDate.Month, 1)
            Dim result As dsProLenBo.SBLBillingAmountTrnDataTable = ListRows(New dsProLenBo.SBLBillingAmountTrnDataTable, "qCPCode", KeyOrAll(CPCode))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not InRange(row, "MonthEndDate", monthStart, monthStart.AddMonths(1).AddDays(-1)) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetSBLGeneratedTran(ByVal AccDate As Date, ByVal StockCode As String, ByVal CPCode As String) As dsProLenBo.v_BoAAAPositionTrnXtraDataTable Implements ITransactionService.GetSBLGeneratedTran
            Return ListRows(New dsProLenBo.v_BoAAAPositionTrnXtraDataTable, "qStockCode", KeyOrAll(StockCode), "qCPCode", KeyOrAll(CPCode))
        End Function

        Public Function GetSBLHoldingView(ByVal DtDate As Date, ByVal FundCode As String, ByVal SecCode As String) As dsProLenBo.sp_SBLHoldingViewDataTable Implements ITransactionService.GetSBLHoldingView
            ' The holdings of that day; each one's cost and market value are its units at its average cost and
            ' at the market price, the unrealised gain or loss their difference.
            Dim result As dsProLenBo.sp_SBLHoldingViewDataTable = ListRows(New dsProLenBo.sp_SBLHoldingViewDataTable, "HistoryDate", DtDate.Date, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(SecCode))
            For Each row As DataRow In result.Rows
                If IsDBNull(row("UnitFaceValue")) Then Continue For
                If IsDBNull(row("CostFC")) AndAlso Not IsDBNull(row("AverageCost")) Then row("CostFC") = CDec(row("UnitFaceValue")) * CDec(row("AverageCost"))
                If IsDBNull(row("MarketValueFC")) AndAlso Not IsDBNull(row("PriceCurr")) Then row("MarketValueFC") = CDec(row("UnitFaceValue")) * CDec(row("PriceCurr"))
                If IsDBNull(row("UnrealisedGainsStock")) AndAlso Not IsDBNull(row("CostFC")) AndAlso Not IsDBNull(row("MarketValueFC")) Then row("UnrealisedGainsStock") = CDec(row("MarketValueFC")) - CDec(row("CostFC"))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetSBLTotalMaturedUnitByMasterID(ByVal MasterID As String) As Decimal Implements ITransactionService.GetSBLTotalMaturedUnitByMasterID
            ' The units of the SBL position recalled or returned so far (its maturities, trade code ZM).
            Return Math.Abs(SumOf("BoAAAPositionTrn", "UnitFaceValue", "qMasterID", MasterID, "qProductType", "SBL", "qTrnCode", "ZM"))
        End Function

        Public Function GetTotalSBLUnitByFundByStock(ByVal FundCode As String, ByVal StockCode As String) As Decimal Implements ITransactionService.GetTotalSBLUnitByFundByStock
            ' The fund's SBL positions in the stock now (each on the latest date it is held), their units still out (lent negative).
            Return LatestHoldings("qFundCode", If(FundCode, ""), "qStockCode", If(StockCode, ""), "qProductType", "SBL").Sum(Function(r) SBLUnitsOut(r))
        End Function

        ''' <summary>The units of an SBL position still out: its units less those recalled or returned (its maturities, as
        ''' GetSBLTotalMaturedUnitByMasterID sums them), none once all are.</summary>
        Private Function SBLUnitsOut(ByVal position As DataRow) As Decimal
            Dim units As Decimal = CDec(Num(position("UnitFaceValue")))
            Dim matured As Decimal = If(Text(position("qMasterID")) = "", 0D, GetSBLTotalMaturedUnitByMasterID(Text(position("qMasterID"))))
            Return If(Math.Abs(units) <= matured, 0D, units - Math.Sign(units) * matured)
        End Function

        Public Function GetTradingLostByID(ByVal TrdLossID As String) As DsProRskMo.FoAAATradingLostTrnDataTable Implements ITransactionService.GetTradingLostByID
            Return ListRows(New DsProRskMo.FoAAATradingLostTrnDataTable, "qTradeLossID", KeyOrAll(TrdLossID))
        End Function

        Public Function GetTranByEventID(ByVal qEventTrxID As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetTranByEventID
            ' The transaction in the columns of its typed table only, as the contra trade screen copies it column by column into a new typed row.
            Return Rows(New DsProGenBo.BoAAAPositionTrnDataTable, "qEventTrxID", KeyOrAll(qEventTrxID))
        End Function

        Public Function GetTransactionDataByFund_Stock_CP_TradeDate_TrnCode(ByVal FundCode As String, ByVal StockCode As String, ByVal CpCode As String, ByVal TradeDate As Date, ByVal TrnCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetTransactionDataByFund_Stock_CP_TradeDate_TrnCode
            Return ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode), "qCPCode", KeyOrAll(CpCode), "TradeDate", TradeDate, "qTrnCode", TrnCode)
        End Function

        Public Function GetTransactionDataByPurchaseDate_ContraTrade(ByVal FundCode As String, ByVal StockCode As String, ByVal CpCode As String, ByVal PurchaseDate As Date, ByVal TradeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements ITransactionService.GetTransactionDataByPurchaseDate_ContraTrade
            ' The purchases (SP) of the fund, stock and broker traded from the purchase date up to the sale's trade date,
            ' less those tagged to a sale already (ContraTrade 1).
            Dim result As DsProGenBo.BoAAAPositionTrnDataTable = FilteredBetween(New DsProGenBo.BoAAAPositionTrnDataTable, "TradeDate", PurchaseDate, TradeDate, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode), "qCPCode", KeyOrAll(CpCode), "qTrnCode", "SP")
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not IsDBNull(row("ContraTrade")) AndAlso CInt(row("ContraTrade")) = 1 Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetTransactionView(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal arg5 As Integer, ByVal arg6 As String, ByVal arg7 As String, ByVal arg8 As String, ByVal arg9 As Integer, ByVal Query As String) As DataTable Implements ITransactionService.GetTransactionView
            ' The transaction view: the position transactions meeting the query (dates typed as dates),
            ' with their stock's name and currency, the fund's currency and the settlement ID.
            Dim source As DataTable = PlainRows("BoAAAPositionTrn")
            Dim view As New DataTable("GetTransactionView")
            For Each column As DataColumn In source.Columns
                view.Columns.Add(column.ColumnName, If(column.ColumnName.EndsWith("Date"), GetType(Date), column.DataType))
            Next
            For Each column As String In {"StockName", "StockCurrency", "FundCurrency", "SettleID"}
                If Not view.Columns.Contains(column) Then view.Columns.Add(column, GetType(String))
            Next
            For Each row As DataRow In source.Rows
                Dim target As DataRow = view.NewRow()
                For Each column As DataColumn In source.Columns
                    Try
                        target(column.ColumnName) = ToType(row(column), view.Columns(column.ColumnName).DataType)
                    Catch ex As FormatException
                    End Try
                Next
                target("StockName") = Find("StockName", "aaAAASecuritySdf", "qStockCode", row("qStockCode"))
                target("StockCurrency") = Find("StockCurrency", "aaAAASecuritySdf", "qStockCode", row("qStockCode"))
                target("FundCurrency") = Find("FundCurrency", "aaAAAFundSdf", "qFundCode", row("qFundCode"))
                If source.Columns.Contains("qSettleID") Then target("SettleID") = row("qSettleID")
                view.Rows.Add(target)
            Next
            Dim result As DataTable = view.Clone()
            If If(Query, "").Trim() <> "" Then
                For Each row As DataRow In view.Select(Query)
                    result.ImportRow(row)
                Next
            End If
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUnDeclareCorpEvt() As DsProEqtBo.BoEqtEvtDecTmpDataTable Implements ITransactionService.GetUnDeclareCorpEvt
            Return ListRows(New DsProEqtBo.BoEqtEvtDecTmpDataTable)
        End Function

        Public Function GetUnsettleSBLTrn(ByVal SettleDate As Date) As DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable Implements ITransactionService.GetUnsettleSBLTrn
            ' The SBL trades not settled (Unsettled) that are due by the settlement date (pay date on or before it).
            Return RowsWhere(New DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable, Function(r) Unsettled(r) AndAlso Matches(r, {"qProductType", "SBL"}) AndAlso InRange(r, "PayDate", Date.MinValue, SettleDate))
        End Function

        Public Function GetXenosSchedulerExceptionCount() As Double Implements ITransactionService.GetXenosSchedulerExceptionCount
            ' The import exceptions, as GetXenosSchedulerException lists them.
            Return GetXenosSchedulerException().Rows.Count
        End Function

        Public Function ImportFromProgramInvestorTranUploadFile(ByVal dataTable As DataTable, ByVal StockCodeMarket As String, ByVal StockCodeUT As String, ByVal StockCodePM As String, ByVal StockCodePI As String, ByVal TradeDate As Date, ByVal SettleDatePI As Date, ByVal BuySell As String, ByVal PoolPrice As Double, ByVal PoolUnit As Double, ByVal PoolNP As Double, ByVal PoolSD As Double, ByVal PoolCF As Double, ByVal PoolBF As Double, ByVal PoolST As Double, ByVal PoolGP As Double, ByVal FundCodePool As String, ByVal Broker As String) As Boolean Implements ITransactionService.ImportFromProgramInvestorTranUploadFile
            ' Each client row becomes a transaction of the client's portfolio in the PI stock, under the local codes
            ' the external ones map to; a code that maps to nothing fails the whole upload.
            Dim stockCode As String = LocalCode("FoCTMMapStockPdf", "qExtCode", "qLocalCode", StockCodePI)
            Dim fundCodes As List(Of String) = dataTable.Rows.Cast(Of DataRow).Select(Function(r) LocalCode("FoCTMMapFundPdf", "qExtCode", "qLocalCode", Text(r("Portfolio Code")))).ToList()
            If stockCode = "N/A" OrElse fundCodes.Contains("N/A") Then Return False
            For i As Integer = 0 To dataTable.Rows.Count - 1
                Dim client As DataRow = dataTable.Rows(i)
                Store.Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("PIT"), "qTrnCode", BuySell, "qFundCode", fundCodes(i), "qStockCode", stockCode, "qCPCode", Broker,
                             "UnitFaceValue", client("No Of Share"), "TranPrice", client("Tran Price"), "SCNetProceed", client("Net Investment Amount"),
                             "TradeDate", TradeDate, "SettleDate", SettleDatePI, "Remarks", "PI " & FundCodePool)
            Next
            Return True
        End Function

        Public Function IncomeAdjSplitTran(ByVal TrnID As String, ByVal l_dSCGrossProceed As Double, ByVal l_dSCNetProceed As Double, ByVal l_dSCTaxGrossProceed As Double, ByVal l_dSCTaxExempGrossProceed As Double, ByVal l_dSCOtherCharges As Double, ByVal l_dSCTaxAmount As Double, ByVal l_dSCIncPur As Double, ByVal l_dFCNetProceed As Double, ByVal l_dFCTaxGrossProceed As Double, ByVal l_dFCTaxExempGrossProceed As Double, ByVal l_dFCOtherCharges As Double, ByVal l_dFCTaxAmount As Double, ByVal l_dFCIncPur As Double, ByVal l_dCummFV As Double, ByVal l_dTBuyCapital As Double, ByVal l_dBCummCost As Double, ByVal Remarks As String, ByVal AccDate As Boolean, ByVal l_dtCycleDate As Date, ByVal RevDate As Date) As String Implements ITransactionService.IncomeAdjSplitTran
            Return AdjustIncome(TrnID, True, Remarks, l_dtCycleDate, RevDate, IncomeFigures(l_dSCGrossProceed, l_dSCNetProceed, l_dSCTaxGrossProceed, l_dSCTaxExempGrossProceed, l_dSCOtherCharges, l_dSCTaxAmount, l_dSCIncPur, l_dFCNetProceed, l_dFCTaxGrossProceed, l_dFCTaxExempGrossProceed, l_dFCOtherCharges, l_dFCTaxAmount, l_dFCIncPur, l_dCummFV, l_dBCummCost))
        End Function

        Public Function IncomeAdjUpdateTran(ByVal TrnID As String, ByVal l_dSCGrossProceed As Double, ByVal l_dSCNetProceed As Double, ByVal l_dSCTaxGrossProceed As Double, ByVal l_dSCTaxExempGrossProceed As Double, ByVal l_dSCOtherCharges As Double, ByVal l_dSCTaxAmount As Double, ByVal l_dSCIncPur As Double, ByVal l_dFCNetProceed As Double, ByVal l_dFCTaxGrossProceed As Double, ByVal l_dFCTaxExempGrossProceed As Double, ByVal l_dFCOtherCharges As Double, ByVal l_dFCTaxAmount As Double, ByVal l_dFCIncPur As Double, ByVal l_dCummFV As Double, ByVal l_dTBuyCapital As Double, ByVal l_dBCummCost As Double, ByVal Remarks As String, ByVal AccDate As Boolean, ByVal l_dtCycleDate As Date, ByVal RevDate As Date) As String Implements ITransactionService.IncomeAdjUpdateTran
            Return AdjustIncome(TrnID, False, Remarks, l_dtCycleDate, RevDate, IncomeFigures(l_dSCGrossProceed, l_dSCNetProceed, l_dSCTaxGrossProceed, l_dSCTaxExempGrossProceed, l_dSCOtherCharges, l_dSCTaxAmount, l_dSCIncPur, l_dFCNetProceed, l_dFCTaxGrossProceed, l_dFCTaxExempGrossProceed, l_dFCOtherCharges, l_dFCTaxAmount, l_dFCIncPur, l_dCummFV, l_dBCummCost))
        End Function

        ''' <summary>The income adjustment's figures, by the transaction's columns that the screen reads them back from.</summary>
        Private Shared Function IncomeFigures(ByVal ParamArray figures() As Double) As Dictionary(Of String, Decimal)
            Dim columns As String() = {"SCGrossProceed", "SCNetProceed", "BrokerageFee", "ClearingFee", "StampDuty", "OtherFee", "VAT", "TranProceed", "TranIncome", "TranGains", "TranAmortAccre", "TranExpenses", "TranBuyCapital", "CummFV", "CummCost"}
            Return Enumerable.Range(0, columns.Length).ToDictionary(Function(i) columns(i), Function(i) CDec(figures(i)))
        End Function

        ''' <summary>
        ''' An income transaction adjusted: the transaction (and its row of the transaction view) is reversed on the
        ''' reversal date, and a copy of it under a new number holds the figures sent and the remarks, booked on the
        ''' accounting date given. A split keeps the rest of each figure (the stored figure less the part sent) in a
        ''' second copy. The answer is the new numbers, comma separated ("" when the transaction is not found).
        ''' </summary>
        Private Function AdjustIncome(ByVal TrnID As String, ByVal split As Boolean, ByVal Remarks As String, ByVal accDate As Date, ByVal revDate As Date, ByVal figures As Dictionary(Of String, Decimal)) As String
            If Not Table("BoAAAPositionTrn").Select().Any(Function(r) Same(r("qEventTrxID"), TrnID)) Then Return ""
            Dim ids As String() = If(split, {NextNo("TRX"), NextNo("TRX")}, {NextNo("TRX")})
            For Each tableName As String In {"BoAAAPositionTrn", "v_BoAAAPositionTrn"}
                Dim store As DataTable = Table(tableName)
                SyncLock store
                    For Each column As String In figures.Keys.Concat({"Remarks", "AccDate", "ReversalFlag", "RevDate"})
                        If Not store.Columns.Contains(column) Then store.Columns.Add(column, GetType(String))
                    Next
                    For Each ori As DataRow In store.Select().Where(Function(r) Same(r("qEventTrxID"), TrnID)).ToArray()
                        For part As Integer = 0 To ids.Length - 1
                            Dim copy As DataRow = store.NewRow()
                            copy.ItemArray = ori.ItemArray
                            copy("qEventTrxID") = ids(part)
                            For Each figure As KeyValuePair(Of String, Decimal) In figures
                                Dim stored As Decimal = CDec(Num(ori(figure.Key)))
                                copy(figure.Key) = ToType(If(part = 0, figure.Value, stored - Math.Sign(stored) * Math.Abs(figure.Value)), store.Columns(figure.Key).DataType)
                            Next
                            copy("Remarks") = Remarks
                            copy("AccDate") = ToType(accDate, store.Columns("AccDate").DataType)
                            copy("ReversalFlag") = ToType(0, store.Columns("ReversalFlag").DataType)
                            store.Rows.Add(copy)
                        Next
                        ori("ReversalFlag") = ToType(1, store.Columns("ReversalFlag").DataType)
                        ori("RevDate") = ToType(revDate, store.Columns("RevDate").DataType)
                    Next
                    store.AcceptChanges()
                End SyncLock
            Next
            Return String.Join(",", ids)
        End Function

        Public Function PropDeal(ByVal FundCode As String, ByVal StockCode As String, ByVal ParcelCode As String, ByVal TranType As String, ByVal TradeDate As Date, ByVal arg5 As Boolean, ByVal RentPerSF As Double, ByVal GrossRent As Double, ByVal StartDate As Date, ByVal RentPeriod As Integer, ByVal RentFreePeriod As Integer, ByVal RentDeposit As Double, ByVal RentDepositType As String, ByVal OtherDeposit As Double, ByVal Tenant As String, ByRef ErrMsg As String, ByVal TradeDate2 As Date, ByVal CP As String, ByVal ExchangeRate As String, ByVal Commission As String, ByVal OtherExpenses As String, ByVal StampDuty As String, ByVal SettleDate As Date, ByVal textValue As String, ByVal Remark As String, Optional ByVal Taxes As String = "") As Boolean Implements ITransactionService.PropDeal
            ErrMsg = ""
            ' A rent (PR) puts the rent's terms on the parcel rented, which is then rented out.
            If TranType = "PR" Then Upsert("aaProParcelPdf", 2, "qStockCode", StockCode, "qParcelCode", ParcelCode, "RentPerSF", RentPerSF, "GrossRent", GrossRent, "AgreementStartDate", StartDate, "RentFreePeriod", RentFreePeriod, "RentDeposit", RentDeposit, "RentDepositType", RentDepositType, "OtherDeposit", OtherDeposit, "qCPCode", Tenant, "RentedFlag", 1)
            If TranType <> "PB" AndAlso TranType <> "PS" Then Return True
            ' A purchase (PB) opens the fund's holding of the property (one unit, at its cost with the charges);
            ' a sale (PS) closes the fund's holding of it. Each is booked as a position transaction of the
            ' holding, its amounts as the screen shows them ("1,250,000.00").
            Dim amount As Func(Of String, Decimal) = Function(s)
                                                         Dim value As Decimal = 0
                                                         Decimal.TryParse(If(s, ""), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, value)
                                                         Return value
                                                     End Function
            Dim cost As Decimal = amount(textValue), rate As Decimal = amount(ExchangeRate)
            Dim charges As Decimal = amount(Commission) + amount(StampDuty) + amount(OtherExpenses) + amount(Taxes)
            Dim masterID As String = NextNo("PRO")
            If TranType = "PB" Then
                Insert("BoAAAPositionMstHst", "qMasterID", masterID, "qFundCode", FundCode, "qStockCode", StockCode, "qProductType", "PRO", "UnitFaceValue", 1, "CostSC", cost + charges, "ExchgRate", rate, "PurchaseDate", TradeDate, "qCPCode", CP)
            Else
                Dim held As DataRow = Listing("BoAAAPositionMstHst", "qFundCode", FundCode, "qStockCode", StockCode, "qProductType", "PRO").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Val(Text(r("UnitFaceValue"))) > 0)
                If held Is Nothing Then
                    ErrMsg = "Fund " & FundCode & " holds no property " & StockCode & "."
                    Return False
                End If
                masterID = Text(held("qMasterID"))
                Upsert("BoAAAPositionMstHst", 1, "qMasterID", masterID, "UnitFaceValue", 0)
            End If
            Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("PRT"), "qMasterID", masterID, "qTrnCode", TranType, "qProductType", "PRO", "qFundCode", FundCode, "qStockCode", StockCode, "qCPCode", CP,
                   "TradeDate", TradeDate2, "PayDate", SettleDate, "AccDate", Calendar.BizDate(0, 0), "UnitFaceValue", 1, "TranPrice", cost, "SCGrossProceed", cost, "BrokerageFee", amount(Commission),
                   "StampDuty", amount(StampDuty), "OtherFee", amount(OtherExpenses), "SalesTax", amount(Taxes), "SCNetProceed", If(TranType = "PB", cost + charges, cost - charges), "ExchgRateSF", rate, "Remarks", Remark)
            Return True
        End Function

        Public Sub RollSBLMaturityInterest() Implements ITransactionService.RollSBLMaturityInterest
            ' Plain stand-in: rolling the interest of maturing SBL parcels is the real server's own
            ' end-of-day processing, whose rules are not here.
        End Sub

        Public Sub SaveFoTradingLossTrn(ByVal SaveValue As DsProRskMo.FoAAATradingLostTrnDataTable) Implements ITransactionService.SaveFoTradingLossTrn
            Save(SaveValue)
        End Sub

        Public Sub SaveToTmpCorpEvtTable(ByVal CoprEvt As DataTable, ByVal EvtID As String, ByVal Stock As String, ByVal TranCode As String, ByVal ExDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal RegistrationMoney As String) Implements ITransactionService.SaveToTmpCorpEvtTable
            ' The corporate event's rows as declared (the screen's after-event grid) are kept in the
            ' temporary table, each with the event, stock, transaction code, dates and registration money.
            Delete("TmpCorpEvt", "qEvtID", EvtID)
            If CoprEvt Is Nothing Then Return
            For Each row As DataRow In CoprEvt.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim values As New List(Of Object) From {"qEvtID", EvtID, "qStockCode", Stock, "qTrnCode", TranCode, "ExDate", ExDate, "AccDate", AccDate, "SettleDate", SettleDate, "RegistrationMoney", RegistrationMoney}
                For Each column As DataColumn In CoprEvt.Columns
                    If Not values.Contains(column.ColumnName) Then values.AddRange({column.ColumnName, row(column)})
                Next
                Insert("TmpCorpEvt", values.ToArray())
            Next
        End Sub

        Public Function SBLDeal(ByVal arg0 As String, ByVal FundCode As String, ByVal StockCode As String, ByVal TranType As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal UnitFaceValue As Double, ByVal CP As String, ByVal LendingFeeRate As String, ByVal arg9 As String, ByVal SettleDate As Date) As Boolean Implements ITransactionService.SBLDeal
            ' A new lending (ZO) or borrowing (ZI) parcel: its own number is both the transaction's and the parcel's, booked on the business date, unsettled.
            Dim parcelID As String = NextNo("SBL")
            ' The fee rate comes as the screen shows it, a percentage ("3.50 %" is 0.035) or a plain figure.
            Dim rate As Decimal = 0
            Decimal.TryParse(If(LendingFeeRate, "").Replace("%", "").Trim(), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, rate)
            If If(LendingFeeRate, "").Contains("%") Then rate /= 100
            Insert("BoAAAPositionTrn", "qEventTrxID", parcelID, "ParcelID", parcelID, "qProductType", "SBL", "qTrnCode", TranType, "qFundCode", FundCode, "qStockCode", StockCode, "qCPCode", CP,
                   "TradeDate", TradeDate, "PayDate", SettleDate, "AccDate", Calendar.BizDate(0, 0), "MaturityDate", MaturityDate, "UnitFaceValue", UnitFaceValue, "TranYTM", rate, "SettFlag", "0")
            Return True
        End Function

        Public Function TransferGridViewTable(ByVal Grid As DataTable, ByVal TranCode As String, ByVal Stock As String, ByVal ExDate As Date, ByVal SettleDate As Date, ByVal DeyDivRate As Double, ByVal MemoEditRemarks As String, ByVal U_ID As String, ByVal AccDate As Date, ByVal EntStockCode As String, ByVal EntStockName As String, ByVal EntStockDesc As String, ByVal ExePrice As Double, ByVal MaturityDate As Date, ByVal HoldBasisIndex As Integer, ByVal ReinvestPrice As Double, ByVal ReinvestmentDate As Date, ByVal Curr As String, ByVal EvtID As String, ByVal ByGrossProceed As Integer, ByRef MsgError As String) As Integer Implements ITransactionService.TransferGridViewTable
            MsgError = ""
            Return 0
        End Function

        Public Sub UpdateBoAAAPositionTrn(ByVal DTUpd As DsProGenBo.BoAAAPositionTrnDataTable) Implements ITransactionService.UpdateBoAAAPositionTrn
            Save(DTUpd)
        End Sub

        Public Function UpdateEqtCorpEvt(ByVal dsTrn As DsProEqtBo.BoEqtEvtDeclareTrnDataTable, ByVal NewValue As Boolean) As String Implements ITransactionService.UpdateEqtCorpEvt
            Dim evtID As String = ""
            For Each row As DataRow In dsTrn.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                ' A new event comes marked N (declared) or L (live) and is numbered here.
                If IsDBNull(row("qEvtDeclareID")) OrElse {"", "N", "L"}.Contains(CStr(row("qEvtDeclareID"))) Then row("qEvtDeclareID") = NextNo("EVD")
                ' The screen sends the ratio kind as its radio index and reads it back stored 1-based.
                If Not IsDBNull(row("RatioType")) Then row("RatioType") = CInt(row("RatioType")) + 1
                evtID = CStr(row("qEvtDeclareID"))
            Next
            Save(dsTrn)
            Return evtID
        End Function

        Public Sub UpdateEqtTransaction(ByVal Empty As String, ByVal qTrnCode As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date, ByVal calcExchgRate As Double, ByVal UnitFaceValue As Double, ByVal calcRealisedGnL As Double, ByVal arg8 As String, ByVal arg9 As Integer, ByVal arg10 As Integer, ByVal arg11 As Integer, ByVal arg12 As Integer, ByVal arg13 As Integer, ByVal Empty2 As String, ByVal arg15 As Integer, ByVal AccDate As Date, ByVal Empty3 As String, ByVal calcPriceCurr As Integer, ByVal MemoEditRemarks As String, ByVal Now As Date, ByVal U_ID As String, ByVal arg22 As Boolean, ByVal AccDate2 As Date, ByVal arg24 As Integer, ByVal arg25 As String, ByVal arg26 As String, ByVal arg27 As String, ByVal arg28 As Integer, ByVal Gain As Double, ByVal TaxFreeIncome2 As Double, ByVal Expenses As Double, ByVal arg32 As String, ByVal DateValue As Date, ByVal arg34 As Integer, ByVal arg35 As Integer, ByVal lngHoldBasis As Integer, ByVal arg37 As Boolean, ByVal arg38 As Integer, ByVal arg39 As Integer, ByVal arg40 As Integer, ByVal arg41 As Integer, ByVal arg42 As Integer, ByVal arg43 As Integer, ByVal arg44 As Integer, ByVal arg45 As Integer, ByVal arg46 As Integer, ByVal DateValue2 As Date, ByVal rePortfolioCurrency As String, ByVal arg49 As Integer, ByVal Stock As String, ByVal qMasterID As String, ByVal arg52 As Boolean, ByVal arg53 As String, ByVal arg54 As Integer, ByVal arg55 As String, ByVal BankAccNo As String) Implements ITransactionService.UpdateEqtTransaction
            ' One equity transaction of the fund in the stock: a position transaction of its own number.
            Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("EQT"), "qTrnCode", qTrnCode, "qFundCode", qFundCode, "qStockCode", qStockCode, "TradeDate", ImpairDate, "ExchgRate", calcExchgRate, "UnitFaceValue", UnitFaceValue, "Proceed", calcRealisedGnL,
                   "SettlementDate", AccDate, "Remarks", MemoEditRemarks, "KeyInBy", U_ID, "KeyInDate", Now, "AccDate", AccDate2, "RealisedGain", Gain, "TaxFreeIncome", TaxFreeIncome2, "Expenses", Expenses, "HoldBasis", lngHoldBasis, "qRefStockCode", Stock, "qMasterID", qMasterID)
        End Sub

        Public Sub UpdateFoAAATransactionTrn(ByVal DT As DsProGenFo.FoAAATransactionTrnDataTable) Implements ITransactionService.UpdateFoAAATransactionTrn
            Save(DT)
        End Sub

        Public Sub UpdateFoTradingLossTrn(ByVal FoTradingLoss As DsProRskMo.FoAAATradingLostTrnDataTable) Implements ITransactionService.UpdateFoTradingLossTrn
            Save(FoTradingLoss)
        End Sub

        Public Sub UpdateSBLBillingStatus(ByVal BillingStatus As Integer, ByVal qStockCode As String, ByVal qCPCode As String, ByVal AccDate As Date, ByVal qMasterID As String) Implements ITransactionService.UpdateSBLBillingStatus
            ' The billing status (its flag, 2 when billed) of the lent stock's generated billing.
            For Each row As DataRow In Table("v_BoAAAPositionTrnXtra").Select().Where(Function(r) Same(r("qStockCode"), qStockCode) AndAlso Same(r("qCPCode"), qCPCode) AndAlso Same(r("qMasterID"), qMasterID))
                row("CshRollOverFlag") = BillingStatus
            Next
            Table("v_BoAAAPositionTrnXtra").AcceptChanges()
        End Sub

        Public Sub UpdateServiceView(ByVal ServiceViewDt As DsProGenBo.aaServiceViewDataTable) Implements ITransactionService.UpdateServiceView
            Save(ServiceViewDt)
        End Sub

        Public Sub UpdateSettleCurrByEvtID(ByVal DECLAREID As String, ByVal Currency As String) Implements ITransactionService.UpdateSettleCurrByEvtID
            SetDeclared(DECLAREID, "SettleCurr", Currency)
        End Sub

        Public Sub UpdateStatusByEvtID(ByVal EvtID As String) Implements ITransactionService.UpdateStatusByEvtID
            ' The events named (comma separated) are marked generated.
            For Each declareID As String In EvtID.Split(","c)
                SetDeclared(declareID, "DecStatus", "T")
            Next
        End Sub

        ''' <summary>Sets the column of the declared event's store row (the column is added when the store has none).</summary>
        Private Sub SetDeclared(ByVal declareID As String, ByVal column As String, ByVal value As String)
            Dim store As DataTable = Table("BoEqtEvtDeclareTrn")
            If Not store.Columns.Contains(column) Then store.Columns.Add(column, GetType(String))
            For Each row As DataRow In store.Select().Where(Function(r) Same(r("qEvtDeclareID"), declareID.Trim()))
                row(column) = value
            Next
            store.AcceptChanges()
        End Sub

        Public Function UpdateTransactionBatchID(ByVal DTTrn As DataTable, ByVal BatchID As String, ByRef ErrMsg As String) As Boolean Implements ITransactionService.UpdateTransactionBatchID
            ' The transactions ticked in the Select column take the batch ID (kept in ContractNote);
            ' with no ID given one is assigned.
            Dim sBatchID As String = If(BatchID = "", "BATCH" & DateTime.Now.ToString("yyyyMMddHHmmss"), BatchID)
            For Each row As DataRow In DTTrn.Rows
                If row.RowState = DataRowState.Deleted OrElse Not DTTrn.Columns.Contains("Select") OrElse IsDBNull(row("Select")) OrElse Not CBool(row("Select")) Then Continue For
                If Rows(Table("BoAAAPositionTrn").Clone(), "qEventTrxID", row("qEventTrxID")).Rows.Count = 0 Then Continue For
                Upsert("BoAAAPositionTrn", 1, "qEventTrxID", row("qEventTrxID"), "ContractNote", sBatchID)
            Next
            ErrMsg = ""
            Return True
        End Function

        Public Sub ValidateXenosImportData(ByVal DT As DsProGenFo.FoAAATransactionTrnDataTable, ByVal arg1 As Boolean) Implements ITransactionService.ValidateXenosImportData
            ' Plain stand-in: the transactions imported from Xenos are checked by the real server's own
            ' rules for that outside feed, which are not here.
        End Sub

        Public Function GetXenosSchedulerException() As dsSDFGeneral.aaAAAAuditLogDataTable Implements ITransactionService.GetXenosSchedulerException
            ' The exceptions the scheduled Xenos import logged (audit rows of its module).
            Return ListRows(New dsSDFGeneral.aaAAAAuditLogDataTable, "Module", "XENOS")
        End Function

        Public Function GetFoAAATransactionTrnByUploadFlagEXCBondUpload() As DataTable Implements ITransactionService.GetFoAAATransactionTrnByUploadFlagEXCBondUpload
            Return Listing("FoAAATransactionTrn", "UploadFlag", "EXC")
        End Function

    End Class

End Namespace
