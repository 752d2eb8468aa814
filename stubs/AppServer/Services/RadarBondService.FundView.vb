' Stand-in for the application server's RadarBondService: the bond fund view (BOND > Order Fund View), from the store.
Imports FendarenServiceRef.RS_RadarBond

Namespace Services

    Partial Public Class RadarBondService

        Public Function GetBondMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date, ByVal ProductType As String) As DsProBndBo.sp_GetBndMstFundViewDataTable Implements IRadarBondService.GetBondMstFundView
            ' The stored holding rows of the view that are of the group's funds, in the product.
            Return GroupRows(New DsProBndBo.sp_GetBndMstFundViewDataTable, FundGrpCode, "qProductType", ProductType)
        End Function

        ''' <summary>The bond orders and trades of the group's funds (not cancelled), which the fund view adds to the holdings.</summary>
        Public Function GetFoBondFundView(ByVal FundGrpCode As String) As dsProBndFo.FoBndFundViewDataTable Implements IRadarBondService.GetFoBondFundView
            Dim funds As HashSet(Of String) = GroupFunds(FundGrpCode)
            Return BondTrades(New dsProBndFo.FoBndFundViewDataTable, Function(r) OfFunds(r, funds))
        End Function

        ''' <summary>
        ''' The bond orders and trades (FoBndPositionTrn) picked, as the fund and stock views list them: each
        ''' at its face value, price and cost as dealt (a sale, trade code ending in S, as negative face, cost
        ''' and interest) and its rate (1 where none is stored), with the
        ''' bond's name, currency, asset class and sectors as its masters hold them, and worked out on its
        ''' value date (else its payment, settlement or trade date, else the business date) from the bond's
        ''' coupon, frequency, day-count basis and maturity (aaBndSecurityPdf): the interest accrued
        ''' (GetBndAccrInterest), the yield of its price (a fraction: GetBondYield, or for a short-term bond,
        ''' Term 0, GetShortTermBndYield), the years to maturity and the change of its price on 100 of face
        ''' for a basis point of yield (PVBP).
        ''' </summary>
        Private Function BondTrades(Of T As DataTable)(ByVal result As T, ByVal picked As Func(Of DataRow, Boolean)) As T
            For Each order As DataRow In Table("FoBndPositionTrn").Select().Where(picked)
                Dim field = Function(c As String) If(order.Table.Columns.Contains(c), order(c), DBNull.Value)
                Dim stock As String = Text(order("qStockCode"))
                Dim bond = Function(c As String) Desc(c, "aaBndSecurityPdf", "qStockCode", stock)
                Dim master = Function(c As String) SecurityField(stock, c, "aaBndSecurityPdf", "qStockCode")
                Dim sign As Integer = If(If(Text(field("qTrnCode")), "").Trim().EndsWith("S", StringComparison.OrdinalIgnoreCase), -1, 1)
                Dim face As Double = If(Num(field("FaceValue")) <> 0, Num(field("FaceValue")), Num(field("OrderQty")))
                Dim price As Double = If(Num(field("Price")) <> 0, Num(field("Price")), Num(field("OrderPrice")))
                Dim cost As Double = {Num(field("Cost")), Num(field("Proceed")), face * price / 100}.FirstOrDefault(Function(v) v <> 0)
                Dim dated As Object = {"ValueDate", "PaymentDate", "SettleDate", "TradeDate"}.Select(Function(c) field(c)).FirstOrDefault(Function(v) Not IsDBNull(v))
                Dim valueDate As Date = If(dated Is Nothing, BizDate(0, 0), CDate(ToType(dated, GetType(Date))))
                Dim maturity As Date = CDate(ToType(If(bond("MaturityDate") <> "", bond("MaturityDate"), Text(field("MaturityDate"))), GetType(Date)))
                Dim coupon As Decimal = CDec(Num(bond("Coupon")))
                Dim frequency As Integer = CInt(Num(bond("Frequency")))
                Dim basis As Integer = CInt(Num(bond("ExcelBasis")))
                Dim accrued, yield, pvbp, years As Double
                If frequency > 0 AndAlso valueDate < maturity Then
                    Dim coupons As Integer, run, period, toNext As Double, lastCoupon, nextCoupon As Date
                    CouponPeriod(valueDate, maturity, frequency, basis, coupons, run, period, toNext, lastCoupon, nextCoupon)
                    accrued = Math.Round(GetBndAccrInterest(valueDate, lastCoupon, nextCoupon, coupon, frequency, basis, 0, 0, maturity, Nothing, Nothing) * face / 100, 2, MidpointRounding.AwayFromZero)
                    years = YearFraction(valueDate, maturity, basis)
                    If bond("Term").Trim() = "0" Then
                        yield = GetShortTermBndYield(valueDate, maturity, basis, CDec(price))
                        pvbp = years / 100
                    Else
                        yield = GetBondYield(valueDate, maturity, frequency, basis, coupon, CDec(price), False)
                        pvbp = (BondPrice(valueDate, maturity, coupon, yield - 0.0001, frequency, basis) - BondPrice(valueDate, maturity, coupon, yield + 0.0001, frequency, basis)) / 2
                    End If
                End If
                Dim row As DataRow = result.NewRow()
                Dim put = Sub(c As String, v As Object) If result.Columns.Contains(c) Then row(c) = If(result.Columns(c).DataType Is GetType(String), ToType(v, GetType(String)), v)
                put("BndBuyTrnID", If(Text(field("qBndTrnID")), ""))
                put("qFundCode", field("qFundCode"))
                put("qStockCode", stock)
                put("StockName", master("StockName"))
                put("StockCurrency", master("StockCurrency"))
                put("qAssetClass", master("qAssetClass"))
                put("qIntSector", master("qIntSector"))
                put("qKLSESector", master("qKLSESector"))
                put("SectorName", Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", master("qKLSESector")))
                put("FaceValue", sign * face)
                put("Price", price)
                put("Cost", sign * cost)
                put("AccInt", sign * accrued)
                put("ExchgRateSF", If(Num(field("ExchgRateSF")) > 0, Num(field("ExchgRateSF")), 1))
                put("Yield", yield)
                put("MaturityDate", maturity)
                put("Tenor", years)
                put("PVBP", pvbp)
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

    End Class

End Namespace
