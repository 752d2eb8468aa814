' Stand-in for the application server's RadarCashService: the cash fund view (CASH > Order Fund View), from the store.
Imports FendarenServiceRef.RS_RadarCash

Namespace Services

    Partial Public Class RadarCashService

        Public Function GetCshMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date) As DsProCshFo.GetCshMstFundViewDataTable Implements IRadarCashService.GetCshMstFundView
            ' The stored holding rows of the view that are of the group's funds.
            Return GroupRows(New DsProCshFo.GetCshMstFundViewDataTable, FundGrpCode)
        End Function

        ''' <summary>
        ''' The placements of the group's funds but the cancelled ones (GroupPlacements), which the fund view
        ''' adds to the holdings: each at its face value, cost (else its proceeds, else its face value), rate
        ''' (0 where none is stored), trade and maturity dates and exchange rate (1 where none is stored), with
        ''' the deposit's name, currency (else the placement's), asset class and sectors as its masters hold
        ''' them (aaAAASecuritySdf, else aaCshSecurityPdf).
        ''' </summary>
        Public Function GetCashByFundGrp(ByVal FundGrpCode As String) As DsProCshFo.FoCshFundViewDataTable Implements IRadarCashService.GetCashByFundGrp
            Dim result As New DsProCshFo.FoCshFundViewDataTable
            For Each placement As DataRow In GroupPlacements(FundGrpCode).Rows
                Dim stock As String = Text(placement("qStockCode"))
                Dim master = Function(c As String) SecurityField(stock, c, "aaCshSecurityPdf", "qCshLink")
                Dim row As DataRow = result.NewRow()
                row("qCshTrnID") = placement("qCshTrnID")
                row("qStockCode") = stock
                row("StockName") = master("StockName")
                row("StockCurrency") = If(master("StockCurrency") <> "", master("StockCurrency"), If(Text(placement("SettCurrency")), ""))
                row("qAssetClass") = master("qAssetClass")
                row("qIntSector") = master("qIntSector")
                row("qKLSESector") = master("qKLSESector")
                row("SectorName") = Desc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", master("qKLSESector"))
                row("FaceValue") = Num(placement("FaceValue"))
                row("Cost") = {Num(placement("Cost")), Num(placement("Proceed")), Num(placement("FaceValue"))}.FirstOrDefault(Function(v) v <> 0)
                row("Rate") = Num(placement("Rate"))
                row("ExchgRateSF") = If(Num(placement("ExchgRateSF")) > 0, Num(placement("ExchgRateSF")), 1)
                row("TradeDate") = placement("TradeDate")
                row("MaturityDate") = placement("MaturityDate")
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

    End Class

End Namespace
