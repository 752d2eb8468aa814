' Stand-in for the application server's RadarBondService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarBond

Namespace Services

    Partial Public Class RadarBondService
        Implements IRadarBondService

        Public Function AddFoBndTransaction(ByVal DTView As DataTable, ByVal BndStock As String, ByVal TranMethod As Integer, ByVal TranType As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal StockCurrency As String, ByVal Coupon As Decimal, ByVal CalcBuyYield As Double, ByVal CounterParty As String, ByVal CalcPrice As Double, ByVal PriceMax As Decimal, ByVal LCD As Date, ByVal NCD As Date, ByVal FrontBack As Boolean, ByVal MaturityDate As Date, ByVal arg17 As String, ByVal arg18 As String, ByVal DealDate2 As Date, ByVal CalcPrice2 As Double, ByVal CrossTrade As Integer, ByVal PriceType As String, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal arg25 As Boolean, ByVal arg26 As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.AddFoBndTransaction
            ' One order row per fund allocated, keyed by the row's instruction number; the rows saved are returned,
            ' with what the back office books a deal by (ProcessingService.BndBackDatedTranwithUpdateStatus): the
            ' position bought (a purchase is its own, BndBuyTrnID, in the parcel ParID of the save) or the parcel
            ' sold (the BndBuyTrnID and ParcID of the holding row sent), its amounts, fees, rate and dates. Proceed is the
            ' cash of the trade: a purchase's (code ending in P) paid out, stored negative, a sale's positive.
            ' Uploaded is the row's limit check (F within its limits, AB/BB breached); a breached row carries the
            ' breach it raises (qOrderBreachID, BondBreach), one within its limits N/A, as an equity order does.
            Dim result As New dsProBndFo.FoBndPositionTrnDataTable
            ' The rows of one save are one order (parcel): the trade screens pick it by its ParID.
            Dim parID As String = NextNo("PAR")
            Dim value As Func(Of DataRow, String, Object) = Function(r, c) If(DTView.Columns.Contains(c), r(c), DBNull.Value)
            For Each row As DataRow In DTView.Rows
                If row.RowState = DataRowState.Deleted OrElse Not DTView.Columns.Contains("qFundCode") OrElse Text(row("qFundCode")) = "" Then Continue For
                Dim trnID As String = If(DTView.Columns.Contains("InstructionID") AndAlso Text(row("InstructionID")) <> "", Text(row("InstructionID")), "BNDTRN" & Table("FoBndPositionTrn").Rows.Count + 1)
                Dim units As Double = If(DTView.Columns.Contains("AllocateUnit"), Num(row("AllocateUnit")), 0)
                Dim cost As Double = If(DTView.Columns.Contains("MarketValue"), Num(row("MarketValue")), units * CalcPrice / 100)
                Dim accrued As Double = If(DTView.Columns.Contains("AccruedInt"), Num(row("AccruedInt")), 0)
                Dim sold As Boolean = Text(value(row, "BndBuyTrnID")) <> ""
                Dim upFlag As String = If(Text(value(row, "UpFlag")), "")
                Dim rate As Double = If(Num(value(row, "ExchangeRate")) > 0, Num(value(row, "ExchangeRate")), 1)
                Dim proceed As Double = If(DTView.Columns.Contains("Proceed"), Num(row("Proceed")), cost)
                Dim breachID As String = If(upFlag = "AB" OrElse upFlag = "BB", BondBreach(Text(row("qFundCode")), BndStock, DealDate, CalcPrice, rate, units, proceed, trnID), "N/A")
                Insert("FoBndPositionTrn", "qBndTrnID", trnID, "qFundCode", Text(row("qFundCode")), "qStockCode", BndStock, "qTrnCode", TranType, "TradeDate", DealDate, "PaymentDate", ValueDate,
                       "FaceValue", units, "OrderQty", units, "Price", CalcPrice, "OrderPrice", CalcPrice, "Proceed", If(TranType.EndsWith("P"), -proceed, proceed),
                       "Coupon", Coupon, "Yield", CalcBuyYield, "MaturityDate", MaturityDate, "StockCurrency", StockCurrency, "qCPCode", CounterParty, "KeyInBy", DealerName,
                       "Uploaded", upFlag, "qOrderBreachID", breachID, "ValueDate", ValueDate, "CrossTrade", CrossTrade, "OrderPriceType", PriceType, "OrderPriceMax", PriceMax, "Remarks", MmEditRemark, "CPDealerName", DealerName,
                       "qBndOrderID", trnID, "ParID", If(sold, Text(value(row, "ParcID")), parID), "OrderUnitFaceValue", units, "Cost", cost, "BookValue", cost, "AccInt", accrued, "AccruedInt", accrued,
                       "OrderPriceMin", CalcPrice, "OrderYield", CalcBuyYield, "OrderWSPrice", CalcPrice2, "OrderWSYield", 0, "LCD", LCD, "NCD", NCD,
                       "BndBuyTrnID", If(sold, Text(value(row, "BndBuyTrnID")), trnID), "qTranMethod", TranMethod, "ExchgRateSF", rate,
                       "WSPrice", CalcPrice2, "WSYield", CalcBuyYield, "WSProfit", Num(value(row, "WSProfit")), "WSSettledValue", Num(value(row, "WSSettledValue")), "OtherFees", Num(value(row, "OtherFees")),
                       "qInstructionID", If(Text(value(row, "InstructionID")), ""), "qInvType", If(Text(value(row, "qInvType")), ""), "AutoIncomeWithdrawal", If(Text(value(row, "AutoIncomeWithdrawal")), ""))
                result.Merge(Filtered(New dsProBndFo.FoBndPositionTrnDataTable, "qBndTrnID", trnID))
            Next
            Return result
        End Function

        ''' <summary>
        ''' The breach a bond trade over its limit raises, as an equity order over its limit gets one on its save: a
        ''' new breach ID (BRTn) whose approval row waits (P) for Breach Approval under BND (an allocation breach,
        ''' ALO) with the trade's fund, stock, date, price, rate and face value, and a detail row for each limit of
        ''' the fund that its proceeds exceed together with what the fund's other booked trades in the bond hold
        ''' (BondHeld, the trade itself, trnID, left out: an amendment replaces it), as LimitStore.BreachDetails lists
        ''' the equity limit breaches.
        ''' </summary>
        Private Function BondBreach(ByVal fundCode As String, ByVal stockCode As String, ByVal tradeDate As Date, ByVal price As Double, ByVal rate As Double, ByVal units As Double, ByVal proceed As Double, ByVal trnID As String) As String
            Dim breachID As String = NextNo("BRT")
            Dim keyedBy As String = LastUser()
            Insert("_FoAAABreachAprTrn", "qBreachID", breachID, "TradeDate", tradeDate.Date, "qFundCode", fundCode, "qStockCode", stockCode, "qProductType", "BND", "BreachType", "ALO", "Price", price,
                   "ExchangeRate", rate, "FaceValue", units, "ApprovalFlag", "P", "Remarks", "N/A", "ApprovedTime", New Date(3000, 1, 1), "ApprovedBy", "N/A", "KeyInBy", keyedBy, "KeyInDate", Now)
            For Each breach As DataRow In BreachDetails(Nothing, fundCode, stockCode, BondHeld(fundCode, stockCode, trnID) + Math.Abs(proceed)).Rows
                Dim attribute As DataRow = StoreRows("_Limit_StockAttribute", "qStockCode", stockCode, "LimitType", Text(breach("LimitType"))).Rows.Cast(Of DataRow)().FirstOrDefault()
                Insert("_FoAAABreachDetailTrn", "qBreachID", breachID, "qFundCode", fundCode, "qStockCode", stockCode, "LimitType", breach("LimitType"), "Attribute", If(attribute Is Nothing, "", Text(attribute("Attribute"))),
                       "RuleMax", breach("RuleMax"), "OrderUsed", Num(breach("OrderUsed")) + Num(breach("OrderAmount")), "KeyInBy", keyedBy, "KeyInDate", Now)
            Next
            Return breachID
        End Function

        Public Function AddFoBndTransactionWS(ByVal ToTable As DataTable, ByVal BndStock As String, ByVal TranMethod As String, ByVal stOrderBreachID As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal SettCurr As String, ByVal CalcCoupon As Decimal, ByVal CalcBuyYield As Decimal, ByVal CounterParty As String, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal FrontBack As Boolean, ByVal MaturityDt As Date, ByVal arg17 As String, ByVal arg18 As String, ByVal AccDate As Date, ByVal CalcMargin As Decimal, ByVal CrossTrade As Integer, ByVal PriceType As String, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal calcMarginYield As Decimal, ByVal GlobalFundCode As String, ByVal Totalface As Double, ByVal TotalNetProceed As Double, ByVal AccInt As Double, ByVal BrokerComAmt As Double, ByVal SettValue As Double, ByVal Cost As Double, ByVal OtherFees As Double, ByVal arg34 As Boolean, ByVal arg35 As String, ByVal arg36 As Boolean) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.AddFoBndTransactionWS
            ' The wholesale trades are booked as AddFoBndTransaction books them, the wholesale (mark-up) price as the WS price
            ' and the mark-up yield as the WS yield, which Edit loads as the trade's mark-up yield.
            Dim result As dsProBndFo.FoBndPositionTrnDataTable = AddFoBndTransaction(ToTable, BndStock, TranMethod, stOrderBreachID, Frequency, DealDate, ValueDate, SettCurr, CalcCoupon, CalcBuyYield, CounterParty, CalcPrice, PriceMax, LCD, NCD, FrontBack, MaturityDt, arg17, arg18, AccDate, CalcMargin, CrossTrade, PriceType, MmEditRemark, DealerName, arg34, arg35)
            For Each trade As DataRow In result.Rows
                trade("WSYield") = calcMarginYield
                Upsert("FoBndPositionTrn", 1, "qBndTrnID", trade("qBndTrnID"), "WSYield", calcMarginYield)
            Next
            Return result
        End Function

        Public Sub AssignVetoandLimitTable(ByRef DTSelect As DataTable, ByVal BndStock As String, ByVal TrnMode As String, ByVal Days As Integer, ByVal DealDate As Date, Optional ByVal CrossTrade As String = "A", Optional ByVal chkCrossTrade As Boolean = False, Optional ByVal arg7 As Boolean = False) Implements IRadarBondService.AssignVetoandLimitTable
            ' Each fund's NAV (latest) and, in the fund's currency at rate 1, its limit for the trade mode sent (TrnMode:
            ' "S" a sale, anything else a purchase); the veto passes. A purchase gets the room its limits leave for the
            ' bond after what its booked trades in the bond hold (BondHeld; no rule: no limit), as MaxLimit, MaxLimitAdj
            ' and Threshold, LimitFlag telling whether a rule is set. A sale uses no limit: MaxLimit 0 with LimitFlag
            ' off, as the screens take a sale's (they then set its limit to its proceeds), and MaxLimitAdj and Threshold
            ' its own proceeds, which the save's limit check compares it with.
            For Each column As String In {"Veto", "VetoErr"}
                If Not DTSelect.Columns.Contains(column) Then DTSelect.Columns.Add(column, GetType(String))
            Next
            For Each column As String In {"MaxLimit", "MaxLimitAdj", "Threshold", "ExchangeRate", "Proceed", "NAV"}
                If Not DTSelect.Columns.Contains(column) Then DTSelect.Columns.Add(column, GetType(Double))
            Next
            If Not DTSelect.Columns.Contains("LimitFlag") Then DTSelect.Columns.Add("LimitFlag", GetType(Boolean))
            If Not DTSelect.Columns.Contains("qFundCode") Then Return
            Dim sale As Boolean = String.Equals(If(TrnMode, "").Trim(), "S", StringComparison.OrdinalIgnoreCase)
            For Each row As DataRow In DTSelect.Rows
                If row.RowState = DataRowState.Deleted OrElse Text(row("qFundCode")) = "" Then Continue For
                Dim fundCode As String = Text(row("qFundCode"))
                If IsDBNull(row("Proceed")) Then row("Proceed") = 0
                Dim hasRule As Boolean, ruleMax As Double
                Dim room As Double = If(sale, Math.Abs(Num(row("Proceed"))), AvailableLimit(fundCode, BndStock, BondHeld(fundCode, BndStock), hasRule, ruleMax))
                row("NAV") = LatestNav(fundCode)
                row("MaxLimit") = If(sale, 0, room)
                row("MaxLimitAdj") = room
                row("Threshold") = room
                row("ExchangeRate") = 1
                row("LimitFlag") = Not sale AndAlso hasRule
                row("Veto") = "True"
                row("VetoErr") = ""
            Next
        End Sub

        Public Sub BndDTwithLimit(ByRef BndTrading As DataTable, ByVal SelStkCode As String, ByVal Mode As String, ByVal Tenor As Integer, ByVal ImpairDate As Date, ByVal Act As String, ByVal arg6 As Boolean, ByVal CrossTrade As Boolean) Implements IRadarBondService.BndDTwithLimit
            ' The allocation table the screens fill: fund, parcel, the holding a row is of (BndBuyTrnID, a
            ' sale's or impairment's), units, values and the limit and veto columns (filled for the funds
            ' already in it).
            For Each column As String In {"qFundCode", "ParcID", "qRepID", "InstructionID", "qInvType", "UpFlag", "BndBuyTrnID"}
                If Not BndTrading.Columns.Contains(column) Then BndTrading.Columns.Add(column, GetType(String))
            Next
            ' An amount column added to rows already there (an order picked) starts at 0 in them too.
            For Each column As String In {"AllocateUnit", "TTLUnit", "MarketValue", "WSCost", "PricetoClient", "YieldtoClient", "Proceed", "AccruedInt", "OtherFees", "Adjustment", "WSProfit", "WSSettledValue", "UnitFaceValue"}
                If Not BndTrading.Columns.Contains(column) Then BndTrading.Columns.Add(New DataColumn(column, GetType(Double)) With {.DefaultValue = 0.0})
            Next
            ' A row the screen adds before its fund is chosen is at rate 1, as every fund is (AssignVetoandLimitTable):
            ' the wholesale screen reads the focused row's rate as a number on each change.
            If Not BndTrading.Columns.Contains("ExchangeRate") Then BndTrading.Columns.Add(New DataColumn("ExchangeRate", GetType(Double)) With {.DefaultValue = 1.0})
            AssignVetoandLimitTable(BndTrading, SelStkCode, Mode, Tenor, ImpairDate)
        End Sub

        Public Sub BndDTwithLimitOfTrades(ByRef BndTrading As dsProBndFo.FoBndPositionTrnDataTable, ByVal SelStkCode As String, ByVal Mode As String, ByVal Tenor As Integer, ByVal ImpairDate As Date, ByVal Act As String, ByVal arg6 As Boolean, ByVal CrossTrade As Boolean) Implements IRadarBondService.BndDTwithLimitOfTrades
            ' The uploaded trades listed (Edit's pick), given the allocation table's columns as above.
            BndDTwithLimit(CType(BndTrading, DataTable), SelStkCode, Mode, Tenor, ImpairDate, Act, arg6, CrossTrade)
        End Sub

        Public Sub BondEVT(ByVal qMasterID As String, ByVal arg1 As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date, ByVal qTrnCode As String, ByVal arg6 As String, ByVal v_dblNewUnit As Double, ByVal v_dblNewUnit2 As Double, ByVal v_dblNewPrice As Double, ByVal PurchaseYTM As String, ByVal v_dblNewProceed As Double, ByVal v_dblNewProceed2 As Double, ByVal v_dblNewRealisedGain As Double, ByVal ImpairDate2 As Date, ByVal ImpairDate3 As Date, ByVal ImpairDate4 As Date, ByVal arg17 As String, ByVal ParcelID As String, ByVal v_dblNewRealisedCost As Double, ByVal arg20 As String, ByVal arg21 As Integer, ByVal GetBoBizDate As Date, ByVal U_ID As String, ByVal arg24 As Integer, ByVal CounterParty As String, ByVal Comment As String, ByVal LCD As String, ByVal NCD As String, ByVal ExchgRate As String, ByVal arg30 As Integer, ByVal arg31 As Integer, ByVal arg32 As Integer, ByVal arg33 As Integer, ByVal arg34 As Integer, ByVal qInvType As String) Implements IRadarBondService.BondEVT
            ' The bond event (the impairment, BX) is booked on the holding (qMasterID) as entered: the units and
            ' price, the proceeds and the gain realised, on the event's dates, with its parcel (ParcelID),
            ' coupon dates (LCD, NCD), exchange rate (ExchgRate) and investment type (qInvType).
            Insert("BoAAAPositionTrn", "qEventTrxID", NextNo(qTrnCode), "MasterBuyID", qMasterID, "qMasterID", qMasterID, "qFundCode", qFundCode, "qStockCode", qStockCode, "qProductType", "BND", "qTrnCode", qTrnCode,
                   "TradeDate", ImpairDate, "AccDate", ImpairDate2, "ValueDate", ImpairDate3, "PayDate", ImpairDate4, "UnitFaceValue", v_dblNewUnit, "TranPrice", v_dblNewPrice, "TranYTM", PurchaseYTM,
                   "SCNetProceed", v_dblNewProceed, "TranProceed", v_dblNewProceed2, "TranGains", v_dblNewRealisedGain, "ParcelID", ParcelID, "LCD", LCD, "NCD", NCD, "ExchgRateSF", ExchgRate,
                   "qInvType", qInvType, "Remarks", Comment, "KeyInBy", U_ID, "KeyInDate", GetBoBizDate)
        End Sub

        Public Sub BondFoAAATranUpadate(ByVal dt As DataTable, ByVal i As Integer) Implements IRadarBondService.BondFoAAATranUpadate
            Save(dt)
        End Sub

        Public Sub DeleteAllFoBndPositionTrn() Implements IRadarBondService.DeleteAllFoBndPositionTrn
            ' A plain stand-in: before the outside Bloomberg trade feed is imported again, the server
            ' deletes the bond trades that feed brought in. The feed's import (CommonService.ImportTranXML)
            ' is outside and brings none here, and the stored bond orders are the dealers' own.
        End Sub

        ''' <summary>The interest accrued on 100 of face from the last coupon date to the value date: the
        ''' period's coupon (100 x coupon, a fraction, / frequency) times the days run over the days of
        ''' the period, counted on the Excel day-count basis (0 US 30/360, 1 actual/actual, 2 actual/360,
        ''' 3 actual/365, 4 European 30/360).</summary>
        Public Function GetBndAccrInterest(ByVal ValueDate As Date, ByVal LCD As Date, ByVal NCD As Date, ByVal Coupon As Decimal, ByVal Frequency As Integer, ByVal ExcelBasis As Integer, ByVal omitted As Integer, ByVal omitted2 As Integer, ByVal MaturityDate As Date, ByVal Jan As Date, ByVal IssueDate As Date) As Double Implements IRadarBondService.GetBndAccrInterest
            Dim period As Double = PeriodDays(LCD, NCD, Frequency, ExcelBasis)
            If Frequency <= 0 OrElse ValueDate <= LCD OrElse period <= 0 Then Return 0
            Return 100 * Coupon / Frequency * DayCount(LCD, ValueDate, ExcelBasis) / period
        End Function

        Public Function GetBNDCounponTrn(ByVal StockCode As String, ByVal ChangeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarBondService.GetBNDCounponTrn
            Return Filtered(New DsProGenBo.BoAAAPositionTrnDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetBondMstStockView(ByVal StockCode As String, ByVal GetBoBizDate As Date, ByVal ProductType As String) As DsProBndBo.sp_GetBndMstStockViewDataTable Implements IRadarBondService.GetBondMstStockView
            Return Filtered(New DsProBndBo.sp_GetBndMstStockViewDataTable, "qStockCode", StockCode)
        End Function

        ''' <summary>The clean price on 100 of face of a bond settled on the date at the yield sent (a fraction:
        ''' Bond Analytic sends the bond's yield plus the spread asked), as BondPrice works it: the inverse of
        ''' GetBondYield.</summary>
        Public Function GetBondPrice(ByVal LstBizDate As Date, ByVal MaturityDate As Date, ByVal Frequency As String, ByVal ExcelBasis As String, ByVal Coupon As String, ByVal YieldSpread As String, ByVal arg6 As Boolean, ByVal LstBizDate2 As Date) As Double Implements IRadarBondService.GetBondPrice
            Dim perYear As Integer = CInt(Num(Frequency))
            If perYear <= 0 OrElse perYear > 12 OrElse LstBizDate >= MaturityDate Then Return 0
            Return BondPrice(LstBizDate, MaturityDate, Num(Coupon), Num(YieldSpread), perYear, CInt(Num(ExcelBasis)))
        End Function

        ''' <summary>The yield (a fraction) of a bond bought at the price (per 100 of face) on the value
        ''' date and redeemed at 100, as Excel's YIELD works it: in its last coupon period directly, else
        ''' the rate at which its coupons and redemption, discounted, come to the price.</summary>
        Public Function GetBondYield(ByVal ValueDate As Date, ByVal MaturityDt As Date, ByVal Frequency As Integer, ByVal ExcelBasis As Integer, ByVal CalcCoupon As Decimal, ByVal PricetoClient As Decimal, ByVal arg6 As Boolean) As Double Implements IRadarBondService.GetBondYield
            If Frequency <= 0 OrElse Frequency > 12 OrElse ValueDate >= MaturityDt OrElse PricetoClient <= 0 Then Return 0
            Dim coupons As Integer, run, period, toNext As Double
            CouponPeriod(ValueDate, MaturityDt, Frequency, ExcelBasis, coupons, run, period, toNext)
            Dim coupon As Double = 100 * CalcCoupon / Frequency
            Dim dirty As Double = PricetoClient + run / period * coupon
            If coupons <= 1 Then Return (100 + coupon - dirty) / dirty * Frequency * period / toNext
            ' Newton's method on the price a trial yield gives.
            Dim guess As Double = If(CalcCoupon > 0, CDbl(CalcCoupon), 0.05)
            For i As Integer = 1 To 100
                Dim slope As Double = (BondPrice(ValueDate, MaturityDt, CalcCoupon, guess + 0.000001, Frequency, ExcelBasis) - BondPrice(ValueDate, MaturityDt, CalcCoupon, guess - 0.000001, Frequency, ExcelBasis)) / 0.000002
                If slope = 0 Then Exit For
                Dim nextGuess As Double = guess - (BondPrice(ValueDate, MaturityDt, CalcCoupon, guess, Frequency, ExcelBasis) - PricetoClient) / slope
                If Math.Abs(nextGuess - guess) < 0.0000000001 Then Return nextGuess
                guess = nextGuess
            Next
            Return guess
        End Function

        ''' <summary>The clean price on 100 of face at the yield, as Excel's PRICE works it.</summary>
        Private Shared Function BondPrice(ByVal settle As Date, ByVal maturity As Date, ByVal rate As Double, ByVal yld As Double, ByVal frequency As Integer, ByVal basis As Integer) As Double
            Dim coupons As Integer, run, period, toNext As Double
            CouponPeriod(settle, maturity, frequency, basis, coupons, run, period, toNext)
            Dim coupon As Double = 100 * rate / frequency
            If coupons <= 1 Then Return (100 + coupon) / (1 + toNext / period * yld / frequency) - run / period * coupon
            Dim price As Double = 100 / Math.Pow(1 + yld / frequency, coupons - 1 + toNext / period)
            For k As Integer = 1 To coupons
                price += coupon / Math.Pow(1 + yld / frequency, k - 1 + toNext / period)
            Next
            Return price - run / period * coupon
        End Function

        ''' <summary>Counting back from maturity: the coupons left, the days from the previous coupon to
        ''' settlement, the days of that coupon period and the days from settlement to the next coupon (and
        ''' the previous and next coupon dates).</summary>
        Friend Shared Sub CouponPeriod(ByVal settle As Date, ByVal maturity As Date, ByVal frequency As Integer, ByVal basis As Integer, ByRef coupons As Integer, ByRef run As Double, ByRef period As Double, ByRef toNext As Double, Optional ByRef lastCouponDate As Date = Nothing, Optional ByRef nextCouponDate As Date = Nothing)
            Dim nextCoupon As Date = maturity, lastCoupon As Date = maturity
            coupons = 0
            Do
                coupons += 1
                nextCoupon = lastCoupon
                lastCoupon = maturity.AddMonths(-coupons * (12 \ frequency))
                ' (a bond maturing on a month's last day pays on the last day of each coupon month)
                If maturity.Day = Date.DaysInMonth(maturity.Year, maturity.Month) Then lastCoupon = New Date(lastCoupon.Year, lastCoupon.Month, Date.DaysInMonth(lastCoupon.Year, lastCoupon.Month))
            Loop While lastCoupon > settle
            run = DayCount(lastCoupon, settle, basis)
            period = PeriodDays(lastCoupon, nextCoupon, frequency, basis)
            toNext = If(basis = 0 OrElse basis = 4, period - run, (nextCoupon - settle).TotalDays)
            lastCouponDate = lastCoupon
            nextCouponDate = nextCoupon
        End Sub

        ''' <summary>The days of a coupon period: actual on basis 1, else a 365- or 360-day year's share.</summary>
        Private Shared Function PeriodDays(ByVal lastCoupon As Date, ByVal nextCoupon As Date, ByVal frequency As Integer, ByVal basis As Integer) As Double
            If frequency <= 0 Then Return 0
            Select Case basis
                Case 1 : Return (nextCoupon - lastCoupon).TotalDays
                Case 3 : Return 365.0 / frequency
                Case Else : Return 360.0 / frequency
            End Select
        End Function

        ''' <summary>The days between two dates: 30/360 (US on basis 0, European on 4), else actual.</summary>
        Friend Shared Function DayCount(ByVal fromDate As Date, ByVal toDate As Date, ByVal basis As Integer) As Double
            If basis <> 0 AndAlso basis <> 4 Then Return (toDate - fromDate).TotalDays
            Dim day1 As Integer = fromDate.Day, day2 As Integer = toDate.Day
            If basis = 0 Then
                Dim lastFeb1 As Boolean = fromDate.Month = 2 AndAlso day1 = Date.DaysInMonth(fromDate.Year, 2)
                If lastFeb1 AndAlso toDate.Month = 2 AndAlso day2 = Date.DaysInMonth(toDate.Year, 2) Then day2 = 30
                If lastFeb1 Then day1 = 30
                If day2 = 31 AndAlso day1 >= 30 Then day2 = 30
                If day1 = 31 Then day1 = 30
            Else
                If day1 = 31 Then day1 = 30
                If day2 = 31 Then day2 = 30
            End If
            Return (toDate.Year - fromDate.Year) * 360 + (toDate.Month - fromDate.Month) * 30 + (day2 - day1)
        End Function

        Public Function GetFoBndPositionTrnTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndPositionTrnTranApproval
            ' The bond deals traded on the business date, for the approvers to see.
            Return FilteredBetween(New dsProBndFo.FoBndPositionTrnDataTable, "TradeDate", DtBizDate, DtBizDate)
        End Function

        Public Function GetFoBndTranByBreachID(ByVal BreachID As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndTranByBreachID
            ' The bond trades that raised the breach (their qOrderBreachID).
            Return Filtered(New dsProBndFo.FoBndPositionTrnDataTable, "qOrderBreachID", BreachID)
        End Function

        ''' <summary>The orders whose Uploaded flag is one of the flags ("AA|AB|F"), whose transaction code,
        ''' stock and fund match the LIKE patterns given ("%P", "%MGS%", "%%").</summary>
        Public Function GetFoBndTranbyUploadedFlag(ByVal UploadedFlag As String, ByVal mTranType As String, ByVal StockCode As String, ByVal FundCode As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndTranbyUploadedFlag
            Dim flags As String() = If(UploadedFlag, "").Split("|"c).Select(Function(f) f.Trim()).ToArray()
            Dim result As dsProBndFo.FoBndPositionTrnDataTable = Filtered(New dsProBndFo.FoBndPositionTrnDataTable, "qTrnCode", mTranType, "qStockCode", StockCode, "qFundCode", FundCode)
            For Each row As DataRow In result.Select()
                If Not flags.Contains(If(Text(row("Uploaded")), "").Trim(), StringComparer.OrdinalIgnoreCase) Then result.Rows.Remove(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetFoBndTranbyUploadedFlagwithHolding(ByVal UploadedFlag As String, ByVal TrnCode As String, ByVal StockCode As String, ByVal FundCode As String) As DataTable Implements IRadarBondService.GetFoBndTranbyUploadedFlagwithHolding
            ' The orders (rows with an order number) whose Uploaded flag is one of the flags ("OA|OK"),
            ' matching the code, stock and fund patterns.
            Dim flags As String() = If(UploadedFlag, "").Split("|"c).Select(Function(f) f.Trim()).ToArray()
            ' The amounts and dates the order screen computes with come typed; its allocation amounts (fees, profit and
            ' settled value) read 0 in an order stored without them, as they start in the allocation table (BndDTwithLimit).
            Dim allocated As String() = {"OtherFees", "WSProfit", "WSSettledValue"}
            Dim result As DataTable = Table("FoBndPositionTrn").Clone()
            For Each column As DataColumn In result.Columns
                If {"FaceValue", "Proceed", "BookValue", "AccInt", "Price", "Yield", "OrderPriceMin", "OrderPriceMax", "OrderYield", "OrderWSPrice", "OrderWSYield"}.Concat(allocated).Contains(column.ColumnName) Then column.DataType = GetType(Double)
                If {"TradeDate", "ValueDate", "LCD", "NCD", "MaturityDate"}.Contains(column.ColumnName) Then column.DataType = GetType(Date)
            Next
            ' No AccruedInt: the order screen adds it to the order picked and takes a list without it as none picked.
            If result.Columns.Contains("AccruedInt") Then result.Columns.Remove("AccruedInt")
            Filtered(result, "qTrnCode", TrnCode, "qStockCode", StockCode, "qFundCode", FundCode)
            For Each row As DataRow In result.Select()
                If Not result.Columns.Contains("Uploaded") OrElse Not flags.Contains(If(Text(row("Uploaded")), "").Trim(), StringComparer.OrdinalIgnoreCase) OrElse Not result.Columns.Contains("qBndOrderID") OrElse If(Text(row("qBndOrderID")), "") = "" Then
                    result.Rows.Remove(row)
                    Continue For
                End If
                For Each column As String In allocated.Where(Function(c) result.Columns.Contains(c) AndAlso IsDBNull(row(c)))
                    row(column) = 0.0
                Next
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetFoBndTranDuplicate(ByVal BndStock As String, ByVal qFundCode As String, ByVal DealDate As Date, ByVal AllocateUnit As Integer, ByVal CalcPrice As Decimal, ByVal CalcMargin As Decimal, ByVal CounterParty As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IRadarBondService.GetFoBndTranDuplicate
            ' The fund's trades of the bond on the deal date with the same face value (a sale's units come negative, its code
            ' ending in S where a purchase's ends in P), price, wholesale price and counterparty.
            Return RowsWhere(New dsProBndFo.FoBndPositionTrnDataTable, Function(r) Matches(r, {"qStockCode", BndStock, "qFundCode", qFundCode, "FaceValue", CDbl(Math.Abs(AllocateUnit)), "Price", CDbl(CalcPrice), "WSPrice", CDbl(CalcMargin), "qCPCode", CounterParty}) AndAlso
                             InRange(r, "TradeDate", DealDate, DealDate) AndAlso Right(Text(r("qTrnCode")), 1).ToUpper() = If(AllocateUnit < 0, "S", "P"))
        End Function

        Public Function GetFoBondStockView(ByVal StockCode As String) As dsProBndFo.FoBndStockViewDataTable Implements IRadarBondService.GetFoBondStockView
            ' The bond's orders and trades of every fund (not cancelled), worked out as the fund view works them
            ' (BondTrades: accrued interest, yield, years to maturity, PVBP), each under its fund.
            Return BondTrades(New dsProBndFo.FoBndStockViewDataTable, Function(r) Matches(r, {"qStockCode", StockCode}) AndAlso Not Same(r("Uploaded"), "C"))
        End Function

        Public Function GetHoldingbyHistDateStockFund(ByVal BizDate As Date, ByVal StockCode As String, ByVal FundCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarBondService.GetHoldingbyHistDateStockFund
            Return Filtered(New DsProGenBo.BoAAAPositionMstHstDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetHoldingForBndImpairment(ByVal ImpairDate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarBondService.GetHoldingForBndImpairment
            Return Filtered(New DsProGenBo.BoAAAPositionMstHstDataTable, "qFundCode", FundCode, "qStockCode", StockCode)
        End Function

        Public Function GetP2PHoldingNStatic(ByVal FundCode As String, ByVal arg1 As String, ByVal arg2 As Integer, ByVal StockCode As String, ByVal arg4 As String, ByVal RMO As String, ByVal arg6 As Integer, ByVal g_CurrentCompanyID As String) As DsProBndBo.pBoAAAPositionMstHstSelectP2PHoldingNStaticDataTable Implements IRadarBondService.GetP2PHoldingNStatic
            Return Filtered(New DsProBndBo.pBoAAAPositionMstHstSelectP2PHoldingNStaticDataTable, "qFundCode", FundCode, "qStockCode", StockCode, "qCompanyID", g_CurrentCompanyID)
        End Function

        Public Function GetReverseRepoREdata(ByVal PlacementDate As Date, ByVal FundCode As String, ByVal Producttype As String) As DsProBndBo.ReverseRepoREListingDataDataTable Implements IRadarBondService.GetReverseRepoREdata
            Return ReverseRepoDeals(PlacementDate, FundCode, Producttype)
        End Function

        ''' <summary>A parcel's share of the face value spread pro rata (Pro-rate fill) in whole units of face,
        ''' a half rounded up.</summary>
        Public Function GetRoundBond(ByVal Allc As Double) As Double Implements IRadarBondService.GetRoundBond
            Return Math.Round(Allc, 0, MidpointRounding.AwayFromZero)
        End Function

        Public Function GetSettlement4Reversal(ByVal TradeDate As Date, ByVal Step3Fund As String) As DsProGenBo.BoAAASettlementTrnDataTable Implements IRadarBondService.GetSettlement4Reversal
            ' The settlements (not reversed) of the fund's transactions traded on the trade date (every fund's, where none
            ' is named): the edit and reversal wizard lists them under their transactions (by SettleID) to reverse.
            Dim settled As New HashSet(Of String)(Table("BoAAAPositionTrn").Select().Where(Function(r) Matches(r, {"qFundCode", KeyOrAll(Step3Fund)}) AndAlso InRange(r, "TradeDate", TradeDate, TradeDate)).Select(Function(r) If(Text(r("qSettleID")), "")), StringComparer.OrdinalIgnoreCase)
            Return RowsWhere(New DsProGenBo.BoAAASettlementTrnDataTable, Function(r) If(Text(r("qSettleID")), "") <> "" AndAlso settled.Contains(Text(r("qSettleID"))) AndAlso Not Reversed(r))
        End Function

        ''' <summary>The yield (a fraction) of a short-term bond priced as a discount instrument, the inverse of
        ''' the price the screens work out from it (Excel's PRICEDISC, MdlCalculation.GetBndPriceDisc): 100 less
        ''' the price, per 100, over the years from the value date to maturity.</summary>
        Public Function GetShortTermBndYield(ByVal ValueDate As Date, ByVal MaturityDt As Date, ByVal ExcelBasis As Integer, ByVal PricetoClient As Decimal) As Double Implements IRadarBondService.GetShortTermBndYield
            Dim years As Double = YearFraction(ValueDate, MaturityDt, ExcelBasis)
            If years <= 0 OrElse PricetoClient <= 0 Then Return 0
            Return (100 - PricetoClient) / 100 / years
        End Function

        Public Function GetTop1HoldingbyStock(ByVal StockCode As String) As dsProBndFo.BoAAAPositionMstHstDataTable Implements IRadarBondService.GetTop1HoldingbyStock
            Return Filtered(New dsProBndFo.BoAAAPositionMstHstDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetTrnbyFundStockTradeDTProdType(ByVal Step3Fund As String, ByVal Step3Stock As String, ByVal Product As String, ByVal TrnMode As String, ByVal TradeDate As Date) As DsProGenBo.pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDDataTable Implements IRadarBondService.GetTrnbyFundStockTradeDTProdType
            ' The transactions (not reversed) of the product type traded on the trade date, of the fund, the stock or the
            ' transaction code asked (the wizard names one of them), each with its settlement (SettleID, blank while unsettled)
            ' and its amounts (0 where none is stored).
            Dim result As New DsProGenBo.pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDDataTable
            Dim trades As DataTable = Table("BoAAAPositionTrn")
            For Each trade As DataRow In trades.Select().Where(Function(r) Matches(r, {"qProductType", KeyOrAll(Product), "qFundCode", KeyOrAll(Step3Fund), "qStockCode", KeyOrAll(Step3Stock), "qTrnCode", KeyOrAll(TrnMode)}) AndAlso
                                                                   InRange(r, "TradeDate", TradeDate, TradeDate) AndAlso Not Reversed(r))
                Dim row As DataRow = result.NewRow()
                For Each column As DataColumn In result.Columns
                    Dim source As String = If(column.ColumnName = "SettleID", "qSettleID", column.ColumnName)
                    If trades.Columns.Contains(source) Then row(column) = ToType(trade(source), column.DataType)
                    If IsDBNull(row(column)) AndAlso column.DataType Is GetType(Double) Then row(column) = 0.0
                Next
                If IsDBNull(row("SettleID")) Then row("SettleID") = ""
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetTrnbyMstBuyIDAccDate(ByVal MasterBuyID As String, ByVal AccDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarBondService.GetTrnbyMstBuyIDAccDate
            Return Filtered(New DsProGenBo.BoAAAPositionTrnDataTable, "MasterBuyID", MasterBuyID, "AccDate", AccDate)
        End Function

        Public Function InitializeBondPurchaseDT(ByVal Fund As String, ByVal BndStock As String, ByVal Period As Integer, ByVal AccDate As Date) As DataTable Implements IRadarBondService.InitializeBondPurchaseDT
            ' The purchase grid's allocation table (BndDTwithLimit) holding the row of the fund named, with its veto and its
            ' room under its limits for the bond; no row where no fund is named.
            Dim result As New DataTable("BondPurchaseTrn")
            BndDTwithLimit(result, BndStock, "B", Period, AccDate, "A", False, False)
            If Not String.IsNullOrEmpty(Fund) Then
                Dim row As DataRow = result.NewRow()
                row("qFundCode") = Fund
                result.Rows.Add(row)
                AssignVetoandLimitTable(result, BndStock, "B", Period, AccDate)
            End If
            result.AcceptChanges()
            Return result
        End Function

        Public Function LoadBondHoldingbyStock(ByVal StockCode As String, ByVal AccDate As Date, ByVal TValue As Integer, ByVal Action As String, ByVal Backdated As Integer) As DataTable Implements IRadarBondService.LoadBondHoldingbyStock
            ' Every fund's parcels of the bond held on the accounting date (the holding form lists them to sell).
            Return BondHoldings(StockCode, Nothing, AccDate, TValue, Action)
        End Function

        Public Function LoadBondHoldingbyStocknFund(ByVal BndStock As String, ByVal qFundCode As String, ByVal DealDate As Date, ByVal BKValue As Integer, ByVal Action As String) As DataTable Implements IRadarBondService.LoadBondHoldingbyStocknFund
            ' The fund's parcels of the bond held on the date (an instruction's sale is made from them).
            Return BondHoldings(BndStock, qFundCode, DealDate, BKValue, Action)
        End Function

        ''' <summary>Sets the trade's trade matching (Omgeo) flag.</summary>
        Public Sub UpdateBondTranOmgeoFlag(ByVal V_TrnID As String, ByVal OmgeoFlag As String) Implements IRadarBondService.UpdateBondTranOmgeoFlag
            If Table("FoBndPositionTrn").Select().Any(Function(r) Same(r("qBndTrnID"), V_TrnID)) Then Upsert("FoBndPositionTrn", 1, "qBndTrnID", V_TrnID, "OmgeoFlag", OmgeoFlag)
        End Sub

        ''' <summary>Sets the Uploaded flag of the stored orders the criteria selects ("qBndTrnID in ('A','B')").</summary>
        Public Sub UpdateFoBndTranUploadedFlag(ByVal SelectCriteria As String, ByVal UploadedFlag As String) Implements IRadarBondService.UpdateFoBndTranUploadedFlag
            Dim store As DataTable = Table("FoBndPositionTrn")
            SyncLock store
                If Not store.Columns.Contains("Uploaded") Then store.Columns.Add("Uploaded", GetType(String))
                For Each row As DataRow In store.Select(SelectCriteria)
                    row("Uploaded") = UploadedFlag
                Next
                store.AcceptChanges()
            End SyncLock
        End Sub

        Public Sub UpdateFoBndTrnbyDT(ByVal BuySell As DataTable, ByVal BndStock As String, ByVal SettCurr As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal CounterParty As String, ByVal CalcBuyYield As Decimal, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal TranMethod As String, ByVal CalcPrice2 As Decimal, ByVal CrossTrade As Integer, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal FundStaffID As String) Implements IRadarBondService.UpdateFoBndTrnbyDT
            ' Each stored order or trade sent (by qBndTrnID) takes the deal as amended on the screen, its amounts
            ' as AddFoBndTransaction stores them (CalcPrice2 the wholesale price, a purchase's proceeds negative); its
            ' Uploaded flag becomes the limit check's (F, AB, BB), an amendment over the limit raising its breach as a
            ' booking does, and its trade matching flag the amendment's where the row carries one.
            If Not BuySell.Columns.Contains("qBndTrnID") Then Return
            Dim value As Func(Of DataRow, String, Object) = Function(r, c) If(BuySell.Columns.Contains(c), r(c), DBNull.Value)
            For Each row As DataRow In BuySell.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim trnID As String = Text(row("qBndTrnID"))
                Dim stored As DataRow = Table("FoBndPositionTrn").Select().FirstOrDefault(Function(r) Same(r("qBndTrnID"), trnID))
                If trnID = "" OrElse stored Is Nothing Then Continue For
                Dim upFlag As String = If(Text(value(row, "UpFlag")), "")
                Dim rate As Double = If(Num(value(row, "ExchangeRate")) > 0, Num(value(row, "ExchangeRate")), 1)
                Dim breachID As Object = If(upFlag = "AB" OrElse upFlag = "BB", BondBreach(Text(value(row, "qFundCode")), BndStock, DealDate, CalcPrice, rate, Num(value(row, "AllocateUnit")), Num(value(row, "Proceed")), trnID), stored("qOrderBreachID"))
                Upsert("FoBndPositionTrn", 1, "qBndTrnID", trnID, "qFundCode", value(row, "qFundCode"), "qStockCode", BndStock, "TradeDate", DealDate, "ValueDate", ValueDate, "PaymentDate", ValueDate,
                       "FaceValue", value(row, "AllocateUnit"), "Price", CalcPrice, "Yield", CalcBuyYield, "Proceed", If(Right(Text(stored("qTrnCode")), 1) = "P", -1, 1) * Num(value(row, "Proceed")), "Cost", value(row, "MarketValue"), "BookValue", value(row, "MarketValue"), "AccInt", value(row, "AccruedInt"),
                       "AccruedInt", value(row, "AccruedInt"), "LCD", LCD, "NCD", NCD, "StockCurrency", SettCurr, "qCPCode", CounterParty, "CrossTrade", CrossTrade, "Remarks", MmEditRemark, "CPDealerName", DealerName,
                       "WSPrice", CalcPrice2, "WSYield", CalcBuyYield, "WSProfit", Num(value(row, "WSProfit")), "WSSettledValue", Num(value(row, "WSSettledValue")), "OtherFees", Num(value(row, "OtherFees")),
                       "Uploaded", If(upFlag <> "", upFlag, stored("Uploaded")), "qOrderBreachID", breachID, "OmgeoFlag", If(Text(value(row, "OmgeoFlag")) <> "", value(row, "OmgeoFlag"), stored("OmgeoFlag")))
            Next
        End Sub

        Public Sub UpdateFoBndTrnbyDTWS(ByVal DTFo As DataTable, ByVal BndStock As String, ByVal SettCurr As String, ByVal Frequency As String, ByVal DealDate As Date, ByVal ValueDate As Date, ByVal CounterParty As String, ByVal CalcBuyYield As Decimal, ByVal CalcPrice As Decimal, ByVal PriceMax As Double, ByVal LCD As Date, ByVal NCD As Date, ByVal TranMethod As String, ByVal CalcMargin As Decimal, ByVal calcMarginYield As Decimal, ByVal CrossTrade As Integer, ByVal MmEditRemark As String, ByVal DealerName As String, ByVal Desc As String, ByVal AccDate As Date, ByVal GlobalFundCode As String, ByVal Totalface As Double, ByVal TotalNetProceed As Double, ByVal AccInt As Double, ByVal BrokerComAmt As Double, ByVal SettValue As Double, ByVal Cost As Double, ByVal OtherFees As Double) Implements IRadarBondService.UpdateFoBndTrnbyDTWS
            ' The wholesale trades are amended as UpdateFoBndTrnbyDT amends them, the wholesale (mark-up) price and yield as the WS price and yield.
            UpdateFoBndTrnbyDT(DTFo, BndStock, SettCurr, Frequency, DealDate, ValueDate, CounterParty, CalcBuyYield, CalcPrice, PriceMax, LCD, NCD, TranMethod, CalcMargin, CrossTrade, MmEditRemark, DealerName, "")
            For Each row As DataRow In DTFo.Rows
                If row.RowState <> DataRowState.Deleted AndAlso Table("FoBndPositionTrn").Select().Any(Function(r) Same(r("qBndTrnID"), row("qBndTrnID"))) Then Upsert("FoBndPositionTrn", 1, "qBndTrnID", row("qBndTrnID"), "WSYield", calcMarginYield)
            Next
        End Sub

        ''' <summary>The breach decision on the bond trade: its Uploaded code becomes the one given (AA, AC, BF, BC, OA, OC).</summary>
        Public Sub UploadBoBndbyTranID(ByVal qBndTrnID As String, ByVal TradeBlockBOUpload As String) Implements IRadarBondService.UploadBoBndbyTranID
            If Table("FoBndPositionTrn").Select().Any(Function(r) Same(r("qBndTrnID"), qBndTrnID)) Then Upsert("FoBndPositionTrn", 1, "qBndTrnID", qBndTrnID, "Uploaded", TradeBlockBOUpload)
        End Sub


        ''' <summary>
        ''' The fund's repo deals of the transaction code (as ProcessingService.ReverseRepoToCshEvent books them) running on
        ''' the placement date and not reversed: the deal, its facility and threshold (in %), the value of the bonds frozen for
        ''' it when booked and at their market price now (units x price, as the deal sends them), and its margin journals.
        ''' </summary>
        Private Function ReverseRepoDeals(ByVal PlacementDate As Date, ByVal FundCode As String, ByVal TrnCode As String) As DsProBndBo.ReverseRepoREListingDataDataTable
            Dim result As New DsProBndBo.ReverseRepoREListingDataDataTable
            For Each column As String In {"qEventTrxID", "qCPCode", "SettCurrency", "qFacilityID"}
                result.Columns.Add(column, GetType(String))
            Next
            For Each column As String In {"Rate", "Amount", "Threshold", "TotalCollateralValue", "NewMarketValue", "TotalNetMarginValue"}
                result.Columns.Add(column, GetType(Decimal))
            Next
            result.Columns.Add("MaturityDate", GetType(Date))
            Dim deals As DataTable = Table("BoAAAPositionTrn")
            For Each deal As DataRow In deals.Select().Where(Function(r) Matches(r, {"qFundCode", FundCode, "qTrnCode", TrnCode}) AndAlso Not (deals.Columns.Contains("ReversalFlag") AndAlso Text(r("ReversalFlag")) = "1") AndAlso InRange(r, "TradeDate", Date.MinValue, PlacementDate) AndAlso Not InRange(r, "MaturityDate", Date.MinValue, PlacementDate)).ToArray()
                Dim facility As String = Text(deal("ParcelID"))
                Dim frozen As DataRow() = Table("BoCshCollateralMstTrn").Select().Where(Function(c) Matches(c, {"qFacilityID", facility})).ToArray()
                Dim margins As DataRow() = Table("BoAAAManualJournalTrn").Select().Where(Function(m) Matches(m, {"qFacilityId", facility})).ToArray()
                Dim row As DataRow = result.NewRow()
                For Each column As String In {"qEventTrxID", "qCPCode", "SettCurrency", "MaturityDate"}
                    row(column) = ToType(deal(column), result.Columns(column).DataType)
                Next
                row("qFacilityID") = facility
                row("Rate") = ToType(deal("TranYTM"), GetType(Decimal))
                row("Amount") = ToType(deal("UnitFaceValue"), GetType(Decimal))
                row("Threshold") = CDec(Val(Text(deal("fTranRefPrice")))) * 100
                row("TotalCollateralValue") = frozen.Sum(Function(c) CDec(Val(Text(c("LastMarketValue")))))
                row("NewMarketValue") = frozen.Sum(Function(c) CDec(Val(Text(c("FaceValue")))) * CDec(Val(Desc("MarketPrice", "sp_GetReverseRepoBondView", "qMasterID", Text(c("qMasterID"))))))
                row("TotalNetMarginValue") = margins.Sum(Function(m) CDec(Val(Text(m("Amount")))))
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

    End Class

End Namespace
