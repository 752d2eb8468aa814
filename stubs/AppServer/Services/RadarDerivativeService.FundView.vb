' Stand-in for the application server's RadarDerivativeService: the derivative fund view (DERIVATIVE > Fund View), from the store.
Imports FendarenServiceRef.RS_RadarDerivative

Namespace Services

    Partial Public Class RadarDerivativeService

        ''' <summary>
        ''' The stored holding rows of the view that are of the group's funds, and the group's linked notes
        ''' (FoLnkPositionTrn, not cancelled) as pending rows (TTrade 1) valued from their deal as the view's
        ''' other pending rows are, at cost: at their principal (else the principal ordered), settlement amount
        ''' (its size: a deal's is stored as the cash paid, negative; else the principal) at their rate, maturity
        ''' and strike price, with no gain or loss. A maturity order (LM) is none: it is booked as it is saved
        ''' (SaveLNKFoTrn), taking its holding off the view.
        ''' </summary>
        Public Function GetDEVMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date) As DsProDevFo.sp_GetDevMstFundViewDataTable Implements IRadarDerivativeService.GetDEVMstFundView
            Dim funds As HashSet(Of String) = GroupFunds(FundGrpCode)
            Dim result As DsProDevFo.sp_GetDevMstFundViewDataTable = GroupRows(New DsProDevFo.sp_GetDevMstFundViewDataTable, FundGrpCode)
            Dim notes As New DsProDevFo.FoDevMstFundViewDataTable
            For Each order As DataRow In Table("FoLnkPositionTrn").Select().Where(Function(r) OfFunds(r, funds) AndAlso Not Same(Stored(r, "qTrnCode"), "LM"))
                Dim principal As Double = If(Num(Stored(order, "PrincipalAmt")) <> 0, Num(Stored(order, "PrincipalAmt")), Num(Stored(order, "OrderPrincipalAmt")))
                AddOrderRow(notes, "LNK", order, principal, If(Num(Stored(order, "SettleAmount")) <> 0, Math.Abs(Num(Stored(order, "SettleAmount"))), principal), Stored(order, "MaturityDate"), Num(Stored(order, "StrikePrice")))
            Next
            For Each note As DataRow In notes.Rows
                Dim row As DataRow = result.NewRow()
                For Each column As String In {"qProductType", "qStockCode", "qDerType", "StockName", "StockCurrency", "qAssetClass", "qKLSESector", "SectorName", "MaturityDate"}
                    row(column) = note(column)
                Next
                Dim face As Double = Num(note("FaceValue")), settled As Double = Num(note("SettleAmount")), cost As Double = settled / Num(note("ExchgRateSF"))
                row("PurchaseDate") = note("TradeDate")
                row("UnitFaceValue") = face
                row("RefPrice") = note("RefPriceRetail")
                row("CostSC") = settled
                row("CostFC") = cost
                row("MarketValueFC") = cost
                row("AvgCost") = If(face = 0, 0, cost / face)
                row("AvgCostSC") = If(face = 0, 0, settled / face)
                For Each column As String In {"AccruedInterest", "Price", "PurchaseYTM", "ValueYTM", "UnGnL", "FreezeUnit"}
                    row(column) = 0
                Next
                row("TTrade") = 1
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' The derivative orders of the group's funds (not cancelled), which the fund view adds to the
        ''' holdings: the currency forward orders (FoCurOrderTrn of product FWD) at their face value, maturity
        ''' and reference price. The linked notes are the view's own pending rows (GetDEVMstFundView).
        ''' </summary>
        Public Function GetFoDEVMstFundView(ByVal FundGrpCode As String) As DsProDevFo.FoDevMstFundViewDataTable Implements IRadarDerivativeService.GetFoDEVMstFundView
            Dim funds As HashSet(Of String) = GroupFunds(FundGrpCode)
            Dim result As New DsProDevFo.FoDevMstFundViewDataTable
            For Each order As DataRow In Table("FoCurOrderTrn").Select().Where(Function(r) OfFunds(r, funds) AndAlso Matches(r, {"qProductType", "FWD"}))
                AddOrderRow(result, "FWD", order, Num(Stored(order, "DEV_FaceValue")), Stored(order, "SettledAmt"),
                            If(IsDBNull(Stored(order, "DEV_MaturityDate")), Stored(order, "MaturityDate"), Stored(order, "DEV_MaturityDate")), Num(Stored(order, "RefPriceRetail")))
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' The fund's holding of a linked note / DCI deal booked (ProcessingService.LNKEvent) in the view, the deal's ID
        ''' its master, valued at its cost as the view's pending notes are: its principal, the amount invested at the
        ''' deal's rate, its maturity and strike price, with no gain or loss.
        ''' </summary>
        Friend Shared Sub LNKHolding(ByVal eventID As String)
            Dim deal As DataRow = StoreRows("pvBoAAAPositionTrnGetTrnMstExt", "qEventTrxID", eventID).Select().First()
            Dim stock As String = Text(deal("qStockCode"))
            Dim master = Function(c As String) SecurityField(stock, c, "aaDerSecurityPdf", "qStockCode")
            Dim face As Double = Num(deal("SecondPrincipal")), invested As Double = Num(deal("CostSC")), rate As Double = Num(deal("ExchgRateSF"))
            Upsert("sp_GetDevMstFundView", 1, "qMasterID", eventID, "qFundCode", deal("qFundCode"), "qProductType", "LNK", "qStockCode", stock, "qDerType", deal("qDerType"), "StockName", master("StockName"),
                   "StockCurrency", master("StockCurrency"), "qAssetClass", master("qAssetClass"), "qKLSESector", master("qKLSESector"), "SectorName", Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", master("qKLSESector")),
                   "PurchaseDate", deal("TradeDate"), "MaturityDate", deal("MaturityDate"), "UnitFaceValue", face, "RefPrice", deal("fTranRefPrice"), "CostSC", invested, "CostFC", invested / rate, "MarketValueFC", invested / rate,
                   "AvgCost", If(face = 0, 0, invested / rate / face), "AvgCostSC", If(face = 0, 0, invested / face), "AccruedInterest", 0, "Price", 0, "PurchaseYTM", 0, "ValueYTM", 0, "UnGnL", 0, "FreezeUnit", 0, "TTrade", 0)
        End Sub

        ''' <summary>
        ''' Adds the order to the fund view's orders at the amounts given, with its trade date, rate (1 where
        ''' none is stored), derivative type (the order's, else the security's) and the security's name,
        ''' currency, asset class and sector as its masters hold them (aaAAASecuritySdf, else aaDerSecurityPdf).
        ''' </summary>
        Private Shared Sub AddOrderRow(ByVal result As DsProDevFo.FoDevMstFundViewDataTable, ByVal productType As String, ByVal order As DataRow, ByVal faceValue As Double, ByVal settleAmount As Object, ByVal maturityDate As Object, ByVal refPrice As Double)
            Dim stock As String = Text(order("qStockCode"))
            Dim master = Function(c As String) SecurityField(stock, c, "aaDerSecurityPdf", "qStockCode")
            Dim row As DataRow = result.NewRow()
            row("qProductType") = productType
            row("qStockCode") = stock
            row("qDerType") = If(Text(Stored(order, "qDerType")), master("qDerType"))
            row("StockName") = master("StockName")
            row("StockCurrency") = master("StockCurrency")
            row("qAssetClass") = master("qAssetClass")
            row("qKLSESector") = master("qKLSESector")
            row("SectorName") = Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", master("qKLSESector"))
            row("TradeDate") = ToType(Stored(order, "TradeDate"), GetType(Date))
            row("MaturityDate") = ToType(maturityDate, GetType(Date))
            row("FaceValue") = faceValue
            row("SettleAmount") = ToType(settleAmount, GetType(Double))
            row("ExchgRateSF") = If(Num(Stored(order, "ExchgRateSF")) > 0, Num(Stored(order, "ExchgRateSF")), 1)
            row("RefPriceRetail") = refPrice
            result.Rows.Add(row)
        End Sub

        ''' <summary>The row's value of the column, DBNull where its table has no such column.</summary>
        Private Shared Function Stored(ByVal row As DataRow, ByVal column As String) As Object
            Return If(row.Table.Columns.Contains(column), row(column), DBNull.Value)
        End Function

    End Class

End Namespace
