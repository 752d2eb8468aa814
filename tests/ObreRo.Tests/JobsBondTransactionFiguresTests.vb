' Drives the bond transaction screen as a user would: it sets editors found by name, then invokes
' each one's focus-lost handling by reflection, and reads back the figures the screen fills in.
' One test checks the long-term flag for two stocks and the discount yield worked from a
' short-term bond's price. The other two check how a pro-rate fill spreads a total face value over
' sell parcels placed in the grid's table, the last with the grid view sorted. Each test signs in
' first, does all its editing inside the callback passed to OpenTab, and asserts after it returns.
Imports DevExpress.XtraEditors
Imports ObreRo

' The bond figures the server works out, through the bond transaction screen.
Public Class JobsBondTransactionFiguresTests

    ' BOND > Bond Transaction: GII2031 shows as a long-term bond (True), MGS2027 as a short-term one, priced
    ' as a discount instrument: its price 99.2 gives the yield (100 - 99.2) / 100 over the years from the
    ' value date to 31 Mar 2027 (actual/365), the rate its price is worked back from.
    <Fact>
    Public Sub ShortTermBondPriceGivesItsDiscountYield()
        SignIn()
        Dim uc As New UcRBBondTransaction
        uc.set_Flag(True)
        ' The results start as Nothing and -1, so if the tab callback never runs the asserts fail
        ' rather than matching a default; -1 cannot equal the positive yield expected.
        Dim longTerm As String = Nothing, shortTerm As String = Nothing, valueDate As Date, yieldShown As Decimal = -1
        ' OnLostFocus is protected on Control, so it is reached by reflection, letting whatever
        ' the screen does when a field is left run without moving real focus.
        Dim leave As Action(Of Control) = Sub(c) GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        OpenTab(uc, "Bond Transaction Screen", Sub()
                                                   Dim stock As LookUpEdit = Find(Of LookUpEdit)(uc, "cmbBndStock")
                                                   stock.EditValue = "GII2031"
                                                   leave(stock)
                                                   ' The same long-term box is read after each stock is
                                                   ' left, so each reading reflects only the stock just
                                                   ' chosen.
                                                   longTerm = Find(Of ComboBoxEdit)(uc, "cmbLongTerm").Text
                                                   stock.EditValue = "MGS2027"
                                                   leave(stock)
                                                   shortTerm = Find(Of ComboBoxEdit)(uc, "cmbLongTerm").Text
                                                   ' The value date comes from the screen's own
                                                   ' default, so the expected yield below follows it
                                                   ' rather than a fixed date.
                                                   valueDate = Find(Of DateEdit)(uc, "dtpValueDate").DateTime
                                                   Dim price As CalcEdit = Find(Of CalcEdit)(uc, "calcPriceCalc")
                                                   ' A price of 99.2 is a discount of 0.8 on 100;
                                                   ' leaving the field lets the screen recompute the
                                                   ' yield read next.
                                                   price.Value = 99.2D
                                                   leave(price)
                                                   yieldShown = Find(Of CalcEdit)(uc, "calcYieldcalc").Value
                                               End Sub)
        Assert.Empty(Messages)
        Assert.Equal("True", longTerm)
        Assert.Equal("False", shortTerm)
        ' the discount over the years from the value date the screen gives to maturity, actual/365
        ' (from 17/12/2026: 0.8 / 100 / (104 / 365) = 2.807692%)
        Assert.Equal(0.8 / 100 / ((New Date(2027, 3, 31) - valueDate.Date).TotalDays / 365), CDbl(yieldShown), 8)
    End Sub

    ' BOND > Bond Transaction, Sell: Pro-rate fill spreads the total face value 1,000,000 over the parcels
    ' held (700,000, 300,000 and 500,000) by their share, each in whole units: 466,666.67 -> 466,667,
    ' 200,000 and 333,333.33 -> 333,333.
    <Fact>
    Public Sub ProRateFillSpreadsTheFaceValueOverTheParcelsInWholeUnits()
        SignIn()
        Dim uc As New UcRBBondTransaction
        uc.set_Flag(True)
        Dim allocated As List(Of String) = Nothing
        OpenTab(uc, "Bond Transaction Screen", Sub()
                                                   ' Index 1 of the mode box is the Sell mode this test
                                                   ' works in.
                                                   Find(Of ComboBoxEdit)(uc, "CmbBndTranMode").SelectedIndex = 1
                                                   Dim stock As LookUpEdit = Find(Of LookUpEdit)(uc, "cmbBndStock")
                                                   stock.EditValue = "MGS2030"
                                                   GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stock, {EventArgs.Empty})
                                                   ' The parcels as the holding list hands them to the sell grid.
                                                   Dim parcels As New DataTable("BondPurchaseTrn")
                                                   ' Called on the empty table so that it takes the
                                                   ' shape the service gives sell parcels before the
                                                   ' three rows below, carrying only fund and units
                                                   ' held, are added.
                                                   FendarenServiceRef.FendarenServices.RadarBondService.BndDTwithLimit(parcels, "MGS2030", "S", 2, New Date(2026, 12, 15), "A", False, False)
                                                   ' Units held total 1,500,000, so each parcel gets
                                                   ' units / 1,500,000 of 1,000,000: 700,000 ->
                                                   ' 466,666.67, 300,000 -> 200,000, 500,000 ->
                                                   ' 333,333.33.
                                                   For Each held As Object() In {New Object() {"FUND01", 700000.0}, New Object() {"FUND02", 300000.0}, New Object() {"FUND03", 500000.0}}
                                                       Dim row As DataRow = parcels.NewRow()
                                                       row("qFundCode") = held(0)
                                                       row("TTLUnit") = held(1)
                                                       parcels.Rows.Add(row)
                                                   Next
                                                   ' The grid is bound straight to this table, so the
                                                   ' fill reads and writes these very rows.
                                                   Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcBondPurchase").DataSource = parcels
                                                   Find(Of CalcEdit)(uc, "calcTtlFaceValue").Value = 1000000D
                                                   Press(uc, "BtnProRateFill")
                                                   ' Read in display order, which here is the table's
                                                   ' order since nothing is sorted.
                                                   allocated = ShownIn(ViewOf(uc, "gcBondPurchase"), "AllocateUnit")
                                               End Sub)
        ' Each shown value is parsed and formatted with no decimals, so the check is on whole
        ' units; 466,667 + 200,000 + 333,333 makes the full 1,000,000.
        Assert.Equal({"466667", "200000", "333333"}, allocated.Select(Function(u) CDec(u).ToString("0")).ToArray())
    End Sub

    ' The same pro-rate fill with the sell grid sorted by units held, largest first: each parcel keeps its
    ' own share once the fill is recalculated, and its fees of 100 come off the sale's proceeds.
    <Fact>
    Public Sub ProRateFillOnASortedGridKeepsEachParcelsShare()
        SignIn()
        Dim uc As New UcRBBondTransaction
        uc.set_Flag(True)
        Dim parcels As New DataTable("BondPurchaseTrn")
        OpenTab(uc, "Bond Transaction Screen", Sub()
                                                   Find(Of ComboBoxEdit)(uc, "CmbBndTranMode").SelectedIndex = 1
                                                   Dim stock As LookUpEdit = Find(Of LookUpEdit)(uc, "cmbBndStock")
                                                   stock.EditValue = "MGS2030"
                                                   Dim leave As Action(Of Control) = Sub(c) GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
                                                   leave(stock)
                                                   Dim price As CalcEdit = Find(Of CalcEdit)(uc, "calcPriceCalc")
                                                   ' The price is set and left before the parcels are
                                                   ' bound, so it is in place when the fill works out
                                                   ' each parcel's figures.
                                                   price.Value = 101.3D
                                                   leave(price)
                                                   FendarenServiceRef.FendarenServices.RadarBondService.BndDTwithLimit(parcels, "MGS2030", "S", 2, New Date(2026, 12, 15), "A", False, False)
                                                   For Each held As Object() In {New Object() {"FUND01", 700000.0}, New Object() {"FUND02", 300000.0}, New Object() {"FUND03", 500000.0}}
                                                       Dim row As DataRow = parcels.NewRow()
                                                       row("qFundCode") = held(0)
                                                       row("TTLUnit") = held(1)
                                                       ' Fees of 100 and no adjustment on every parcel make
                                                       ' the expected proceeds simply market value plus
                                                       ' accrued interest less 100.
                                                       row("OtherFees") = 100
                                                       row("Adjustment") = 0
                                                       parcels.Rows.Add(row)
                                                   Next
                                                   Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcBondPurchase").DataSource = parcels
                                                   ' Sorted by units held, the view shows FUND01,
                                                   ' FUND03, FUND02 while the table keeps FUND01,
                                                   ' FUND02, FUND03, so allocations written by view
                                                   ' position onto table position would swap FUND02's
                                                   ' and FUND03's.
                                                   ViewOf(uc, "gcBondPurchase").Columns.ColumnByFieldName("TTLUnit").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                                   Find(Of CalcEdit)(uc, "calcTtlFaceValue").Value = 1000000D
                                                   Press(uc, "BtnProRateFill")
                                               End Sub)
        ' parcels.Select() returns rows in table order, untouched by the view's sort, so each fund
        ' code is paired with the allocation stored on its own row.
        Assert.Equal({"FUND01 466667", "FUND02 200000", "FUND03 333333"}, parcels.Select().Select(Function(r) r("qFundCode") & " " & CDec(r("AllocateUnit")).ToString("0")).ToArray())
        For Each r As DataRow In parcels.Rows
            ' Checked for every parcel, to one decimal place.
            Assert.Equal(CDbl(r("MarketValue")) + CDbl(r("AccruedInt")) - 100, CDbl(r("Proceed")), 1)
        Next
    End Sub

End Class
