Imports DevExpress.XtraGrid

' The four Order Fund Views (equity, bond, cash, derivative) of fund group GRP01
' (FUND01, FUND02), driven through the screen as each ribbon handler opens it.
Public Class JobsOrderFundViewTests

    Private Shared Function UniqueCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
    End Function

    ' Opens the fund view of the product for the fund group (GRP01 unless told) and answers the holdings
    ' grid's table and the asset classes listed.
    Private Shared Function FundView(ByVal productType As String, ByVal title As String, Optional ByRef classes As List(Of String) = Nothing, Optional ByVal fundGroup As String = "GRP01") As DataTable
        Dim screen As New ObreRo.UcRPFundView
        screen.Set_ProductType(productType)
        Dim rows As DataTable = Nothing, listed As List(Of String) = Nothing
        OpenTab(screen, title, Sub()
                                   Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbFundGrpCode").SetMyValue(fundGroup)
                                   rows = CType(Find(Of GridControl)(screen, "GridStock").DataSource, DataTable)
                                   listed = ListedIn(Find(Of GridControl)(screen, "GridAssetClass"), "AssetClass")
                               End Sub)
        Assert.Empty(Messages)
        Assert.NotNull(rows)
        classes = listed
        Return rows
    End Function

    ' EQUITY > Order Fund View: a pending sell is costed at the group's average cost of the stock
    ' (FUND02's 5347 holdings, 440,450 for 39,500 units: 11.1506; FUND01's and FUND02's 6888, 126,760 for
    ' 32,000 units: 3.96125), an allocated sell stored without an
    ' order price (ORD11F0002) is valued at its allocated units and price, and the pending orders carry
    ' their stocks' asset class. The settled rows are the group's positions on the date, one a stock
    ' with its sector: 6888 32,000 at 4.10 (131,200), 3182 2,000, 4707 20,000, 5347 39,500 and 1155 20,000.
    <Fact>
    Public Sub EquityFundViewCostsAPendingSellAtTheAverageCost()
        SignIn()
        Dim classes As List(Of String) = Nothing
        Dim rows As DataTable = FundView("EQT", "Equity-Fund View", classes)
        Dim sell As DataRow = Assert.Single(rows.Select("TTrade = 1 AND qStockCode = '5347' AND UnitFaceValue = -20000"))
        Assert.Equal(11.1506, CDbl(sell("AvgCost")), 4)
        Assert.Equal(-20000 * CDbl(sell("AvgCost")), CDbl(sell("CostFC")), 2)
        Assert.Equal(-224000.0, CDbl(sell("MarketValueFC")))
        Assert.Equal(224000 - 20000 * CDbl(sell("AvgCost")), CDbl(sell("UnGnL")), 2)
        Assert.Equal(3.96125, CDbl(Assert.Single(rows.Select("TTrade = 1 AND qStockCode = '6888' AND UnitFaceValue = -15000"))("AvgCost")), 5)
        Dim unpriced As DataRow = Assert.Single(rows.Select("TTrade = 1 AND qStockCode = '5347' AND UnitFaceValue = -5000"))
        Assert.Equal(-51000.0, CDbl(unpriced("MarketValueFC")))
        Assert.Equal({"EQT"}, rows.Select("TTrade = 1 AND qStockCode IN ('6888', '3182', '5225', '5819')").Select(Function(r) CStr(r("qAssetClass"))).Distinct().ToArray())
        Assert.DoesNotContain("", classes)
        Dim settled As String() = rows.Select("TTrade = 0", "qStockCode").Select(Function(r) String.Join("/", r("qStockCode"), CDec(r("UnitFaceValue")), r("SectorName"))).ToArray()
        Assert.Equal({"1155/20000/Financial services", "3182/2000/Consumer products", "4707/20000/Consumer products", "5347/39500/Utilities", "6888/32000/Telecommunications and media"}, settled)
        Dim held As DataRow = rows.Select("TTrade = 0 AND qStockCode = '6888'").Single()
        Assert.Equal(4.1D, CDec(held("Price")))
        Assert.Equal(131200.0, CDbl(held("MarketValueFC")))
        Assert.Equal(126760D, CDec(held("CostFC")))
        ' FUND01's 4707 is costed at its equity holding's average, 97.00, not offset by its SBL lending position.
        Assert.Equal(97.0, CDbl(rows.Select("TTrade = 0 AND qStockCode = '4707'").Single()("AvgCost")))
    End Sub

    ' BOND > Order Fund View: a bond order of the group's funds is listed with the bond's name, asset
    ' class and sector and worked out on its value date: MGS2030 (3.9% yearly, actual/actual) bought at
    ' 101.25 for value 16 Sep 2027 yields 3.4106% and accrues 9,909.84 on 1,000,000, 2.7461 years from
    ' maturity; a sale lists as negative. The stored view rows that name no fund are not GRP01's.
    <Fact>
    Public Sub BondFundViewWorksOutAnOrderOnItsValueDate()
        SignIn()
        Dim buy As String = UniqueCode("J57B"), sell As String = UniqueCode("J57S")
        AppServer.Store.Insert("FoBndPositionTrn", "qBndTrnID", buy, "qFundCode", "FUND01", "qStockCode", "MGS2030", "qTrnCode", "BP", "TradeDate", New Date(2027, 9, 14), "ValueDate", New Date(2027, 9, 16),
                               "FaceValue", 1000000, "Price", 101.25, "Cost", 1012500)
        AppServer.Store.Insert("FoBndPositionTrn", "qBndTrnID", sell, "qFundCode", "FUND02", "qStockCode", "MGS2030", "qTrnCode", "BS", "TradeDate", New Date(2027, 9, 14), "ValueDate", New Date(2027, 9, 16),
                               "FaceValue", 200000, "Price", 101.25, "Cost", 202500)
        Dim rows As DataTable
        Try
            rows = FundView("BND", "Bond-Fund View")
        Finally
            AppServer.Store.Delete("FoBndPositionTrn", "qBndTrnID", buy)
            AppServer.Store.Delete("FoBndPositionTrn", "qBndTrnID", sell)
        End Try
        Dim bought As DataRow = Assert.Single(rows.Select("qMasterID = '" & buy & "'"))
        Assert.Equal("Malaysian Government Securities 2030", CStr(bought("StockName")))
        Assert.Equal("BND", CStr(bought("qAssetClass")))
        Assert.Equal("GOVT", CStr(bought("qIntSector")))
        Assert.Equal(1012500D, CDec(bought("CostFC")))
        Assert.Equal(3.4106, CDbl(bought("PurchaseYTM")), 4)
        Assert.Equal(9909.84D, CDec(bought("AccruedInterest")))
        Assert.Equal(2.7461, CDbl(bought("Tenor")), 4)
        Assert.Equal(0.0261, CDbl(bought("PVBP")), 4)
        Dim sold As DataRow = Assert.Single(rows.Select("qMasterID = '" & sell & "'"))
        Assert.Equal(-200000D, CDec(sold("UnitFaceValue")))
        Assert.Equal(-202500D, CDec(sold("CostFC")))
        Assert.Equal(-1981.97D, CDec(sold("AccruedInterest")))
        Assert.Empty(rows.Select("qMasterID LIKE 'MID02%'"))
    End Sub

    ' CASH > Order Fund View: a placement of the group's funds is listed with its deposit's name,
    ' currency and asset class (FDP*MYR*CPP5), at its cost and its rate as a percentage. A placement in
    ' another currency is valued at the stored rate: FUND02's USD 20,000 (1 MYR = 0.8 USD) at 25,000, and
    ' GRP02's FUND03 (a USD fund) MYR 30,000 (1 USD = 1.25 MYR) at 24,000.
    <Fact>
    Public Sub CashFundViewListsAPlacementWithItsDeposit()
        SignIn()
        Dim placement As String = UniqueCode("J57C")
        AppServer.Store.Insert("FoCshPositionTrn", "qCshTrnID", placement, "qFundCode", "FUND02", "qCPCode", "CPP5", "qCshType", "FDP", "qStockCode", "FDP*MYR*CPP5", "SettCurrency", "MYR",
                               "FaceValue", 250000, "Cost", 250000, "Rate", 0.0375, "ExchgRateSF", 1, "TradeDate", New Date(2027, 2, 15), "MaturityDate", New Date(2027, 5, 17))
        Dim rows As DataTable
        Try
            rows = FundView("CSH", "Cash-Fund View")
        Finally
            AppServer.Store.Delete("FoCshPositionTrn", "qCshTrnID", placement)
        End Try
        Dim placed As DataRow = Assert.Single(rows.Select("qMasterID = '" & placement & "'"))
        Assert.Equal("Fixed deposit MYR CPP5", CStr(placed("StockName")))
        Assert.Equal("MYR", CStr(placed("StockCurrency")))
        Assert.Equal("CSH", CStr(placed("qAssetClass")))
        Assert.Equal(250000D, CDec(placed("CostFC")))
        Assert.Equal(250000.0, CDbl(placed("MarketValueFC")))
        Assert.Equal(3.75, CDbl(placed("PurchaseYTM")), 6)
        Assert.Equal(New Date(2027, 5, 17), CDate(placed("MaturityDate")))
        Assert.Equal(25000.0, CDbl(Assert.Single(rows.Select("qMasterID = 'CSH260103001'"))("MarketValueFC")))
        Dim other As DataRow = Assert.Single(FundView("CSH", "Cash-Fund View", Nothing, "GRP02").Select("qMasterID = 'CSH260104001'"))
        Assert.Equal({30000.0, 24000.0}, {CDbl(other("UnitFaceValue")), CDbl(other("MarketValueFC"))})
    End Sub

    ' DERIVATIVE > Fund View: the group's currency forward and linked note orders are listed with their
    ' securities' names and asset class, the note at its settlement amount and strike price, valued at
    ' that cost (no loss); the stored view rows that name no fund are not GRP01's.
    <Fact>
    Public Sub DerivativeFundViewListsTheForwardAndLinkedNoteOrders()
        SignIn()
        Dim forward As String = UniqueCode("J57F"), note As String = UniqueCode("J57L")
        AppServer.Store.Insert("FoCurOrderTrn", "qCurTrnID", forward, "qFundCode", "FUND02", "qProductType", "FWD", "qStockCode", "DCF*USD*MYR*CUST01", "qTrnCode", "WO",
                               "TradeDate", New Date(2027, 2, 1), "DEV_MaturityDate", New Date(2027, 8, 2), "DEV_FaceValue", 75310, "RefPriceRetail", 4.15)
        AppServer.Store.Insert("FoLnkPositionTrn", "qLnkTrnID", note, "qFundCode", "FUND02", "qStockCode", "DLN*MYR*B01", "qDerType", "DLN", "qTrnCode", "LP",
                               "TradeDate", New Date(2027, 2, 1), "MaturityDate", New Date(2027, 5, 3), "PrincipalAmt", 40270, "SettleAmount", 40270, "StrikePrice", 4.3, "ExchgRateSF", 1)
        Dim rows As DataTable
        Try
            rows = FundView("DEV", "Derivative-Fund View")
        Finally
            AppServer.Store.Delete("FoCurOrderTrn", "qCurTrnID", forward)
            AppServer.Store.Delete("FoLnkPositionTrn", "qLnkTrnID", note)
        End Try
        Dim fwd As DataRow = Assert.Single(rows.Select("qProductType = 'FWD' AND UnitFaceValue = 75310"))
        Assert.Equal("Currency forward USD MYR CUST01", CStr(fwd("StockName")))
        Assert.Equal("DEV", CStr(fwd("qAssetClass")))
        Assert.Equal(4.15D, CDec(fwd("RefPrice")))
        Assert.Equal(New Date(2027, 8, 2), CDate(fwd("MaturityDate")))
        Dim lnk As DataRow = Assert.Single(rows.Select("qProductType = 'LNK' AND UnitFaceValue = 40270"))
        Assert.Equal("Dual currency note MYR BRK01", CStr(lnk("StockName")))
        Assert.Equal("DEV", CStr(lnk("qAssetClass")))
        Assert.Equal("DLN", CStr(lnk("qDerType")))
        Assert.Equal({40270D, 40270D, 0D}, {CDec(lnk("CostFC")), CDec(lnk("MarketValueFC")), CDec(lnk("UnGnL"))})
        Assert.Equal(4.3D, CDec(lnk("RefPrice")))
        Assert.Empty(rows.Select("qMasterID LIKE 'MID06%'"))
    End Sub

End Class
