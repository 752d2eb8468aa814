' Stand-in for the application server: RadarBondService's bond holdings, as the sell screens list them to sell from.

Namespace Services

    Partial Public Class RadarBondService

        ''' <summary>
        ''' The parcels of the bond held (by the fund, where one is named) on the accounting date: each position's
        ''' last history row up to that day (BoAAAPositionMstHst) with units left, oldest purchase first. A row
        ''' names its position (qMasterID, also BndBuyTrnID, the purchase a sale is booked against), its parcel
        ''' (ParcelID, also ParcID), purchase date, units free to sell (TTLUnit: held less frozen), market value,
        ''' units frozen (TotalFreezeUnit: as repo collateral, BoCshCollateralMstTrn, or by a front office sale not
        ''' yet booked), price, purchase yield and the fund's unit trust flag, and comes in the allocation table of
        ''' the sell grid with the fund's veto and limit room (BndDTwithLimit): the sell grid is this table (List
        ''' Holding hands its own back), and its checks and Pro Rate Fill go by TTLUnit.
        ''' </summary>
        Private Function BondHoldings(ByVal stockCode As String, ByVal fundCode As String, ByVal accDate As Date, ByVal days As Integer, ByVal action As String) As DataTable
            Dim result As New DataTable("BoAAAPositionMstHst")
            For Each column As String In {"qMasterID", "BndBuyTrnID", "ParcelID", "ParcID", "qFundCode", "qStockCode", "qInvType"}
                result.Columns.Add(column, GetType(String))
            Next
            For Each column As String In {"TTLUnit", "NewMarketValueSC", "TotalFreezeUnit", "PriceCurr", "PurchaseYTM"}
                result.Columns.Add(column, GetType(Double))
            Next
            result.Columns.Add("PurchaseDate", GetType(Date))
            result.Columns.Add("MaturityDate", GetType(Date))
            result.Columns.Add("UTFlag", GetType(Integer))
            Dim held As IEnumerable(Of DataRow) = HoldingsOn(accDate, "qStockCode", stockCode, "qFundCode", If(String.IsNullOrEmpty(fundCode), Nothing, fundCode)).Where(Function(r) Num(r("UnitFaceValue")) > 0)
            For Each position As DataRow In held.OrderBy(Function(r) Text(r("PurchaseDate"))).ThenBy(Function(r) Text(r("qMasterID")))
                Dim row As DataRow = result.NewRow()
                For Each column As String In {"qMasterID", "ParcelID", "qFundCode", "qStockCode", "qInvType", "PurchaseDate", "MaturityDate", "PriceCurr", "PurchaseYTM"}
                    If position.Table.Columns.Contains(column) Then row(column) = ToType(position(column), result.Columns(column).DataType)
                Next
                row("BndBuyTrnID") = row("qMasterID")
                row("ParcID") = row("ParcelID")
                row("NewMarketValueSC") = If(position.Table.Columns.Contains("MarketValueSC"), Num(position("MarketValueSC")), 0)
                ' Frozen: the units held as repo collateral, and those of the front office sales of the position saved and
                ' not yet booked (Uploaded T) nor cancelled (C, AC, BC, OC), which the back office books against it.
                Dim pendingSales As Double = Table("FoBndPositionTrn").Select().Where(Function(t) Matches(t, {"BndBuyTrnID", Text(position("qMasterID"))}) AndAlso If(Text(t("qTrnCode")), "").ToUpper().EndsWith("S") AndAlso
                                                                                        Not {"T", "C", "AC", "BC", "OC"}.Contains(If(Text(t("Uploaded")), "").Trim().ToUpper())).Sum(Function(t) Num(t("FaceValue")))
                row("TotalFreezeUnit") = Table("BoCshCollateralMstTrn").Select().Where(Function(c) Matches(c, {"qMasterID", Text(position("qMasterID"))})).Sum(Function(c) Num(c("FaceValue"))) + pendingSales
                row("TTLUnit") = Num(position("UnitFaceValue")) - CDbl(row("TotalFreezeUnit"))
                row("UTFlag") = CInt(Num(Desc("UTFlag", "aaAAAFundSdf", "qFundCode", Text(position("qFundCode")))))
                result.Rows.Add(row)
            Next
            BndDTwithLimit(result, stockCode, "S", days, accDate, action, False, False)
            result.AcceptChanges()
            Return result
        End Function

    End Class

End Namespace
