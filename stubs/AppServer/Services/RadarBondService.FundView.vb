' Stand-in for the application server's RadarBondService: the bond fund view (BOND > Order Fund View), from the store.
Imports FendarenServiceRef.RS_RadarBond

Namespace Services

    Partial Public Class RadarBondService

        Public Function GetBondMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date, ByVal ProductType As String) As DsProBndBo.sp_GetBndMstFundViewDataTable Implements IRadarBondService.GetBondMstFundView
            ' The stored holding rows of the view that are of the group's funds, in the product.
            Return GroupRows(New DsProBndBo.sp_GetBndMstFundViewDataTable, FundGrpCode, "qProductType", ProductType)
        End Function

        ''' <summary>
        ''' The bond orders and trades of the group's funds (FoBndPositionTrn, not cancelled), which the fund
        ''' view adds to the holdings: each at its face value, price and cost as dealt (a sale, trade code
        ''' ending in S, as negative face, cost and interest) and its rate (1 where none is stored), with the
        ''' bond's name, currency, asset class and sectors as its masters hold them, and worked out on its
        ''' value date (else its payment, settlement or trade date, else the business date) from the bond's
        ''' coupon, frequency, day-count basis and maturity (aaBndSecurityPdf): the interest accrued
        ''' (GetBndAccrInterest), the yield of its price (a fraction: GetBondYield, or for a short-term bond,
        ''' Term 0, GetShortTermBndYield), the years to maturity and the change of its price on 100 of face
        ''' for a basis point of yield (PVBP).
        ''' </summary>
        Public Function GetFoBondFundView(ByVal FundGrpCode As String) As dsProBndFo.FoBndFundViewDataTable Implements IRadarBondService.GetFoBondFundView
            Dim funds As HashSet(Of String) = GroupFunds(FundGrpCode)
            Dim result As New dsProBndFo.FoBndFundViewDataTable
            For Each order As DataRow In Table("FoBndPositionTrn").Select().Where(Function(r) OfFunds(r, funds))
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
                row("BndBuyTrnID") = If(Text(field("qBndTrnID")), "")
                row("qStockCode") = stock
                row("StockName") = master("StockName")
                row("StockCurrency") = master("StockCurrency")
                row("qAssetClass") = master("qAssetClass")
                row("qIntSector") = master("qIntSector")
                row("qKLSESector") = master("qKLSESector")
                row("SectorName") = Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", master("qKLSESector"))
                row("FaceValue") = sign * face
                row("Price") = price
                row("Cost") = sign * cost
                row("AccInt") = sign * accrued
                row("ExchgRateSF") = If(Num(field("ExchgRateSF")) > 0, Num(field("ExchgRateSF")), 1)
                row("Yield") = yield
                row("MaturityDate") = maturity
                row("Tenor") = years
                row("PVBP") = pvbp
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

    End Class

End Namespace
