' Stand-in for the application server's RadarDerivativeService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarDerivative

Namespace Services

    Partial Public Class RadarDerivativeService
        Implements IRadarDerivativeService

        Public Sub AssignGENLimit(ByRef DTSelect As DataTable, ByVal NewStockCode As String, ByVal TrnMode As String, ByVal Day As Integer, ByVal AccDate As Date, ByVal arg5 As String) Implements IRadarDerivativeService.AssignGENLimit
            ' Each fund's NAV (its latest) and the room its limits leave for the product (no rule: no
            ' limit); the threshold is the limit itself.
            FillLimitRoom(DTSelect, NewStockCode)
        End Sub

        Public Sub DeleteYCurve(ByVal DateValue As Date, ByVal qBenchmarkCode As String, ByVal TenorYr As String) Implements IRadarDerivativeService.DeleteYCurve
            Delete("aaAAAYieldCurveHst", "ValueDate", DateValue.Date, "qBenchmarkCode", qBenchmarkCode, "TenorYr", CDbl(TenorYr))
        End Sub

        Public Function ExecuteDevEvent(ByVal DTDESetup As DsProDevBo.spGenDerEventDataTable, ByVal KO As Boolean, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByRef ErrorValue As String, ByVal HandlingFee As String, ByVal rgHFSplitMethod As String, ByVal Coupon As Boolean, ByVal Fixing As Boolean) As Boolean Implements IRadarDerivativeService.ExecuteDevEvent
            Save(DTDESetup)
            ErrorValue = ""
            Return True
        End Function

        Public Function GenDerEvent(ByVal GetBoBizDate As Date, ByVal DerType As String, ByVal FundGroup As String, ByVal StockCode As String, ByVal FundCoID As String, ByVal AgentCode As String) As DsProDevBo.spGenDerEventDataTable Implements IRadarDerivativeService.GenDerEvent
            ' The derivative type is the stock's (aaDerSecurityPdf), the company the fund's, the group its funds' (ALLFUNDS: every fund).
            Dim result As DsProDevBo.spGenDerEventDataTable = Filtered(New DsProDevBo.spGenDerEventDataTable, "qStockCode", StockCode, "qAgentCode", AgentCode)
            Dim group As Object = If(Same(FundGroup, "ALLFUNDS"), Nothing, AllOr(FundGroup))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If (AllOr(DerType) IsNot Nothing AndAlso Not Same(Find("qDerType", "aaDerSecurityPdf", "qStockCode", row("qStockCode")), DerType)) OrElse
                   (AllOr(FundCoID) IsNot Nothing AndAlso Not Same(Find("qCompanyID", "aaAAAFundSdf", "qFundCode", row("qFundCode")), FundCoID)) OrElse
                   (group IsNot Nothing AndAlso CountRows("aaAAAFundGrpAssignSdf", "qFundGrpCode", group, "qFundCode", Text(row("qFundCode"))) = 0) Then result.Rows.Remove(row)
            Next
            Return result
        End Function

        Public Sub GENEvent(ByVal DtTempPT As DataTable, ByVal ParcelID As String, ByVal TrnCode As String, ByVal NewStockCode As String, ByVal DerType As String, ByVal TradeDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal MaturityDate As Date, ByVal PurchaseDate As Date, ByVal RiskCP As String, ByVal TradeCP As String, ByVal Currency As String, ByVal AssetAccType As String, ByVal ParcelAve As String, ByVal ValMethod As String, ByVal InvType As String, ByVal Price As String, ByVal Yield As String, ByVal ExcelBasis As Integer, ByVal InterestRate As String, ByVal Frequency As String, ByVal LCD As Date, ByVal NCD As Date, ByVal FirstPmtDate As Date, ByVal PmtFormula As Integer, ByVal mmRemarks As String, ByVal arg27 As String) Implements IRadarDerivativeService.GENEvent
            ' One position transaction a fund of the grid, all of the parcel. An opening (GO) holds each fund's units
            ' as a position of its own (the transaction's id its master) in the parcel, from the accounting date, on the
            ' product's terms as List Holding and the close read them back (type, dates, rates, day count, frequency,
            ' payment formula, valuation, investment type, currency), at its cost; a close (GC, its units sent negative) is
            ' kept with the units it closes, as the screen's grid holds them, on the position of the row (qMasterID),
            ' whose holding is then worked out again from its events (GENHoldingFromEvents).
            ' A transaction loaded again from the listing (its qEventTrxID) is replaced, keeping its id, position and
            ' parcel; an opening is kept with what the listing reads back, and keeps its product's terms on the
            ' product's security rows, where the screen reads them when the product is picked.
            For Each row As DataRow In DtTempPT.Rows
                If row.RowState = DataRowState.Deleted OrElse Text(row("qFundCode")) = "" Then Continue For
                Dim edited As DataRow = If(DtTempPT.Columns.Contains("qEventTrxID") AndAlso Text(row("qEventTrxID")) <> "", StoreRows("BoAAAPositionTrn", "qEventTrxID", Text(row("qEventTrxID"))).Select().FirstOrDefault(), Nothing)
                Dim sEventID As String = If(edited Is Nothing, NextNo("GEN"), Text(edited("qEventTrxID")))
                Dim sMasterID As String = If(edited IsNot Nothing, Text(edited("qMasterID")), If(TrnCode = "GO" OrElse Not DtTempPT.Columns.Contains("qMasterID"), sEventID, Text(row("qMasterID"))))
                Dim sParcelID As String = If(edited Is Nothing, ParcelID, Text(edited("ParcelID")))
                Dim units As Double = Num(row("UnitFaceValue"))
                Upsert("BoAAAPositionTrn", 1, "qEventTrxID", sEventID, "qMasterID", sMasterID, "ParcelID", sParcelID, "qFundCode", Text(row("qFundCode")), "qStockCode", NewStockCode, "qProductType", "GEN", "qDerType", DerType, "qTrnCode", TrnCode,
                       "TradeDate", TradeDate, "AccDate", AccDate, "PayDate", SettleDate, "MaturityDate", MaturityDate, "PurchaseDate", PurchaseDate, "qCPCode", TradeCP, "RiskCPCode", RiskCP, "SettCurrency", Currency,
                       "UnitFaceValue", If(TrnCode = "GC", -units, units), "TranPrice", Num(Price), "TranYTM", Num(Yield), "SCGrossProceed", Num(row("GrossProceed")), "OtherFee", Num(row("Expenses")), "SCNetProceed", Num(row("NetProceed")), "Remarks", mmRemarks,
                       "ParcelAveFlag", ParcelAve, "qInvType", InvType, "ValMethod", ValMethod, "LCD", LCD, "NCD", NCD, "CapProcDate", FirstPmtDate)
                If TrnCode = "GO" Then
                    If edited IsNot Nothing Then Delete("BoAAAPositionMstHst", "qMasterID", sMasterID)
                    Upsert("aaAAASecuritySdf", 1, "qStockCode", NewStockCode, "ValMethod", ValMethod)
                    Upsert("aaDerSecurityPdf", 1, "qStockCode", NewStockCode, "iFrecuency", Frequency, "dtLCD", LCD, "dtNCD", NCD, "MaturityDate", MaturityDate)
                    Upsert("BoAAAPositionMstHst", 2, "qMasterID", sMasterID, "HistoryDate", AccDate.Date, "ParcelID", sParcelID, "qFundCode", Text(row("qFundCode")), "qStockCode", NewStockCode, "qProductType", "GEN",
                           "DerType", DerType, "qInvType", If(InvType, ""), "ValMethod", If(ValMethod, ""), "iCalcMethod", PmtFormula, "Basis", ExcelBasis, "Frequency", If(Frequency, ""), "fIntRate", If(InterestRate, ""),
                           "StockCurrency", Currency, "PurchaseDate", PurchaseDate, "PurchaseYTM", Num(Yield), "LCD", LCD, "NCD", NCD, "MaturityDate", MaturityDate, "UnitFaceValue", units, "CostSC", -Num(row("NetProceed")))
                ElseIf TrnCode = "GC" Then
                    GENHoldingFromEvents(sMasterID)
                End If
            Next
        End Sub

        ''' <summary>
        ''' The holding of a universal product position as its events not reversed make it, a row on each event's
        ''' accounting date: from the holding stored before its first event (none for a position its opening made), an
        ''' opening (GO) adds its units and cost, a close (GC) takes its units off and its cost in proportion, on the
        ''' position's terms as stored; with nothing held (its opening reversed) a close takes nothing off.
        ''' </summary>
        Private Shared Sub GENHoldingFromEvents(ByVal masterID As String)
            Dim dated = Function(r As DataRow, c As String) If(IsDBNull(r(c)), Date.MinValue, CDate(ToType(r(c), GetType(Date))).Date)
            Dim history As DataRow() = StoreRows("BoAAAPositionMstHst", "qMasterID", masterID).Select().OrderBy(Function(r) dated(r, "HistoryDate")).ToArray()
            Dim events As DataRow() = StoreRows("BoAAAPositionTrn", "qMasterID", masterID).Select().OrderBy(Function(e) dated(e, "AccDate")).ThenBy(Function(e) Text(e("qTrnCode")) <> "GO").ToArray()
            If history.Length = 0 OrElse events.Length = 0 Then Return
            Dim first As Date = dated(events(0), "AccDate"), terms As DataRow = history.Last()
            Dim before As DataRow = history.LastOrDefault(Function(r) dated(r, "HistoryDate") < first)
            Dim units As Double = If(before Is Nothing, 0, Num(before("UnitFaceValue")))
            Dim cost As Double = If(before Is Nothing, 0, Num(before("CostSC")))
            For Each row As DataRow In history.Where(Function(r) dated(r, "HistoryDate") >= first)
                Delete("BoAAAPositionMstHst", "qMasterID", masterID, "HistoryDate", dated(row, "HistoryDate"))
            Next
            For Each evt As DataRow In events.Where(Function(e) Not Reversed(e))
                Dim held As Double = units
                If Text(evt("qTrnCode")) = "GO" Then
                    units += Num(evt("UnitFaceValue"))
                    cost -= Num(evt("SCNetProceed"))
                ElseIf held <> 0 Then
                    units -= Num(evt("UnitFaceValue"))
                    cost *= units / held
                Else
                    Continue For
                End If
                Dim position As New List(Of Object) From {"qMasterID", masterID, "HistoryDate", dated(evt, "AccDate"), "UnitFaceValue", units, "CostSC", cost}
                For Each column As DataColumn In terms.Table.Columns
                    If Not {"qMasterID", "HistoryDate", "UnitFaceValue", "CostSC"}.Contains(column.ColumnName) Then position.AddRange({column.ColumnName, terms(column)})
                Next
                Upsert("BoAAAPositionMstHst", 2, position.ToArray())
            Next
        End Sub

        Public Function GenLNKMaturity(ByVal dt2 As DataTable, ByVal MatAccDate As Date, ByVal MatSettDate As Date) As Boolean Implements IRadarDerivativeService.GenLNKMaturity
            ' Each holding ticked (its master the deal's ID) matures on the accounting date (LNKMaturity); True when one
            ' matured (none does when none was ticked).
            Dim matured As Integer = 0
            For Each sent As DataRow In dt2.Rows
                If LNKMaturity(Text(sent("qMasterID")), MatAccDate, MatSettDate, sent("ExpiryRate"), sent("ConvertUnderlying")) Then matured += 1
            Next
            Return matured > 0
        End Function

        ''' <summary>
        ''' Books the maturity of the linked note / DCI deal (ProcessingService.LNKEvent) whose ID is the master given, held
        ''' and not yet matured: a deal of its own (LM) on the deal's terms and amounts, traded and accounted on the date
        ''' given, naming the deal it matures (MasterBuyID), which the deal listing offers to reverse; the holding leaves
        ''' the fund view. False where no such deal is held.
        ''' </summary>
        Private Shared Function LNKMaturity(ByVal masterID As String, ByVal accDate As Date, ByVal settleDate As Date, ByVal expiryRate As Object, ByVal convert As Object) As Boolean
            Dim deal As DataRow = StoreRows("pvBoAAAPositionTrnGetTrnMstExt", "qEventTrxID", If(masterID, ""), "qTrnCode", "LP").Select().FirstOrDefault()
            If deal Is Nothing OrElse Reversed(deal) OrElse LNKMatured(masterID) Then Return False
            Dim values As New List(Of Object) From {"qEventTrxID", NextNo("LNK"), "MasterBuyID", masterID, "qTrnCode", "LM", "TradeDate", accDate, "AccDate", accDate, "PayDate", settleDate, "ExpiryRate", expiryRate, "ConvertUnderlying", convert}
            For Each column As DataColumn In deal.Table.Columns
                If Not values.Contains(column.ColumnName) Then values.AddRange({column.ColumnName, deal(column)})
            Next
            Upsert("pvBoAAAPositionTrnGetTrnMstExt", 1, values.ToArray())
            Delete("sp_GetDevMstFundView", "qMasterID", masterID)
            Return True
        End Function

        ''' <summary>True when the linked note / DCI deal has a maturity (LM) booked that is not reversed.</summary>
        Private Shared Function LNKMatured(ByVal masterID As String) As Boolean
            Return StoreRows("pvBoAAAPositionTrnGetTrnMstExt", "MasterBuyID", masterID, "qTrnCode", "LM").Select().Any(Function(r) Not Reversed(r))
        End Function

        Public Function GetaAnalyticDataByAnalyticIDNType(ByVal AnalyticID As String, ByVal AnalyticType As String) As dsProRskPa.aaAAAAnalyticDataSdfDataTable Implements IRadarDerivativeService.GetaAnalyticDataByAnalyticIDNType
            ' The analytic data set of that ID and type ("BA": bond analytics).
            Return Filtered(New dsProRskPa.aaAAAAnalyticDataSdfDataTable, "AnalyticID", AnalyticID, "AnalyticType", AnalyticType)
        End Function

        ''' <summary>The interest on the principal at the yield (a fraction, as the screens' percent editors hold
        ''' it) from the start settlement date to maturity, on the day-count basis (Calendar.YearFraction),
        ''' rounded as the currency is.</summary>
        Public Function GetAccrInterest(ByVal StartSettleDate As Date, ByVal MaturityDate As Date, ByVal PrincipalAmt As Double, ByVal Yield As Double, ByVal ExcelBasis As Integer, ByVal BaseCurr As String) As Double Implements IRadarDerivativeService.GetAccrInterest
            Return New UtilityService().CurrencyRound(CDec(PrincipalAmt * Yield * YearFraction(StartSettleDate, MaturityDate, ExcelBasis)), BaseCurr)
        End Function

        Public Function GetBondAnalyticsData(ByVal FundCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.spBondAnalyticsDataTable Implements IRadarDerivativeService.GetBondAnalyticsData
            Return Filtered(New dsProRskPa.spBondAnalyticsDataTable, "qFundCode", FundCode, "qBenchmarkCode", BenchmarkCode)
        End Function

        Public Function GetBondAnalyticsSingleBond(ByVal FundCode As String, ByVal BondCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String, ByVal T1UFVChg As Double, ByVal PriceCurr As Double, ByVal PurchaseYTM As Double) As dsProRskPa.spBondAnalyticsSingleBondDataTable Implements IRadarDerivativeService.GetBondAnalyticsSingleBond
            ' The bond asked (none where it is no bond of aaBndSecurityPdf) with its masters' name, terms, sector, country,
            ' issuer and the issuer's agency's rating of its rank, on the end date at the price and purchase yield sent, as
            ' the fund's analytic rows hold their bonds: the fund's face value of it (its analytic row's, else the units
            ' simulated, T1UFVChg) at the price, the interest accrued and their sum (in the fund's currency: ExchgRate is the
            ' bond's currency a unit of the fund's), the duration and convexity at the yield of the price (BondMeasures), the
            ' value of a basis point (duration x value / 10,000), the fund's NAV; no spread is projected (the projected
            ' prices are the price), at horizons of 3 months to 3 years.
            Dim result As New dsProRskPa.spBondAnalyticsSingleBondDataTable
            Dim bond As DataRow = StoreRows("aaBndSecurityPdf", "qStockCode", If(BondCode, "")).Select().FirstOrDefault()
            If bond Is Nothing Then Return result
            Dim accrued, yield, duration, convexity As Double
            BondMeasures(bond, EndDate, PriceCurr, accrued, yield, duration, convexity)
            Dim held As DataRow = StoreRows("spBondAnalytics", "qFundCode", FundCode, "qStockCode", BondCode, "qBenchmarkCode", BenchmarkCode).Select().FirstOrDefault()
            Dim face As Double = If(held Is Nothing, T1UFVChg, Num(held("UnitFaceValue")))
            Dim currency As String = SecurityField(BondCode, "StockCurrency", "aaBndSecurityPdf", "qStockCode")
            Dim rate As Double = ExchangeRate(Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", FundCode), currency, EndDate)
            If rate = 0 Then rate = 1
            Dim clean As Double = Math.Round(face * PriceCurr / 100 / rate, 2, MidpointRounding.AwayFromZero)
            Dim value As Double = clean + Math.Round(face * accrued / 100 / rate, 2, MidpointRounding.AwayFromZero)
            Dim issuer As String = If(Text(bond("qIssuerCode")), "")
            Dim rating As DataRow = StoreRows("aaBndRatingPdf", "qRank", If(Text(bond("qRank")), ""), "Agency", Desc("Rating", "aaAAAIssuerSdf", "qIssuerCode", issuer)).Select().FirstOrDefault()
            Dim row As DataRow = result.NewRow()
            Dim values As Object() = {"StockName", SecurityField(BondCode, "StockName", "aaBndSecurityPdf", "qStockCode"), "StockDesc", bond("Description"), "qAssetClass", bond("qAssetClass"), "StockCurrency", currency,
                "KLSESectorName", Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", bond("qKLSESector")), "CountryName", Desc("CountryName", "aaAAACountrySdf", "qCountryID", bond("qCountryID")),
                "IssuerName", Desc("IssuerName", "aaAAAIssuerSdf", "qIssuerCode", issuer), "IssuerGrpName", Desc("IssuerGrpName", "aaAAAIssuerGrpSdf", "qIssuerGrpCode", Desc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", issuer)),
                "Rating", If(rating Is Nothing, "", rating("Rating")), "RatingAgency", If(rating Is Nothing, "", rating("Agency")), "qProductType", SecurityField(BondCode, "qProductType", "aaBndSecurityPdf", "qStockCode"), "qRank", bond("qRank"),
                "ExchgRate", rate, "NAV", LatestNav(FundCode, EndDate), "PriceCurr", PriceCurr, "PurchaseYTM", PurchaseYTM, "CleanMVFC", clean, "AccruedInterest", value - clean, "MarketValueFC", value,
                "Coupon", Num(bond("Coupon")), "ExcelBasis", Num(bond("ExcelBasis")), "Frequency", Num(bond("Frequency")), "LCD", bond("LCD"), "NCD", bond("NCD"), "MaturityDate", bond("MaturityDate"),
                "Tenor", YearFraction(EndDate, CDate(ToType(bond("MaturityDate"), GetType(Date))), CInt(Num(bond("ExcelBasis")))), "MDuration", duration, "Convexity", convexity, "PVBP", Math.Round(duration * value / 10000, 2, MidpointRounding.AwayFromZero)}
            For i As Integer = 0 To values.Length - 2 Step 2
                row(CStr(values(i))) = ToType(If(values(i + 1), ""), result.Columns(CStr(values(i))).DataType)
            Next
            For Each horizon As String In {"", "M3", "M6", "M9", "M12", "M24", "M36"}
                row("YieldSpread" & horizon) = 0
                row("ProjPrice" & horizon) = PriceCurr
                If horizon <> "" Then row("MTenor" & horizon) = Val(horizon.Substring(1)) / 12
            Next
            result.Rows.Add(row)
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' A bond's (aaBndSecurityPdf) measures on the date at the clean price (per 100 of face): the interest accrued on
        ''' 100 of face (GetBndAccrInterest, from its last coupon date counted back from maturity, as CouponPeriod counts it), the yield of the price (GetBondYield), and at that
        ''' yield the modified duration and convexity, from its price (GetBondPrice) a basis point either side over the
        ''' price with interest; all 0 where it has matured or the price is none.
        ''' </summary>
        Private Shared Sub BondMeasures(ByVal bond As DataRow, ByVal onDate As Date, ByVal price As Double, ByRef accrued As Double, ByRef yield As Double, ByRef duration As Double, ByRef convexity As Double)
            Dim bonds As New RadarBondService()
            Dim maturity As Date = CDate(ToType(bond("MaturityDate"), GetType(Date)))
            Dim frequency As Integer = CInt(Num(bond("Frequency"))), basis As Integer = CInt(Num(bond("ExcelBasis")))
            Dim coupon As Decimal = CDec(Num(bond("Coupon")))
            accrued = 0 : yield = 0 : duration = 0 : convexity = 0
            If price <= 0 OrElse frequency <= 0 OrElse onDate >= maturity Then Return
            Dim coupons As Integer, run, period, toNext As Double, lastCoupon, nextCoupon As Date
            RadarBondService.CouponPeriod(onDate, maturity, frequency, basis, coupons, run, period, toNext, lastCoupon, nextCoupon)
            accrued = bonds.GetBndAccrInterest(onDate, lastCoupon, nextCoupon, coupon, frequency, basis, 0, 0, maturity, Nothing, Nothing)
            yield = bonds.GetBondYield(onDate, maturity, frequency, basis, coupon, CDec(price), False)
            Dim at = Function(y As Double) bonds.GetBondPrice(onDate, maturity, Text(frequency), Text(basis), Text(coupon), Text(y), False, onDate)
            duration = (at(yield - 0.0001) - at(yield + 0.0001)) / 0.0002 / (price + accrued)
            convexity = (at(yield - 0.0001) + at(yield + 0.0001) - 2 * at(yield)) / 0.00000001 / (price + accrued)
        End Sub

        Public Function GetCurFWDMaturityList(ByVal Cycle As String, ByVal FundCode As String) As DsProDevFo.pGetCurFWDMaturityListDataTable Implements IRadarDerivativeService.GetCurFWDMaturityList
            Return Filtered(New DsProDevFo.pGetCurFWDMaturityListDataTable, "qCycle", Cycle, "qFundCode", FundCode)
        End Function

        Public Function GetCurGrpID(ByVal FOGrpID As String) As DsProDevFo.FoCurOrderTrnDataTable Implements IRadarDerivativeService.GetCurGrpID
            Return Filtered(New DsProDevFo.FoCurOrderTrnDataTable, "qGroupID", FOGrpID)
        End Function

        Public Function GetCurHedgeFWDMstDrill(ByVal FundCode As String, ByVal Currency As String) As DsProDevFo.pGetCurHedgeFWDMstListDataTable Implements IRadarDerivativeService.GetCurHedgeFWDMstDrill
            Return Filtered(New DsProDevFo.pGetCurHedgeFWDMstListDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetCurHedgeOthMstDrill(ByVal FundCode As String, ByVal Currency As String) As DsProDevFo.pGetCurHedgeOthAssetMstListDataTable Implements IRadarDerivativeService.GetCurHedgeOthMstDrill
            Return Filtered(New DsProDevFo.pGetCurHedgeOthAssetMstListDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetCurrencyHedgeData(ByVal FundCode As String) As DsProDevFo.spFoFWDGetCurHedgeDataDataTable Implements IRadarDerivativeService.GetCurrencyHedgeData
            Return Filtered(New DsProDevFo.spFoFWDGetCurHedgeDataDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetFoCurOrdTrnByCurOrdID(ByVal qCurTrnID As String) As DsProDevFo.FoCurOrderTrnDataTable Implements IRadarDerivativeService.GetFoCurOrdTrnByCurOrdID
            Return Filtered(New DsProDevFo.FoCurOrderTrnDataTable, "qCurTrnID", qCurTrnID)
        End Function

        Public Function GetFundAnalyticsData(ByVal FundCode As String, ByVal SamStartDate As Date, ByVal SamEndDate As Date, ByVal SimMethod As String) As dsProRskPa.spFundAnalyticsDataTable Implements IRadarDerivativeService.GetFundAnalyticsData
            Return Filtered(New dsProRskPa.spFundAnalyticsDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetFundAnalyticsSingleStock(ByVal FundCode As String, ByVal StockCode As String, ByVal SamStartDate As Date, ByVal SamEndDate As Date) As dsProRskPa.spFundAnalyticsSingleStockDataTable Implements IRadarDerivativeService.GetFundAnalyticsSingleStock
            Return Filtered(New dsProRskPa.spFundAnalyticsSingleStockDataTable, "qFundCode", FundCode, "qStockCode", StockCode)
        End Function

        Public Function GetFundTWRR(ByVal FundCode As String, ByVal SamEndDate As Date) As dsProRskPa.sp_GetFundTWRRDataTable Implements IRadarDerivativeService.GetFundTWRR
            Return Filtered(New dsProRskPa.sp_GetFundTWRRDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetFWDTrnListValCode(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date) As DsProDevBo.pGetFWDTrnValCodeDataTable Implements IRadarDerivativeService.GetFWDTrnListValCode
            Return Filtered(New DsProDevBo.pGetFWDTrnValCodeDataTable, "qFundCode", FundCode, "qStockCode", StockCode, "TradeDate", TradeDate)
        End Function

        Public Function GetGENTrnListing(ByVal FundCode As String, ByVal StockCode As String, ByVal TradeDate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarDerivativeService.GetGENTrnListing
            ' The transactions of the fund and stock ("%%" any) traded on that date, but those reversed.
            Return RowsWhere(New DsProGenBo.BoAAAPositionTrnDataTable, Function(r) Matches(r, {"qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode), "TradeDate", TradeDate}) AndAlso Not Reversed(r))
        End Function

        Public Function GetLNKFoTrnByOrderID(ByVal OrderID As String) As DsProDevFo.FoLnkPositionTrnDataTable Implements IRadarDerivativeService.GetLNKFoTrnByOrderID
            Return Filtered(New DsProDevFo.FoLnkPositionTrnDataTable, "qLnkOrderID", OrderID)
        End Function

        Public Function GetLNKFoTrnByTrnID(ByVal TrnID As String) As DsProDevFo.FoLnkPositionTrnDataTable Implements IRadarDerivativeService.GetLNKFoTrnByTrnID
            Return Filtered(New DsProDevFo.FoLnkPositionTrnDataTable, "qLnkTrnID", TrnID)
        End Function

        Public Function GetLNKHoldingForMaturity(ByVal arg0 As String, ByVal FundCode As String, ByVal Cycle As String, ByVal arg3 As String, ByVal DerType As String) As DsProGenBo.pvBoAAAPositionMstHstGetDCIHoldingForMaturityDataTable Implements IRadarDerivativeService.GetLNKHoldingForMaturity
            ' The linked notes / DCIs of the fund ("%%": every fund) and type asked that are held and not yet matured, as they
            ' stand whichever the cycle: each deal booked (ProcessingService.LNKEvent) not reversed and with no maturity
            ' (LNKMaturity) not reversed, as its holding (the deal's ID its master) on the deal's terms, the interest it
            ' receives its maturity profit.
            Dim result As New DsProGenBo.pvBoAAAPositionMstHstGetDCIHoldingForMaturityDataTable
            For Each deal As DataRow In StoreRows("pvBoAAAPositionTrnGetTrnMstExt", "qFundCode", KeyOrAll(FundCode), "qDerType", AllOr(DerType), "qTrnCode", "LP").Rows
                If Reversed(deal) OrElse LNKMatured(Text(deal("qEventTrxID"))) Then Continue For
                Dim currency As String = If(Text(deal("SettCurrency")), ""), pair As String = If(Text(deal("qCurrencyPair")), "")
                Dim values As Object() = {"qMasterID", deal("qEventTrxID"), "ParcelID", deal("ParcelID"), "qFundCode", deal("qFundCode"), "qStockCode", deal("qStockCode"), "qDerType", deal("qDerType"), "qCPCode", deal("qCPCode"),
                    "UnderlyingAsset", deal("UnderlyingAsset"), "StockCurrency", SecurityField(Text(deal("qStockCode")), "StockCurrency", "aaDerSecurityPdf", "qStockCode"), "qCurrencyCode", currency, "qFloatCurrency", If(currency = "", "", pair.Replace(currency, "")),
                    "qCurrencyPair", pair, "SecondPrincipal", Num(deal("SecondPrincipal")), "CostSC", Num(deal("CostSC")), "UnitFaceValue", Num(deal("UnitFaceValue")), "PurchaseYTM", Num(deal("TranYTM")), "fRefPrice", Num(deal("fTranRefPrice")),
                    "MaturityProfit", Num(deal("CapValue")), "PurchaseDate", deal("TradeDate"), "LCD", deal("PayDate"), "NCD", deal("NCD"), "MaturityDate", deal("MaturityDate"), "DayCountBasis", Num(deal("DayCountBasis")), "ValCode", If(Text(deal("ValCode")), "")}
                Dim row As DataRow = result.NewRow()
                For i As Integer = 0 To values.Length - 2 Step 2
                    row(CStr(values(i))) = ToType(values(i + 1), result.Columns(CStr(values(i))).DataType)
                Next
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetLNKStatusDesc(ByVal Status As String) As String Implements IRadarDerivativeService.GetLNKStatusDesc
            ' Plain stand-in: the linked note statuses' descriptions are the server's own and no table here holds them.
            Return ""
        End Function

        Public Function GetLNKTrnListing(ByVal FundCode As String, ByVal TradeDate As Date, ByVal LP As String) As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable Implements IRadarDerivativeService.GetLNKTrnListing
            ' The deals of the fund ("%%": every fund) traded on the date under one of the transaction codes asked ("LP", or
            ' "LP|LM" to reverse), but those reversed, with the columns the deal entry loads a deal again from.
            Dim codes As String() = If(LP, "").Split("|"c)
            Dim result As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable = ListRows(New DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable, "qFundCode", KeyOrAll(FundCode))
            For Each row As DataRow In result.Select()
                If Reversed(row) OrElse Not codes.Any(Function(c) Same(row("qTrnCode"), c)) OrElse Not InRange(row, "TradeDate", TradeDate, TradeDate) Then result.Rows.Remove(row)
            Next
            Return result
        End Function

        Public Function GetSelectedYCurve(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.aaAAAYieldCurveHstDataTable Implements IRadarDerivativeService.GetSelectedYCurve
            Return FilteredBetween(New dsProRskPa.aaAAAYieldCurveHstDataTable, "ValueDate", StartDate, EndDate, "qBenchmarkCode", BenchmarkCode)
        End Function

        Public Function GetSimDailyStockRtn(ByVal GetDTStockCodeList As String) As dsProRskPa.pGetSimDailyStockRtnDataTable Implements IRadarDerivativeService.GetSimDailyStockRtn
            ' Every stock's daily returns: the caller joins them to the fund's stocks itself.
            Return Filtered(New dsProRskPa.pGetSimDailyStockRtnDataTable)
        End Function

        Public Function GetYieldCurveByDate(ByVal StartDate As Date, ByVal EndDate As Date, ByVal BenchmarkCode As String) As dsProRskPa.pGetYieldCurveByDateDataTable Implements IRadarDerivativeService.GetYieldCurveByDate
            Return Filtered(New dsProRskPa.pGetYieldCurveByDateDataTable, "qBenchmarkCode", BenchmarkCode)
        End Function

        Public Function LoadGENHoldingbyFundNStock(ByVal FundCode As String, ByVal StockCode As String) As DataTable Implements IRadarDerivativeService.LoadGENHoldingbyFundNStock
            ' The holdings of the stock, of the fund given (every fund for "%%"), each as it stands now (its latest row)
            ' with units held, as plain rows with the holdings' typed columns (the units as numbers: the screen adds them up).
            Dim held As DataTable = ListRows(New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
            Dim current As DataRow() = LatestHoldings("qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
            For Each row As DataRow In held.Rows.Cast(Of DataRow)().ToList()
                If Not current.Any(Function(c) Same(c("qMasterID"), row("qMasterID")) AndAlso Same(c("HistoryDate"), row("HistoryDate"))) OrElse Num(row("UnitFaceValue")) = 0 Then held.Rows.Remove(row)
            Next
            Dim result As New DataTable("BoAAAPositionMstHst")
            result.Merge(held)
            Return result
        End Function

        Public Function ReverseGENEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date) As Boolean Implements IRadarDerivativeService.ReverseGENEvent
            ' Each event ticked is marked reversed on the accounting date, so it leaves the listing, and its position's
            ' holding is worked out again from the events left; True when an event was reversed (none is when none was ticked).
            Dim reversed As Integer = 0
            For Each sent As DataRow In ToTable.Rows
                Dim eventID As String = Text(sent("qEventTrxID"))
                Dim stored As DataRow = StoreRows("BoAAAPositionTrn", "qEventTrxID", eventID).Select().FirstOrDefault()
                If eventID = "" OrElse stored Is Nothing Then Continue For
                Upsert("BoAAAPositionTrn", 1, "qEventTrxID", eventID, "ReversalFlag", 1, "RevDate", RevAccDate)
                GENHoldingFromEvents(Text(stored("qMasterID")))
                reversed += 1
            Next
            Return reversed > 0
        End Function

        Public Function ReverseLNKEvent(ByVal ToTable As DataTable, ByVal arg1 As Boolean, ByVal RevAccDate As Date, ByVal RevMatAccDate As Date) As Boolean Implements IRadarDerivativeService.ReverseLNKEvent
            ' Each deal ticked is marked reversed on the accounting date (a maturity on the maturity's), so it leaves the
            ' listing, and the holding it booked (ProcessingService.LNKEvent) leaves the fund view, or, a maturity
            ' (LNKMaturity) reversed, the holding it matured is back; True when a deal was reversed (none is when none was ticked).
            Dim reversed As Integer = 0
            For Each sent As DataRow In ToTable.Rows
                Dim eventID As String = Text(sent("qEventTrxID"))
                Dim stored As DataRow = StoreRows("pvBoAAAPositionTrnGetTrnMstExt", "qEventTrxID", If(eventID, "")).Select().FirstOrDefault()
                If eventID = "" OrElse stored Is Nothing Then Continue For
                Dim maturity As Boolean = Same(stored("qTrnCode"), "LM")
                Upsert("pvBoAAAPositionTrnGetTrnMstExt", 1, "qEventTrxID", eventID, "ReversalFlag", 1, "RevDate", If(maturity, RevMatAccDate, RevAccDate))
                If maturity Then LNKHolding(Text(stored("MasterBuyID"))) Else Delete("sp_GetDevMstFundView", "qMasterID", eventID)
                reversed += 1
            Next
            Return reversed > 0
        End Function

        Public Function RunBADeepMining(ByVal FundCode As String, ByVal DMStockCode As String, ByVal EndDate As Date, ByVal DMMDur As Double, ByVal calcDurTolerance As String, ByVal calcTop As String) As dsProRskPa.spBADeepMiningDataTable Implements IRadarDerivativeService.RunBADeepMining
            ' The bonds of the store (aaBndSecurityPdf) whose modified duration on the end date lies within the tolerance of
            ' the duration asked, the nearest first, at most the count asked, with their terms and their yield, duration and
            ' convexity (BondMeasures) at the price of the fund's analytic row of the bond; where the fund holds it not, at
            ' par (100), as no bond prices are stored.
            Dim result As New dsProRskPa.spBADeepMiningDataTable
            Dim found As New List(Of Tuple(Of Double, DataRow))
            For Each bond As DataRow In StoreRows("aaBndSecurityPdf").Rows
                Dim code As String = If(Text(bond("qStockCode")), "")
                Dim held As DataRow = StoreRows("spBondAnalytics", "qFundCode", FundCode, "qStockCode", code).Select().FirstOrDefault()
                Dim accrued, yield, duration, convexity As Double
                BondMeasures(bond, EndDate, If(held Is Nothing, 100, Num(held("PriceCurr"))), accrued, yield, duration, convexity)
                If duration = 0 OrElse Math.Abs(duration - DMMDur) > Num(calcDurTolerance) Then Continue For
                Dim row As DataRow = result.NewRow()
                Dim values As Object() = {"qStockCode", code, "StockName", SecurityField(code, "StockName", "aaBndSecurityPdf", "qStockCode"), "StockDesc", bond("Description"), "StockCurrency", SecurityField(code, "StockCurrency", "aaBndSecurityPdf", "qStockCode"),
                    "qAssetClass", bond("qAssetClass"), "KLSESectorName", Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", bond("qKLSESector")), "Coupon", Num(bond("Coupon")), "ExcelBasis", Num(bond("ExcelBasis")),
                    "Frequency", Num(bond("Frequency")), "MaturityDate", bond("MaturityDate"), "LCD", bond("LCD"), "NCD", bond("NCD"), "YTM", yield, "MDuration", duration, "Convexity", convexity}
                For i As Integer = 0 To values.Length - 2 Step 2
                    row(CStr(values(i))) = ToType(values(i + 1), result.Columns(CStr(values(i))).DataType)
                Next
                found.Add(Tuple.Create(Math.Abs(duration - DMMDur), row))
            Next
            For Each nearest In found.OrderBy(Function(f) f.Item1).Take(CInt(Num(calcTop)))
                result.Rows.Add(nearest.Item2)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function RunDeepMining(ByVal FundCode As String, ByVal SamEndDate As Date, ByVal ProductType As String, ByVal calcTargetPerc As String, ByVal calcTop As String) As dsProRskPa.spFADeepMiningDataTable Implements IRadarDerivativeService.RunDeepMining
            Return Filtered(New dsProRskPa.spFADeepMiningDataTable, "qFundCode", FundCode)
        End Function

        Public Sub SaveFoCurrencyOrderTrn(ByVal PlacementDT As DsProDevFo.FoCurOrderTrnDataTable) Implements IRadarDerivativeService.SaveFoCurrencyOrderTrn
            Save(PlacementDT)
        End Sub

        Public Function SaveFOFWDTrn(ByVal DTView As DataTable, ByVal arg1 As Boolean, ByVal arg2 As Boolean) As Boolean Implements IRadarDerivativeService.SaveFOFWDTrn
            Save(DTView)
            Return True
        End Function

        Public Function SaveLNKFoTrn(ByVal qLnkTrnID As String, ByVal qLnkOrderID As String, ByVal qFundCode As String, ByVal qCurrencyCode As String, ByVal qFloatCurrency As String, ByVal qStockCode As String, ByVal DefaultDate As Date, ByVal DefaultDate2 As Date, ByVal DefaultDate3 As Date, ByVal MaturityDate As Date, ByVal DefaultDate4 As Date, ByVal Tenor As Integer, ByVal gccAmount As Double, ByVal PurchaseYTM As Double, ByVal calcYTBank As Decimal, ByVal ExpiryRate As Decimal, ByVal fRefPrice As Decimal, ByVal MaturityProfit As Double, ByVal gccWSProfit As Double, ByVal MaturityProfit2 As Double, ByVal gccRepresentative As String, ByVal qCPCode As String, ByVal mmRemarks As String, ByVal TrnStatus As String, ByVal nLast As Double, ByVal arg25 As String, ByVal gccInstructionID As String, ByVal TreasuryDealer As String, ByVal qCurrencyPair As String, ByVal SettCurr As String, ByVal calcParticipateRate As Decimal, ByVal UnderlyingAsset As String, ByVal DayCountBasis As Integer, ByVal ValCode As String, ByVal qDerType As String, ByVal TrnCode As String, ByVal calcLNPrice As Decimal, Optional ByVal UnderlyingUnit As Double = 0, Optional ByVal ExchgRate As Double = 0, Optional ByVal MaturityProfit3 As Double = 0, Optional ByVal ConvertUnderlying As Boolean = False, Optional ByVal HandlingRate As Double = 0, Optional ByVal HandlingFee As Double = 0, Optional ByVal qMasterID As String = "") As Boolean Implements IRadarDerivativeService.SaveLNKFoTrn
            ' One line of a linked note / DCI order: a new line is added, a line saved again (its id) replaced; a status sent with
            ' no fund (the listing's cancel) changes the line's status alone. A cancel (C) keeps the current market yield it asks
            ' for (nLast). An order saved (O) holds, as the sample orders do, its yield to bank as the order's (OrderWSYield), its
            ' amount and yield as its principal and yield, and the underlying units, maturity interest and handling rate and fee
            ' sent where the deal entry sends its lines' (none for an order), which Allocation and the listings read. A line dealt
            ' (F, no maturity) keeps what the deal entry sends for it, which Allocation reopens and the listing and fund view show:
            ' its amount and yield as its principal and yield, its start settlement, expiry and settlement dates, its investment
            ' amount as its settlement amount (as sent: the cash the fund pays, negative), its underlying units, exchange rate,
            ' interest received and handling rate and fee. A maturity (LM) dealt names the holding it matures (qMasterID), whose
            ' maturity is booked on its trade date (LNKMaturity).
            If TrnStatus = "C" Then Upsert("FoLnkPositionTrn", 1, "qLnkTrnID", qLnkTrnID, "CurrentMktYield", nLast)
            If qFundCode = "" Then Return Upsert("FoLnkPositionTrn", 1, "qLnkTrnID", qLnkTrnID, "Uploaded", TrnStatus)
            Upsert("FoLnkPositionTrn", 1, "qLnkTrnID", qLnkTrnID, "qLnkOrderID", qLnkOrderID, "qFundCode", qFundCode, "BaseCurrency", qCurrencyCode, "AltCurrency", qFloatCurrency, "qStockCode", qStockCode, "TradeDate", DefaultDate, "MaturityDate", MaturityDate, "Tenor", Tenor,
                   "OrderPrincipalAmt", gccAmount, "OrderYield", PurchaseYTM, "WSYield", calcYTBank, "SpotPrice", ExpiryRate, "StrikePrice", fRefPrice, "WSProfit", gccWSProfit, "qRepresentativeID", gccRepresentative, "qCPCode", qCPCode, "Remarks", mmRemarks,
                   "Uploaded", TrnStatus, "qInstructionID", gccInstructionID, "TreasuryDealer", TreasuryDealer, "qCurrencyPair", qCurrencyPair, "SettCurrency", SettCurr, "fPriceMultiple", calcParticipateRate, "UnderlyingAsset", UnderlyingAsset, "ExcelBasis", DayCountBasis, "qDerType", qDerType, "qTrnCode", TrnCode, "LNPrice", calcLNPrice, "MaturityMasterID", qMasterID)
            If TrnStatus = "O" Then Upsert("FoLnkPositionTrn", 1, "qLnkTrnID", qLnkTrnID, "OrderWSYield", calcYTBank, "PrincipalAmt", gccAmount, "Yield", PurchaseYTM, "AltCurUFV", UnderlyingUnit, "MaturityProfit", MaturityProfit3, "HandlingRate", HandlingRate, "HandlingFee", HandlingFee)
            If TrnStatus = "F" AndAlso TrnCode <> "LM" Then Upsert("FoLnkPositionTrn", 1, "qLnkTrnID", qLnkTrnID, "PrincipalAmt", gccAmount, "Yield", PurchaseYTM, "ValueDate", DefaultDate2, "ExpiryDate", DefaultDate3, "PayDate", DefaultDate4,
                   "SettleAmount", MaturityProfit, "AltCurUFV", UnderlyingUnit, "ExchgRateSF", ExchgRate, "MaturityProfit", MaturityProfit3, "HandlingRate", HandlingRate, "HandlingFee", HandlingFee)
            If TrnCode = "LM" Then LNKMaturity(qMasterID, DefaultDate, DefaultDate2, ExpiryRate, ConvertUnderlying)
            Return True
        End Function

        Public Sub UpdateaaAAAYieldCurveHst(ByVal DTYieldCurve As dsProRskPa.aaAAAYieldCurveHstDataTable) Implements IRadarDerivativeService.UpdateaaAAAYieldCurveHst
            Save(DTYieldCurve)
        End Sub

        Public Sub UpdateFoCurOrdTrn(ByVal PlacementDT As DsProDevFo.FoCurOrderTrnDataTable) Implements IRadarDerivativeService.UpdateFoCurOrdTrn
            Save(PlacementDT)
        End Sub

        Public Sub UpdateFOLNKTran(ByVal DTFoTrn As DsProDevFo.FoLnkPositionTrnDataTable) Implements IRadarDerivativeService.UpdateFOLNKTran
            Save(DTFoTrn)
        End Sub

        Public Function UpdateFWDValCode(ByVal ToTable As DataTable, ByRef ErrMsg As String) As Boolean Implements IRadarDerivativeService.UpdateFWDValCode
            Save(ToTable)
            ErrMsg = ""
            Return True
        End Function

        Public Function UpdFWDMaturityAmt(ByVal DT As DataTable) As Boolean Implements IRadarDerivativeService.UpdFWDMaturityAmt
            ' Each forward sent keeps its maturity's settlement price and amount.
            For Each sent As DataRow In DT.Rows
                For Each row As DataRow In Table("pGetCurFWDMaturityList").Select().Where(Function(r) Same(r("qCurTrnID"), sent("qCurTrnID")))
                    For Each column As String In {"TranPrice", "SCNetProceed"}
                        If Not row.Table.Columns.Contains(column) Then row.Table.Columns.Add(column, GetType(String))
                        row(column) = ToType(sent(column), row.Table.Columns(column).DataType)
                    Next
                Next
            Next
            Table("pGetCurFWDMaturityList").AcceptChanges()
            Return True
        End Function

        Public Function GetLNKFoTrn() As DsProDevFo.FoLnkPositionTrnDataTable Implements IRadarDerivativeService.GetLNKFoTrn
            Return Filtered(New DsProDevFo.FoLnkPositionTrnDataTable)
        End Function

    End Class

End Namespace
