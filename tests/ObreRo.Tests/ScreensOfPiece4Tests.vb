Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports ObreRo

' The screens opened by the ribbon handlers of FormOnePortFolioMain.4.vb, created as those handlers
' create them, against the application server stand-in.
Public Class ScreensOfPiece4Tests

    Private Shared Function View(ByVal root As Control, ByVal gridName As String) As GridView
        Return CType(Find(Of GridControl)(root, gridName).MainView, GridView)
    End Function

    Private Shared Function FindRow(ByVal view As GridView, ByVal field As String, ByVal value As Object) As Integer
        For i As Integer = 0 To view.RowCount - 1
            If Convert.ToString(view.GetRowCellValue(i, field)) = Convert.ToString(value) Then Return i
        Next
        Return -1
    End Function

    ' Presses a button whose code asks a Yes/No question, answering Yes.
    Private Shared Sub PressAnsweringYes(ByVal root As Control, ByVal buttonName As String)
        AnsweringYes(Sub() Press(root, buttonName))
    End Sub

    Private Shared Sub AnsweringYes(ByVal userAction As Action)
        Answers.Enqueue(DialogResult.Yes)
        userAction()
        Answers.Clear()
    End Sub

    <Fact>
    Public Sub CustodianListListsTheFeesAndDeletesTheFocusedOne()
        SignIn()
        Dim screen As New UCCustodianList
        OpenTab(screen, "Custodian List", Sub()
                                                Dim grid As GridView = screen.GridUC1._GridView
                                                Dim row As Integer = FindRow(grid, "qCountryID", "GB")
                                                Assert.Equal("CUST02", CStr(grid.GetRowCellValue(row, "qCPCode")))
                                                Assert.Equal(30D, CDec(grid.GetRowCellValue(row, "SellTranFee")))
                                                Dim before As Integer = grid.RowCount
                                                grid.FocusedRowHandle = row
                                                AnsweringYes(Sub() screen.GridUC1.ToolStripButton4.PerformClick())
                                                Assert.Contains(Class_EN_US.Str_SuccessfullyDeleted, Messages)
                                                Assert.Equal(before - 1, grid.RowCount)
                                                Assert.Equal(-1, FindRow(grid, "qCountryID", "GB"))
                                            End Sub)
        Assert.Empty(AppServer.Store.Table("aaAAACustodianSdf").Select("qCPCode = 'CUST02' AND qFundCode = 'FUND03' AND qCountryID = 'GB'"))
    End Sub

    <Fact>
    Public Sub BondRatingListListsEachAgencysRatingsAndDeletesTheFocusedOne()
        SignIn()
        Dim screen As New UCBNDRatingAgencyList
        OpenTab(screen, "BND Rating Agency", Sub()
                                                   Dim grid As GridView = screen.GridUC1._GridView
                                                   Dim row As Integer = FindRow(grid, "Rating", "AA1")
                                                   Assert.Equal("RAM", CStr(grid.GetRowCellValue(row, "Agency")))
                                                   Assert.Equal("AA+", CStr(grid.GetRowCellValue(row, "RatingStd")))
                                                   grid.FocusedRowHandle = row
                                                   AnsweringYes(Sub() screen.GridUC1.ToolStripButton4.PerformClick())
                                                   Assert.Contains(Class_EN_US.Str_SuccessfullyDeleted, Messages)
                                                   Assert.Equal(-1, FindRow(grid, "Rating", "AA1"))
                                                   ' The other agency's rating of the same rank stays.
                                                   Assert.True(FindRow(grid, "Agency", "MARC") >= 0)
                                               End Sub)
        Assert.Empty(AppServer.Store.Table("aaBndRatingPdf").Select("Agency = 'RAM' AND Rating = 'AA1'"))
    End Sub

    <Fact>
    Public Sub EquityBrokerListListsEachFundsBrokersWithTheirVetoValues()
        SignIn()
        Dim screen As New UCEQTBrokerList
        OpenTab(screen, "EQT Broker List", Sub()
                                                 Dim grid As GridView = View(screen, "gcEQTBrokerList")
                                                 Dim row As Integer = FindRow(grid, "VetoValues", "5000000")
                                                 Assert.True(row >= 0)
                                                 Assert.Equal("BRK01", CStr(grid.GetRowCellValue(row, "qCPCode")))
                                                 Assert.Equal("Veto Values", grid.Columns("VetoValues").Caption)
                                                 Assert.True(grid.RowCount >= 3)
                                             End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub StrategyListSumsUpEachModelsStocks()
        SignIn()
        Dim list As New FormStrategyList
        OpenDialog(list, Sub()
                             Dim grid As GridView = View(list, "GridData")
                             Dim growth As Integer = FindRow(grid, "qStrategyCode", "GROWTH")
                             Assert.Equal(2, CInt(grid.GetRowCellValue(growth, "StockCount")))
                             Assert.Equal(100.0, CDbl(grid.GetRowCellValue(growth, "InvestmentPct")))
                             Assert.Equal(0.0, CDbl(grid.GetRowCellValue(growth, "CashBalance")))
                             Dim income As Integer = FindRow(grid, "qStrategyCode", "INCOME")
                             Assert.Equal(1, CInt(grid.GetRowCellValue(income, "StockCount")))
                         End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub CurrencyRateIsAddedThenFoundAndChangedForItsPairOnly()
        SignIn()
        ' A date of its own, so a rerun saves a new rate again.
        Dim rateDate As Date = New Date(2030, 1, 1).AddDays(Environment.TickCount Mod 3000)
        Dim form As New FormCurrencyRateSdf
        form.Init()
        OpenDialog(form, Sub()
                             Dim search = Sub(commodity As String)
                                              Find(Of DateEdit)(form, "dtpCurrencyDate").DateTime = rateDate
                                              Find(Of FendarenControls.FendarenLookUpEdit)(form, "CMBCommodityID").SetMyValue(commodity)
                                              Find(Of FendarenControls.FendarenLookUpEdit)(form, "CMBPriceCurrID").SetMyValue("MYR")
                                              Press(form, "BtnSearch")
                                          End Sub
                             search("USD")
                             Assert.Equal(New String() {Class_EN_US.Str_CcyRateNotExist}, Messages.ToArray())
                             Find(Of TextEdit)(form, "txtBuyRate").EditValue = "4.15"
                             Find(Of TextEdit)(form, "txtSellRate").EditValue = "4.25"
                             ' With no calculation type picked the save rule stops it before the question.
                             Press(form, "BtnSave")
                             Assert.Equal(New String() {Class_EN_US.Str_CcyRateNotExist}, Messages.ToArray())
                             Find(Of ComboBoxEdit)(form, "cmbCalType").SelectedIndex = 1
                             PressAnsweringYes(form, "BtnSave")
                             Assert.Contains(Class_EN_US.Str_NewCcyRateAdded, Messages)

                             ' The saved rate comes back for its pair, and a change to it is kept.
                             Messages.Clear()
                             search("USD")
                             Assert.Empty(Messages)
                             Assert.Equal(4.15, CDbl(Find(Of TextEdit)(form, "txtBuyRate").EditValue))
                             Assert.Equal(1, Find(Of ComboBoxEdit)(form, "cmbCalType").SelectedIndex)
                             Find(Of TextEdit)(form, "txtSellRate").EditValue = "4.3"
                             PressAnsweringYes(form, "BtnSave")
                             Assert.Contains(Class_EN_US.Str_CcyRateChgSaved, Messages)

                             ' Another currency against the same price currency has no rate that day.
                             Messages.Clear()
                             search("SGD")
                             Assert.Equal(New String() {Class_EN_US.Str_CcyRateNotExist}, Messages.ToArray())
                         End Sub)
        Dim saved As DataRow() = AppServer.Store.Table("aaAAACurrencyRateSdf").Select("qCommodityCurrID = 'USD' AND qPriceCurrID = 'MYR'").Where(Function(r) CDate(r("CurrencyDate")).Date = rateDate).ToArray()
        Assert.Single(saved)
        Assert.Equal(4.3, CDbl(saved(0)("SellRate")))
        Assert.Equal("admin", CStr(saved(0)("KeyInBy")))
    End Sub

    <Fact>
    Public Sub OrderScreenHeadsItsBrokerColumnsWithTheUsersFavouriteBrokers()
        SignIn()
        Dim screen As New UcRSOrderMultiFund
        OpenTab(screen, "Order", Sub()
                                     Dim grid As GridView = View(screen, "GridStockMain")
                                     Assert.Equal("BRK01", grid.Columns("Broker1").Caption)
                                     Assert.Equal("TRU01", grid.Columns("Broker5").Caption)
                                 End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub EquityFundViewOpensForTheEquityProduct()
        SignIn()
        Dim screen As New UcRPFundView
        screen.Set_ProductType("EQT")
        OpenTab(screen, "Equity-Fund View", Sub()
                                                Assert.NotNull(Find(Of GridControl)(screen, "GridStock"))
                                                Assert.True(Find(Of Control)(screen, "TabPaneOther").Visible)
                                            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PriceHistoryOfAStockIsListedAndAChangedPriceSaved()
        SignIn()
        Dim newPrice As Decimal = 1.4D + (Environment.TickCount Mod 1000) / 10000D
        Dim form As New FormPrice
        OpenDialog(form, Sub()
                             Find(Of DateEdit)(form, "dtpStartDate").DateTime = New Date(2026, 2, 1)
                             Find(Of DateEdit)(form, "dtpEndDate").DateTime = New Date(2026, 2, 28)
                             ' With no stock code picked the search is stopped before it asks the server.
                             Press(form, "BtnSearch")
                             Assert.Null(Find(Of GridControl)(form, "gcPrice").DataSource)

                             Find(Of FendarenControls.FendarenLookUpEdit)(form, "CmbStockCode").SetMyValue("1155")
                             Press(form, "BtnSearch")
                             Dim grid As GridView = View(form, "gcPrice")
                             Assert.Equal(3, grid.RowCount)
                             Dim row As Integer = FindRow(grid, "PriceDate", New Date(2026, 2, 3))
                             Assert.Equal(1.32D, CDec(grid.GetRowCellValue(row, "Price")))
                             grid.SetRowCellValue(row, "Price", newPrice)
                             PressAnsweringYes(form, "BtnSave")
                             Assert.Contains(Class_EN_US.Str_PriceDataChangesSaved, Messages)
                         End Sub)
        Dim saved As DataRow = AppServer.Store.Table("aaAAAPriceSdf").Select("qStockCode = '1155'").Single(Function(r) CDate(r("PriceDate")) = New Date(2026, 2, 3))
        Assert.Equal(newPrice, CDec(saved("Price")))
        Assert.Equal("admin", CStr(saved("KeyInBy")))
    End Sub
End Class
