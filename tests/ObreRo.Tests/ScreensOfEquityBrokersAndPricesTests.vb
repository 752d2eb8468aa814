' Drives the equity, broker, price, currency, issuer, GL chart and order screens through their own
' controls the way a user would, then checks what the grids show, which messages were raised and
' what AppServer.Store holds afterwards. Each test signs in, builds the screen and does all its UI
' work inside the callback given to OpenTab or OpenDialog, while the screen is live; checks on the
' store and cleanup come after that callback returns. The screens' questions are answered from the
' shared Answers queue, and every message raised is collected in Messages, so a test queues its
' answer before pressing and clears Messages between steps it checks separately. Tests that add
' rows either use a value unique to the run or delete what they added, because the store is shared
' across tests that read the same sample data.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports ObreRo

' The screens opened by the ribbon handlers of FormOnePortfolioMain.StaticListsAndStockItems.vb, created as those handlers
' create them, against the application server stand-in.
Public Class ScreensOfEquityBrokersAndPricesTests

    ''' <summary>
    ''' Finds the grid control by name under root and returns its main view as a GridView; the cast
    ''' throws if the main view is of another kind, such as a card or layout view.
    ''' </summary>
    Private Shared Function View(ByVal root As Control, ByVal gridName As String) As GridView
        Return CType(Find(Of GridControl)(root, gridName).MainView, GridView)
    End Function

    ''' <summary>
    ''' Scans row handles 0 to RowCount - 1 and returns the first whose cell in field prints the
    ''' same as value under Convert.ToString, or -1 when none does. Both sides become strings, so
    ''' the sought value must print exactly like the cell: 5000000 finds a decimal cell holding
    ''' 5000000 but not one holding 5000000.00, and a Date only matches a cell whose date and time
    ''' print the same.
    ''' </summary>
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

    ''' <summary>
    ''' Runs the action with one Yes waiting in Answers, so only the first question the action asks
    ''' is answered Yes by this call.
    ''' </summary>
    Private Shared Sub AnsweringYes(ByVal userAction As Action)
        Answers.Enqueue(DialogResult.Yes)
        userAction()
        ' The queue is emptied afterwards so that a Yes the action never used cannot answer a
        ' question raised by a later step of the same test.
        Answers.Clear()
    End Sub

    ''' <summary>
    ''' The GB row must belong to CUST02 with a sell fee of 30, and deleting it after a Yes must
    ''' drop exactly one row from the grid and also remove the matching record from the store.
    ''' </summary>
    <Fact>
    Public Sub CustodianListListsTheFeesAndDeletesTheFocusedOne()
        SignIn()
        Dim screen As New UCCustodianList
        OpenTab(screen, "Custodian List", Sub()
                                                Dim grid As GridView = screen.GridUC1._GridView
                                                Dim row As Integer = FindRow(grid, "qCountryID", "GB")
                                                Assert.Equal("CUST02", CStr(grid.GetRowCellValue(row, "qCPCode")))
                                                Assert.Equal(30D, CDec(grid.GetRowCellValue(row, "SellTranFee")))
                                                ' The count is taken before the delete so that the
                                                ' loss of exactly one row can be checked; a delete
                                                ' that removed or reloaded more rows would fail the
                                                ' check below.
                                                Dim before As Integer = grid.RowCount
                                                ' The delete button acts on the focused row, so the
                                                ' GB row is focused before the button is clicked.
                                                grid.FocusedRowHandle = row
                                                AnsweringYes(Sub() screen.GridUC1.ToolStripButton4.PerformClick())
                                                Assert.Contains(Class_EN_US.Str_SuccessfullyDeleted, Messages)
                                                Assert.Equal(before - 1, grid.RowCount)
                                                Assert.Equal(-1, FindRow(grid, "qCountryID", "GB"))
                                            End Sub)
        ' Checked after the tab has closed: the record with this custodian, fund and country must
        ' be gone from the store itself, not only from the grid.
        Assert.Empty(AppServer.Store.Table("aaAAACustodianSdf").Select("qCPCode = 'CUST02' AND qFundCode = 'FUND03' AND qCountryID = 'GB'"))
    End Sub

    <Fact>
    Public Sub BondRatingListListsEachAgencysRatingsAndDeletesTheFocusedOne()
        SignIn()
        Dim screen As New UCBNDRatingAgencyList
        OpenTab(screen, "BND Rating Agency", Sub()
                                                   Dim grid As GridView = screen.GridUC1._GridView
                                                   ' The row is located by its rating AA1; the
                                                   ' assertions that follow pin it to the RAM agency
                                                   ' with the standard rating AA+.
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
        ' Only the RAM/AA1 record must be gone from the store; the MARC row checked in the grid
        ' above shows that the delete did not match on the rank alone.
        Assert.Empty(AppServer.Store.Table("aaBndRatingPdf").Select("Agency = 'RAM' AND Rating = 'AA1'"))
    End Sub

    <Fact>
    Public Sub EquityBrokerListListsEachFundsBrokersWithTheirVetoValues()
        SignIn()
        Dim screen As New UCEQTBrokerList
        OpenTab(screen, "EQT Broker List", Sub()
                                                 Dim grid As GridView = View(screen, "gcEQTBrokerList")
                                                 ' VetoValues is matched by its string form, so the
                                                 ' cell must print as 5000000 with no decimals for
                                                 ' the row to be found.
                                                 Dim row As Integer = FindRow(grid, "VetoValues", "5000000")
                                                 ' Checked before the row is read, since FindRow
                                                 ' returns -1 when nothing matches.
                                                 Assert.True(row >= 0)
                                                 Assert.Equal("BRK01", CStr(grid.GetRowCellValue(row, "qCPCode")))
                                                 Assert.Equal("Veto Values", grid.Columns("VetoValues").Caption)
                                                 ' At least three rows show that brokers of more than
                                                 ' the one fund are listed.
                                                 Assert.True(grid.RowCount >= 3)
                                             End Sub)
        ' No message at all, so loading the list raised neither an error nor a notice.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub StrategyListSumsUpEachModelsStocks()
        SignIn()
        Dim list As New FormStrategyList
        ' The strategy list opens as a dialog, so its checks run inside the OpenDialog callback
        ' while the form is shown.
        OpenDialog(list, Sub()
                             Dim grid As GridView = View(list, "GridData")
                             Dim growth As Integer = FindRow(grid, "qStrategyCode", "GROWTH")
                             ' GROWTH sums two stocks that together make up 100 percent of its
                             ' investment, leaving a cash balance of 0; INCOME below sums one.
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
                             ' search sets the date, the commodity currency and MYR as the price
                             ' currency, then presses Search; every search uses the same date, so
                             ' only the commodity differs between them.
                             Dim search = Sub(commodity As String)
                                              Find(Of DateEdit)(form, "dtpCurrencyDate").DateTime = rateDate
                                              Find(Of FendarenControls.FendarenLookUpEdit)(form, "CMBCommodityID").SetMyValue(commodity)
                                              Find(Of FendarenControls.FendarenLookUpEdit)(form, "CMBPriceCurrID").SetMyValue("MYR")
                                              Press(form, "BtnSearch")
                                          End Sub
                             search("USD")
                             ' The exact array shows the first search raised the not-exist notice
                             ' and nothing else.
                             Assert.Equal(New String() {Class_EN_US.Str_CcyRateNotExist}, Messages.ToArray())
                             Find(Of TextEdit)(form, "txtBuyRate").EditValue = "4.15"
                             Find(Of TextEdit)(form, "txtSellRate").EditValue = "4.25"
                             ' With no calculation type picked the save rule stops it before the question.
                             Press(form, "BtnSave")
                             ' Messages is not cleared before this save, so the unchanged array
                             ' proves the save raised nothing new: no question and no
                             ' confirmation.
                             Assert.Equal(New String() {Class_EN_US.Str_CcyRateNotExist}, Messages.ToArray())
                             ' Index 1 picks a calculation type; the later search checks that the
                             ' same index comes back with the saved rate.
                             Find(Of ComboBoxEdit)(form, "cmbCalType").SelectedIndex = 1
                             ' With a calculation type picked the save asks its question, answered
                             ' Yes here, and the rate is stored as a new one.
                             PressAnsweringYes(form, "BtnSave")
                             Assert.Contains(Class_EN_US.Str_NewCcyRateAdded, Messages)

                             ' The saved rate comes back for its pair, and a change to it is kept.
                             Messages.Clear()
                             search("USD")
                             ' An empty Messages shows the second search found the saved rate and
                             ' raised no not-exist notice.
                             Assert.Empty(Messages)
                             ' The buy rate typed as the text 4.15 comes back from the store as a
                             ' number, read through CDbl.
                             Assert.Equal(4.15, CDbl(Find(Of TextEdit)(form, "txtBuyRate").EditValue))
                             Assert.Equal(1, Find(Of ComboBoxEdit)(form, "cmbCalType").SelectedIndex)
                             ' Only the sell rate changes, so this save must update the record
                             ' found rather than add another; Assert.Single below depends on that.
                             Find(Of TextEdit)(form, "txtSellRate").EditValue = "4.3"
                             PressAnsweringYes(form, "BtnSave")
                             Assert.Contains(Class_EN_US.Str_CcyRateChgSaved, Messages)

                             ' Another currency against the same price currency has no rate that day.
                             Messages.Clear()
                             ' SGD against MYR on the same day finds nothing, so the search
                             ' matches on the commodity currency as well as the date and price
                             ' currency.
                             search("SGD")
                             Assert.Equal(New String() {Class_EN_US.Str_CcyRateNotExist}, Messages.ToArray())
                         End Sub)
        ' The pair's rows are narrowed to the run's day by comparing date parts, so a time of day
        ' stored with the rate does not hide the row.
        Dim saved As DataRow() = AppServer.Store.Table("aaAAACurrencyRateSdf").Select("qCommodityCurrID = 'USD' AND qPriceCurrID = 'MYR'").Where(Function(r) CDate(r("CurrencyDate")).Date = rateDate).ToArray()
        Assert.Single(saved)
        ' The second save's sell rate, 4.3, replaced the 4.25 of the first save.
        Assert.Equal(4.3, CDbl(saved(0)("SellRate")))
        ' KeyInBy holds the signed-in user, admin.
        Assert.Equal("admin", CStr(saved(0)("KeyInBy")))
        ' The saved rate is removed: left, it would be the latest USD rate on the later tests' dates.
        Assert.Equal(1, AppServer.Store.Delete("aaAAACurrencyRateSdf", "qCommodityCurrID", "USD", "qPriceCurrID", "MYR", "CurrencyDate", saved(0)("CurrencyDate")))
    End Sub

    ' EQUITY > Order: the broker columns are headed with the user's favourite brokers; by fund managers
    ' MANAGE01 and MANAGE02 the managers' funds are listed, each with the rate of its currency in the
    ' stock's, and 2,000 units of 5347 at 13 keyed for FUND01 with the first broker are saved as the
    ' fund's order. With the sell-at-loss warning on, a sale at 11 is warned of (below the funds'
    ' average cost of 5347, 507,950 over 44,500 units: 11.41) and not saved when the dealer answers No.
    <Fact>
    Public Sub OrderScreenHeadsItsBrokerColumnsWithTheUsersFavouriteBrokersAndSavesAManagersOrder()
        SignIn()
        ' IDs of every order row stored before the screen opens, so the rows this test adds can be
        ' told apart afterwards and removed.
        Dim before As String() = AppServer.Store.Table("FoEqtPositionTrn").Select().Select(Function(r) Convert.ToString(r("qStkTrnID"))).ToArray()
        ' These results are captured inside the tab callback and asserted only after the new
        ' orders are removed, so a failing assertion on them still leaves the store without the
        ' test's order.
        Dim funds As List(Of String) = Nothing, rates As Decimal() = Nothing, sellWarnings As String() = Nothing
        ' The sell-at-loss warning is switched by the S_Value of this setting row; it is turned on
        ' only around the sale press below.
        Dim sellAtLoss As DataRow = AppServer.Store.Table("_Setting").Select("S_Name = 'RSWarningSellAtLoss'")(0)
        Dim screen As New UcRSOrderMultiFund
        OpenTab(screen, "Order", Sub()
                                     Dim grid As GridView = View(screen, "GridStockMain")
                                     ' The broker columns Broker1 to Broker5 are captioned with
                                     ' the user's favourite broker codes, BRK01 first and TRU01
                                     ' fifth.
                                     Assert.Equal("BRK01", grid.Columns("Broker1").Caption)
                                     Assert.Equal("TRU01", grid.Columns("Broker5").Caption)
                                     ' The managers are given as a quoted, comma-separated list,
                                     ' the form the checked combo holds its picks in.
                                     Find(Of CheckedComboBoxEdit)(screen, "ChkCmbMng").EditValue = "'MANAGE01', 'MANAGE02'"
                                     ' The funds are read off the grid straight after the managers
                                     ' are set, before a side or security is picked.
                                     funds = ListedIn(Find(Of GridControl)(screen, "GridStockMain"), "qFundCode")
                                     Find(Of ComboBoxEdit)(screen, "CmbBuySell").SelectedIndex = 0
                                     Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbExchange").SetMyValue("KLSE")
                                     ' The security 5347 is picked from its list after the
                                     ' exchange is set, then the popup is opened and closed once
                                     ' before the grid is read.
                                     UiDriver.PickFromList(screen, "CmbSec", "5347", Controls.ButtonPredefines.Combo)
                                     Dim security As LookUpEdit = Find(Of LookUpEdit)(screen, "CmbSec")
                                     security.ShowPopup()
                                     security.ClosePopup()
                                     ' each fund's rate of its currency in the stock's (MYR): the USD fund FUND03 at the stored USD/MYR 1.25
                                     rates = funds.Select(Function(f) CDec(grid.GetRowCellValue(FindRow(grid, "qFundCode", f), "ERate"))).ToArray()
                                     ' Switching to the sale side at 11 sets up the loss case: 11
                                     ' is below the average cost of 11.41 worked out in the
                                     ' heading.
                                     Find(Of ComboBoxEdit)(screen, "CmbBuySell").SelectedIndex = 1
                                     Find(Of TextEdit)(screen, "TxtPrice").Text = "11"
                                     ' The setting is turned on only for this press and turned off
                                     ' again in Finally even if the press throws, so later tests
                                     ' see it off.
                                     sellAtLoss("S_Value") = "True"
                                     Try
                                         ' No is queued so that the dealer declines at the
                                         ' warning; nothing is saved by this press, and the only
                                         ' order found afterwards is the later buy.
                                         Answers.Enqueue(DialogResult.No)
                                         Press(screen, "BtnRsSave")
                                     Finally
                                         sellAtLoss("S_Value") = "False"
                                     End Try
                                     ' The warning text is captured before Messages is cleared so
                                     ' that it can be compared whole below.
                                     sellWarnings = Messages.ToArray()
                                     Messages.Clear()
                                     ' Back to the buy side at 13 for the order that is to be
                                     ' saved.
                                     Find(Of ComboBoxEdit)(screen, "CmbBuySell").SelectedIndex = 0
                                     Find(Of TextEdit)(screen, "TxtPrice").Text = "13"
                                     ' 2,000 units go under the first broker column for FUND01
                                     ' only; the other funds get no quantity and so no order.
                                     grid.SetRowCellValue(FindRow(grid, "qFundCode", "FUND01"), "Broker1", 2000)
                                     Press(screen, "BtnRsSave")
                                 End Sub)
        ' Orders present now but absent from the earlier snapshot are the ones this test saved.
        Dim saved As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select().Where(Function(r) Not before.Contains(Convert.ToString(r("qStkTrnID")))).ToArray()
        ' Each new order is written as fund/stock/code/quantity/price/broker/manager, with the
        ' quantity printed without decimals and the price with up to two, so 13.00 prints as 13.
        Dim orders As String() = saved.Select(Function(r) String.Join("/", r("qFundCode"), r("qStockCode"), r("qTrnCode"), CDec(r("OrderQty")).ToString("0"), CDec(r("OrderPrice")).ToString("0.##"), r("qCPCode"), r("qManagerCode"))).ToArray()
        ' the order would be listed by the allocation and order screens of 5347
        For Each row As DataRow In saved
            ' Each row is removed from its own table; looping over the saved array is sound
            ' because it is a separate array, not the table's row collection.
            row.Table.Rows.Remove(row)
        Next
        ' FUND01 to FUND04 are the funds of MANAGE01 and MANAGE02, in the order the grid listed
        ' them.
        Assert.Equal({"FUND01", "FUND02", "FUND03", "FUND04"}, funds)
        ' FUND03 is the USD fund, so its rate is the stored USD/MYR 1.25; the MYR funds take 1.
        Assert.Equal({1D, 1D, 1.25D, 1D}, rates)
        ' The warning is compared as literal text, wording and line break included.
        Assert.Equal({"Selling price are lower then average cost price!" & vbNewLine & "Do you want to continue?"}, sellWarnings)
        Assert.Equal({Class_EN_US.Str_SuccessfullySaved_Order}, Messages.ToArray())
        ' Exactly one order: FUND01 buying 2,000 of 5347 at 13 through BRK01 under MANAGE01, saved
        ' with the code SP; the declined sale left no order.
        Assert.Equal({"FUND01/5347/SP/2000/13/BRK01/MANAGE01"}, orders)
    End Sub

    ' EQUITY > Order: on a sale of 10,000 of FUND01's 20,000 units of 1155, the target percent
    ' shown after the fund's rate is edited is below its current percent, not above it.
    <Fact>
    Public Sub OrderScreenSaleKeepsItsTargetPercentBelowTheCurrentOneWhenTheRateIsEdited()
        SignIn()
        ' Both percents are read inside the tab and asserted after it closes.
        Dim current As Double, target As Double
        Dim screen As New UcRSOrderMultiFund
        OpenTab(screen, "Order", Sub()
                                     Dim grid As GridView = View(screen, "GridStockMain")
                                     Find(Of CheckedComboBoxEdit)(screen, "ChkCmbMng").EditValue = "'MANAGE01', 'MANAGE02'"
                                     ' Index 1 is the sale side, the same index used for the
                                     ' declined sale in the test above.
                                     Find(Of ComboBoxEdit)(screen, "CmbBuySell").SelectedIndex = 1
                                     Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbExchange").SetMyValue("KLSE")
                                     UiDriver.PickFromList(screen, "CmbSec", "1155", Controls.ButtonPredefines.Combo)
                                     Dim security As LookUpEdit = Find(Of LookUpEdit)(screen, "CmbSec")
                                     security.ShowPopup()
                                     security.ClosePopup()
                                     Find(Of TextEdit)(screen, "TxtPrice").Text = "9.50"
                                     Dim row As Integer = FindRow(grid, "qFundCode", "FUND01")
                                     ' The current percent is read before any quantity is keyed,
                                     ' as the baseline for the target.
                                     current = CDbl(grid.GetRowCellValue(row, "CPercent"))
                                     grid.SetRowCellValue(row, "Broker1", 10000)
                                     ' Editing the rate, even to 1, makes the row's percents be
                                     ' worked out again; the target read next is the one shown
                                     ' after that edit.
                                     grid.SetRowCellValue(row, "ERate", 1)
                                     target = CDbl(grid.GetRowCellValue(row, "TPercent"))
                                 End Sub)
        Assert.True(current > 0)
        ' Worked example: 10,000 units at 9.50 is 95,000, which is 0.19 percent of FUND01's
        ' 50,000,000, so the target must be the current percent minus 0.19 at four decimals; a
        ' target that added the sale would be 0.38 higher and fail.
        Assert.Equal(Math.Round(current - 10000 * 9.5 * 100 / 50000000, 4), Math.Round(target, 4))
    End Sub

    ' EQUITY > Order Fund View: fund group GRP01's portfolio value is its funds' latest NAVs
    ' (FUND01 50,000,000 and FUND02 20,000,000), and each holding shows its share of it.
    <Fact>
    Public Sub EquityFundViewOpensForTheEquityProduct()
        SignIn()
        Dim screen As New UcRPFundView
        ' The product type is set before the tab is opened, so the screen loads as the equity fund
        ' view.
        screen.Set_ProductType("EQT")
        OpenTab(screen, "Equity-Fund View", Sub()
                                                Assert.NotNull(Find(Of GridControl)(screen, "GridStock"))
                                                ' TabPaneOther must be visible for the equity
                                                ' product.
                                                Assert.True(Find(Of Control)(screen, "TabPaneOther").Visible)
                                                Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbFundGrpCode").SetMyValue("GRP01")
                                                ' The group's value prints with thousands separators
                                                ' and two decimals: 50,000,000 plus 20,000,000.
                                                Assert.Equal("70,000,000.00", Find(Of LabelControl)(screen, "LblPortFolioValue").Text)
                                                Dim grid As GridView = View(screen, "GridStock")
                                                ' the group's 20,000 of 1155 at 9.50, 190,000 in 70,000,000
                                                Assert.Equal(0.27, CDbl(grid.GetRowCellValue(FindRow(grid, "qStockCode", "1155"), "MVP")))
                                            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PriceHistoryOfAStockIsListedAndAChangedPriceSaved()
        SignIn()
        ' A price unique to the run, so the save sees a real change; for example a tick count
        ' ending in 237 gives 1.4 + 0.0237 = 1.4237.
        Dim newPrice As Decimal = 1.4D + (Environment.TickCount Mod 1000) / 10000D
        Dim form As New FormPrice
        OpenDialog(form, Sub()
                             Find(Of DateEdit)(form, "dtpStartDate").DateTime = New Date(2026, 2, 1)
                             Find(Of DateEdit)(form, "dtpEndDate").DateTime = New Date(2026, 2, 28)
                             ' With no stock code picked the search is stopped before it asks the server.
                             Press(form, "BtnSearch")
                             ' A null DataSource shows the grid was never bound, so no search
                             ' reached the server.
                             Assert.Null(Find(Of GridControl)(form, "gcPrice").DataSource)

                             Find(Of FendarenControls.FendarenLookUpEdit)(form, "CmbStockCode").SetMyValue("1155")
                             Press(form, "BtnSearch")
                             Dim grid As GridView = View(form, "gcPrice")
                             ' Three prices of 1155 fall between the start and end dates.
                             Assert.Equal(3, grid.RowCount)
                             ' The row is found by its date; FindRow compares string forms, so the
                             ' cell must hold that date at midnight.
                             Dim row As Integer = FindRow(grid, "PriceDate", New Date(2026, 2, 3))
                             Assert.Equal(1.32D, CDec(grid.GetRowCellValue(row, "Price")))
                             ' The new price goes straight into the grid cell, as typing into it
                             ' would, and the save below picks it up from there.
                             grid.SetRowCellValue(row, "Price", newPrice)
                             PressAnsweringYes(form, "BtnSave")
                             Assert.Contains(Class_EN_US.Str_PriceDataChangesSaved, Messages)
                         End Sub)
        ' Single fails if the store holds no price or more than one price of 1155 for that day, so
        ' the save must have updated the existing record rather than added one.
        Dim saved As DataRow = AppServer.Store.Table("aaAAAPriceSdf").Select("qStockCode = '1155'").Single(Function(r) CDate(r("PriceDate")) = New Date(2026, 2, 3))
        Assert.Equal(newPrice, CDec(saved("Price")))
        ' The change is recorded as keyed in by admin.
        Assert.Equal("admin", CStr(saved("KeyInBy")))
    End Sub

    <Fact>
    Public Sub PriceHistoryOfATypedCodeIsSavedWithOverride()
        SignIn()
        ' Made unique to the run in the same way as the test above, so each run saves a different
        ' price.
        Dim newPrice As Decimal = 1.2D + (Environment.TickCount Mod 1000) / 10000D
        Dim form As New FormPrice
        OpenDialog(form, Sub()
                             Find(Of DateEdit)(form, "dtpStartDate").DateTime = New Date(2026, 2, 2)
                             ' Start and end fall on the same day, so exactly one row is expected.
                             Find(Of DateEdit)(form, "dtpEndDate").DateTime = New Date(2026, 2, 2)
                             ' With Override the code typed is searched, and the changed price saved, as it is.
                             Find(Of CheckEdit)(form, "BtnOverride").Checked = True
                             Find(Of TextEdit)(form, "txtValCode").EditValue = "1155"
                             Press(form, "BtnSearch")
                             Dim grid As GridView = View(form, "gcPrice")
                             Assert.Equal(1, grid.RowCount)
                             ' Row 0 is the only row the search returned.
                             grid.SetRowCellValue(0, "Price", newPrice)
                             PressAnsweringYes(form, "BtnSave")
                             Assert.Contains(Class_EN_US.Str_PriceDataChangesSaved, Messages)
                         End Sub)
        Dim saved As DataRow = AppServer.Store.Table("aaAAAPriceSdf").Select("qStockCode = '1155'").Single(Function(r) CDate(r("PriceDate")) = New Date(2026, 2, 2))
        Assert.Equal(newPrice, CDec(saved("Price")))
    End Sub

    <Fact>
    Public Sub PriceEntryDeletesTheRowPickedInTheSortedGridAndSavesTheOther()
        SignIn()
        Dim day As New Date(2025, 11, 14)
        Dim form As New FormPriceEntry
        ' The Finally removes every price of the test's day whatever the outcome, so a rerun can
        ' add both entries again.
        Try
            OpenDialog(form, Sub()
                                 ' Each entry sets the date, the stock, the first source, a price
                                 ' and a YTM of 0, then adds it to the grid as a pending row.
                                 For Each entry In {Tuple.Create("1155", 1.35D), Tuple.Create("4707", 99D)}
                                     Find(Of DateEdit)(form, "dtpPriceDate").DateTime = day
                                     Find(Of FendarenControls.FendarenLookUpEdit)(form, "CmbStockCode").SetMyValue(entry.Item1)
                                     Find(Of ComboBoxEdit)(form, "cmbSource").SelectedIndex = 0
                                     Find(Of CalcEdit)(form, "calPrice").EditValue = entry.Item2
                                     Find(Of CalcEdit)(form, "calYTM").EditValue = 0D
                                     Press(form, "btnAdd")
                                 Next
                                 Dim grid As GridView = View(form, "gcPrice")
                                 ' Before sorting, the rows show in the order they were added.
                                 Assert.Equal({"1155", "4707"}, ShownIn(grid, "qStockCode").ToArray())
                                 ' Sorted by stock code, last first, 4707 is the top row: its delete button removes it.
                                 grid.Columns("qStockCode").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                 ' Row 0 is the top row as shown after sorting, 4707; the delete
                                 ' column is found by name rather than position, and its click
                                 ' asks a question answered Yes.
                                 AnsweringYes(Sub() ClickCell(grid, 0, grid.Columns.Cast(Of Columns.GridColumn)().First(Function(c) c.Name = "gvColDelete"), 5))
                                 Assert.Equal({"1155"}, ShownIn(grid, "qStockCode").ToArray())
                                 ' The save then writes only what is left in the grid, the 1155
                                 ' price.
                                 PressAnsweringYes(form, "btnSave")
                                 Assert.Contains(Class_EN_US.Str_NewPriceDataAdded, Messages)
                             End Sub)
            ' ofDay returns the stored prices of a stock on the test's day.
            Dim ofDay = Function(stock As String) AppServer.Store.Table("aaAAAPriceSdf").Select("qStockCode = '" & stock & "'").Where(Function(r) CDate(r("PriceDate")) = day).ToArray()
            Assert.Equal(1.35D, CDec(ofDay("1155").Single()("Price")))
            ' 4707 must not be stored, so the delete took the row shown on top, not the row added
            ' first.
            Assert.Empty(ofDay("4707"))
        Finally
            ' Deletes by date alone, so any price of that day is removed, whichever stock it
            ' belongs to.
            AppServer.Store.Delete("aaAAAPriceSdf", "PriceDate", day)
        End Try
    End Sub

    <Fact>
    Public Sub CurrencyPairIsAddedListedAndDeleted()
        SignIn()
        Dim screen As New UCCurrencyPairList
        OpenTab(screen, "Currency Pair", Sub()
                                             Dim grid As GridView = screen.GridUC1._GridView
                                             ' EUR/USD is stored beforehand; it serves below as
                                             ' the pair that already exists.
                                             Assert.True(FindRow(grid, "qCurrencyPair", "EUR/USD") >= 0)
                                             ' The same currency on both sides is refused as it is picked.
                                             WhenShown(Of FormCurrencyPairSdf)(Sub(f)
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbBaseCurrency").SetMyValue("USD")
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbQuoteCurrency").SetMyValue("USD")
                                                                                   ' With the same currency on both sides the pair
                                                                                   ' label stays empty, and the validation message is
                                                                                   ' raised as the second currency is picked, before
                                                                                   ' any save.
                                                                                   Assert.Equal("", Find(Of LabelControl)(f, "lblCurrencyPair").Text)
                                                                               End Sub)
                                             screen.GridUC1.BtnNew1.PerformClick()
                                             Assert.Contains(Class_EN_US.Str_CurrPairValidation, Messages)
                                             ' An existing pair is refused on save.
                                             Messages.Clear()
                                             WhenShown(Of FormCurrencyPairSdf)(Sub(f)
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbBaseCurrency").SetMyValue("EUR")
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbQuoteCurrency").SetMyValue("USD")
                                                                                   Press(f, "btnSave")
                                                                                   ' A refused save leaves the dialog open.
                                                                                   Assert.True(f.Visible)
                                                                               End Sub)
                                             screen.GridUC1.BtnNew1.PerformClick()
                                             ' Exactly one message, the refusal, and the saved
                                             ' notice is not among them.
                                             Assert.Single(Messages)
                                             Assert.DoesNotContain(Class_EN_US.Str_RecordSaved, Messages)
                                             ' A new pair is saved and listed.
                                             Messages.Clear()
                                             WhenShown(Of FormCurrencyPairSdf)(Sub(f)
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbBaseCurrency").SetMyValue("SGD")
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbQuoteCurrency").SetMyValue("USD")
                                                                                   Find(Of TextEdit)(f, "txtDescription").Text = "Singapore Dollar / US Dollar"
                                                                                   Press(f, "btnSave")
                                                                               End Sub)
                                             screen.GridUC1.BtnNew1.PerformClick()
                                             Assert.Contains(Class_EN_US.Str_RecordSaved, Messages)
                                             ' The list shows the pair as base/quote, SGD/USD,
                                             ' with the description typed in the dialog in
                                             ' CurrencyName.
                                             Dim row As Integer = FindRow(grid, "qCurrencyPair", "SGD/USD")
                                             Assert.Equal("Singapore Dollar / US Dollar", CStr(grid.GetRowCellValue(row, "CurrencyName")))
                                             ' and deleted again.
                                             grid.FocusedRowHandle = row
                                             AnsweringYes(Sub() screen.GridUC1.ToolStripButton4.PerformClick())
                                             Assert.Contains(Class_EN_US.Str_SuccessfullyDeleted, Messages)
                                             Assert.Equal(-1, FindRow(grid, "qCurrencyPair", "SGD/USD"))
                                         End Sub)
        ' The pair is gone from the store as well, so the test leaves nothing of it behind.
        Assert.Empty(AppServer.Store.Table("aaAAACurrencyPairSdf").Select("qCurrencyPair = 'SGD/USD'"))
    End Sub

    <Fact>
    Public Sub IssuerIsChangedInItsDialogAndADuplicateCodeRefused()
        SignIn()
        Dim screen As New UCIssuerList
        OpenTab(screen, "Issuer List", Sub()
                                           Dim grid As GridView = screen.GridUC1._GridView
                                           ' The edit button acts on the focused row, so ISS02 is
                                           ' focused before the dialog is opened.
                                           grid.FocusedRowHandle = FindRow(grid, "qIssuerCode", "ISS02")
                                           WhenShown(Of FormIssuerGroupCode)(Sub(f)
                                                                                 ' The dialog opens already filled with the focused
                                                                                 ' issuer's details, its name among them.
                                                                                 Assert.Equal("Tenaga Nasional Berhad", CStr(Find(Of TextEdit)(f, "txtIssuerName").EditValue))
                                                                                 Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbIssuerGroupCode").SetMyValue("UTIL")
                                                                                 Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbRating").SetMyValue("RAM")
                                                                                 Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbRank").SetMyValue("AA1")
                                                                                 Find(Of CalcEdit)(f, "calShareholdersFund").EditValue = 2500000D
                                                                                 ' OK asks a question, answered Yes, and saves the
                                                                                 ' changes.
                                                                                 PressAnsweringYes(f, "BtnOK")
                                                                             End Sub)
                                           screen.GridUC1.ToolStripButton3.PerformClick()
                                           ' The saved notice here is a literal string, not one of
                                           ' Class_EN_US's.
                                           Assert.Contains("Issuer's Changes Saved.", Messages)
                                           Dim row As Integer = FindRow(grid, "qIssuerCode", "ISS02")
                                           ' The grid row shows the new rating and group straight
                                           ' after the save.
                                           Assert.Equal("RAM", CStr(grid.GetRowCellValue(row, "Rating")))
                                           Assert.Equal("UTIL", CStr(grid.GetRowCellValue(row, "qIssuerGrpCode")))
                                           ' A new issuer under a code already taken is refused.
                                           Messages.Clear()
                                           WhenShown(Of FormIssuerGroupCode)(Sub(f)
                                                                                 ' ISS01 is taken, so this new issuer reuses an
                                                                                 ' existing code while every other field is filled
                                                                                 ' in.
                                                                                 Find(Of TextEdit)(f, "txtIssuerCode").EditValue = "ISS01"
                                                                                 Find(Of TextEdit)(f, "txtIssuerName").EditValue = "Another Government"
                                                                                 Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbIssuerGroupCode").SetMyValue("GOV")
                                                                                 Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbRating").SetMyValue("RAM")
                                                                                 Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbRank").SetMyValue("AAA")
                                                                                 Find(Of CalcEdit)(f, "calShareholdersFund").EditValue = 1D
                                                                                 PressAnsweringYes(f, "BtnOK")
                                                                             End Sub)
                                           screen.GridUC1.BtnNew1.PerformClick()
                                           Assert.Contains("Issuer Already Exist in the System.", Messages)
                                           ' The existing ISS01 keeps its name, so the refused add
                                           ' changed nothing.
                                           Assert.Equal("Government of Malaysia", CStr(grid.GetRowCellValue(FindRow(grid, "qIssuerCode", "ISS01"), "IssuerName")))
                                       End Sub)
        Dim saved As DataRow = AppServer.Store.Table("aaAAAIssuerSdf").Select("qIssuerCode = 'ISS02'").Single()
        ' The shareholders' fund typed in the dialog reached the store, keyed in by admin.
        Assert.Equal(2500000D, CDec(saved("ShareholdersFund")))
        Assert.Equal("admin", CStr(saved("KeyInBy")))
    End Sub

    <Fact>
    Public Sub PriceUploadSourceIsAddedListedAndADuplicateRefused()
        SignIn()
        Dim screen As New UCPriceUploadList
        ' fill types one full set of fields and saves with a Yes; run twice, it produces an exact
        ' duplicate of the first source.
        Dim fill = Sub(f As FormPriceUpload)
                       Find(Of TextEdit)(f, "txtFunctionName").EditValue = "Bursa Closing Prices"
                       Find(Of TextEdit)(f, "txtPath").EditValue = "/data/prices/bursa.csv"
                       Find(Of ComboBoxEdit)(f, "cmbCycle").SelectedIndex = 1
                       Find(Of ComboBoxEdit)(f, "cmbProcess").SelectedIndex = 2
                       Find(Of ComboBoxEdit)(f, "cmbSequence").SelectedIndex = 3
                       Find(Of ComboBoxEdit)(f, "cmbUseFlag").SelectedIndex = 1
                       Find(Of ComboBoxEdit)(f, "cmbActive").SelectedIndex = 0
                       PressAnsweringYes(f, "btnSave")
                   End Sub
        OpenTab(screen, "Price Upload Source", Sub()
                                                   Dim grid As GridView = screen.GridUC1._GridView
                                                   ' Four sources are stored beforehand.
                                                   Assert.Equal(4, grid.RowCount)
                                                   WhenShown(Of FormPriceUpload)(fill)
                                                   screen.GridUC1.BtnNew1.PerformClick()
                                                   Assert.Contains(Class_EN_US.Str_NewPriceUploadSourceAdded, Messages)
                                                   Dim row As Integer = FindRow(grid, "qFunctionName", "Bursa Closing Prices")
                                                   Assert.Equal("/data/prices/bursa.csv", CStr(grid.GetRowCellValue(row, "Path")))
                                                   ' The sequence picked at index 3 is stored and shown
                                                   ' as the number 3.
                                                   Assert.Equal(3, CInt(grid.GetRowCellValue(row, "Sequence")))
                                                   ' The same function, path, cycle and process again is refused.
                                                   Messages.Clear()
                                                   WhenShown(Of FormPriceUpload)(fill)
                                                   screen.GridUC1.BtnNew1.PerformClick()
                                                   Assert.Contains(Class_EN_US.Str_PriceUploadSourceAlreadyExistIntheSystem, Messages)
                                                   ' Still five rows: the first add made five, and the
                                                   ' duplicate added none.
                                                   Assert.Equal(5, grid.RowCount)
                                               End Sub)
        ' Exactly one stored source has this name.
        Assert.Single(AppServer.Store.Table("aaAAAPriceUploadSdf").Select("qFunctionName = 'Bursa Closing Prices'"))
    End Sub

    <Fact>
    Public Sub StockCodeIsChangedWithItsNameAndPricesFollowingIt()
        SignIn()
        Dim screen As New UCRPEditStockCode
        OpenTab(screen, "Edit Stock Code", Sub()
                                               ' A sample stock shows with its description and last update.
                                               Find(Of FendarenControls.FendarenLookUpEdit)(screen, "cmbStockCode").SetMyValue("1155")
                                               ' Picking a stock fills its name and the user of its
                                               ' last update, with no message.
                                               Assert.Equal("Malayan Banking Berhad", Find(Of TextEdit)(screen, "txtStockName").Text)
                                               Assert.Equal("admin", Find(Of TextEdit)(screen, "txtUpdateBy").Text)
                                               Assert.Empty(Messages)
                                               Find(Of FendarenControls.FendarenLookUpEdit)(screen, "cmbStockCode").SetMyValue("4707")
                                               Assert.Equal("Nestle Malaysia Berhad", Find(Of TextEdit)(screen, "txtStockName").Text)
                                               Assert.Equal("EQT", Find(Of TextEdit)(screen, "txtProductType").Text)
                                               Assert.Equal("admin", Find(Of TextEdit)(screen, "txtUpdateBy").Text)
                                               ' Edit copies the picked code into
                                               ' txtOriginalStockCode; the new code is typed into
                                               ' txtStockCode.
                                               Press(screen, "BtnEdit")
                                               Assert.Equal("4707", Find(Of TextEdit)(screen, "txtOriginalStockCode").Text)
                                               Find(Of TextEdit)(screen, "txtStockCode").Text = "4707N"
                                               ' A blank name is refused before anything is asked of the server.
                                               Find(Of TextEdit)(screen, "txtStockName").Text = " "
                                               Press(screen, "BtnSave")
                                               ' A name of a single space counts as blank, and only
                                               ' the validation message is raised.
                                               Assert.Equal(New String() {Class_EN_US.Str_ValidationFail}, Messages.ToArray())
                                               Messages.Clear()
                                               Find(Of TextEdit)(screen, "txtStockName").Text = "Nestle (Malaysia) Berhad"
                                               Press(screen, "BtnSave")
                                               ' Two messages in this order: the wait notice, then
                                               ' the changed notice.
                                               Assert.Equal(New String() {Class_EN_US.Str_PatienceWaitToProcess, Class_EN_US.Str_StockCodeChanged}, Messages.ToArray())
                                               ' The screen starts over for the next stock.
                                               Assert.Equal("", Find(Of TextEdit)(screen, "txtStockName").Text)
                                           End Sub)
        ' The old code is gone from the security table, and the new code holds the new name with
        ' the description left as it was.
        Assert.Empty(AppServer.Store.Table("aaAAASecuritySdf").Select("qStockCode = '4707'"))
        Dim renamed As DataRow = AppServer.Store.Table("aaAAASecuritySdf").Select("qStockCode = '4707N'").Single()
        Assert.Equal("Nestle (Malaysia) Berhad", CStr(renamed("StockName")))
        Assert.Equal("Food and beverage maker", CStr(renamed("Description")))
        ' The stock's price moved with it: one price row is stored under 4707N.
        Assert.Single(AppServer.Store.Table("aaAAAPriceSdf").Select("qStockCode = '4707N'"))
        ' The sample stock gets its code, name and description back, as the other tests read them.
        Assert.Equal(1, FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateStockCode("4707N", "4707", "admin", "Nestle Malaysia Berhad", "Food and beverage maker"))
    End Sub

    <Fact>
    Public Sub BankAccountNumberIsChangedKeepingItsDetails()
        SignIn()
        Dim screen As New UcRPModifyBankAccNo
        OpenTab(screen, "Modify Bank Account No.", Sub()
                                                       ' Picking account BANKAC09 fills its counterparty
                                                       ' and its GL code.
                                                       Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CMBBankAccNo").SetMyValue("BANKAC09")
                                                       Assert.Equal("CUST01", Find(Of TextEdit)(screen, "txtCounterParty").Text)
                                                       Assert.Equal("110209", Find(Of TextEdit)(screen, "txtBankGLCode").Text)
                                                       ' Edit is pressed first, which opens the new-number
                                                       ' box for the saves below.
                                                       Press(screen, "btnEdit")
                                                       ' A new number left blank, then one another account holds, are refused.
                                                       Press(screen, "btnSave")
                                                       Assert.Equal(New String() {"New Bank Account field cannot be blank"}, Messages.ToArray())
                                                       Messages.Clear()
                                                       Find(Of TextEdit)(screen, "txtBankAccNo").EditValue = "BANKAC02"
                                                       Press(screen, "btnSave")
                                                       ' BANKAC02 is held by another account, so it is
                                                       ' refused with exactly this message.
                                                       Assert.Equal(New String() {"Bank account number entered already exists"}, Messages.ToArray())
                                                       Messages.Clear()
                                                       Find(Of TextEdit)(screen, "txtBankAccNo").EditValue = "BANKAC19"
                                                       Press(screen, "btnSave")
                                                       ' A saved change is confirmed, then the screen
                                                       ' clears, as the empty counterparty shows.
                                                       Assert.Equal(New String() {"Bank Account Number Changes Saved."}, Messages.ToArray())
                                                       Assert.Equal("", Find(Of TextEdit)(screen, "txtCounterParty").Text)
                                                   End Sub)
        ' The account under its new number keeps its name, GL code and payment entity.
        Dim saved As DataRow = AppServer.Store.Table("aaAAABankAccountSdf").Select("qBankAccNo = 'BANKAC19'").Single()
        Assert.Equal("Trust Account Nine", CStr(saved("BankAccName")))
        Assert.Equal("110209", CStr(saved("BankGL")))
        Assert.Equal("FUND01", CStr(saved("PaymentEntity")))
    End Sub

    <Fact>
    Public Sub OrderGroupPickedFromTheListIsCancelledWithItsRemark()
        SignIn()
        Dim screen As New UcRSCancelOrder
        OpenTab(screen, "Cancel Order", Sub()
                                            ' Picking the stock opens its order list; the group double-clicked there is loaded.
                                            WhenShown(Of FormRadarStockOrderList)(Sub(list)
                                                                                      Dim orders As GridView = View(list, "GridOrderList")
                                                                                      ' The order list shows two orders for stock 6888.
                                                                                      Assert.Equal(2, orders.RowCount)
                                                                                      orders.FocusedRowHandle = FindRow(orders, "qFundCode", "FUND02")
                                                                                      ' Double-clicking the list loads the focused order's
                                                                                      ' whole group into the screen, as the two rows below
                                                                                      ' show, not FUND02's order alone.
                                                                                      DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList"))
                                                                                  End Sub)
                                            ' Setting the stock is what opens the order list, so
                                            ' the handler above must already be set up.
                                            Find(Of LookUpEdit)(screen, "CmbStock").EditValue = "6888"
                                            ' The group's total order prints with thousands
                                            ' separators and two decimals.
                                            Assert.Equal("25,000.00", Find(Of TextEdit)(screen, "TxtTotalOrder").Text)
                                            Assert.Equal(1, Find(Of ComboBoxEdit)(screen, "CmbTranType").SelectedIndex)
                                            Assert.Equal("BRK01", Find(Of TextEdit)(screen, "TxtCP").Text)
                                            Dim grid As GridView = View(screen, "GridCancelOrder")
                                            Assert.Equal(2, grid.RowCount)
                                            ' The first order of the group shows as pending
                                            ' allocation.
                                            Assert.Equal(Class_EN_US.Str_PendingAllocation, CStr(grid.GetRowCellValue(0, "Status")))
                                            ' Declining the question leaves the orders as they were.
                                            Answers.Enqueue(DialogResult.No)
                                            Press(screen, "BtnCancel")
                                            ' Uploaded 'C' marks an order of this table as
                                            ' cancelled; after the No, no order of the group is
                                            ' marked.
                                            Assert.Empty(AppServer.Store.Table("FoEqtPositionTrn").Select("OrderGrpID = 'GRP00006888' AND Uploaded = 'C'"))
                                            ' The remark typed here is written into each cancelled
                                            ' order.
                                            Find(Of MemoEdit)(screen, "MemoRemark").Text = "Client withdrew the sale"
                                            PressAnsweringYes(screen, "BtnCancel")
                                            Assert.Contains(Class_EN_US.Str_OrderCancelled, Messages)
                                            ' After cancelling, the screen's grid is emptied.
                                            Assert.Equal(0, grid.RowCount)
                                        End Sub)
        Dim cancelled As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select("OrderGrpID = 'GRP00006888'")
        Assert.Equal(2, cancelled.Length)
        Assert.All(cancelled, Sub(r)
                                  Assert.Equal("C", CStr(r("Uploaded")))
                                  Assert.Equal("Client withdrew the sale", CStr(r("Remark")))
                              End Sub)
        ' FUND01's order also has its OmgeoFlag set to PC by the cancel.
        Assert.Equal("PC", CStr(cancelled.Single(Function(r) CStr(r("qFundCode")) = "FUND01")("OmgeoFlag")))
    End Sub

    ' A cancelled group is not loaded again when the order list is closed without a pick.
    <Fact>
    Public Sub CancelledGroupIsNotReloadedWhenTheOrderListIsClosedWithoutAPick()
        SignIn()
        ' A stock code unique to the run, CO plus six hex digits, so its single order is the only
        ' one listed for it.
        Dim stock As String = "CO" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The stock is inserted into the security table and into
        ' pv_FoEqtPositionTrnSecuritySdfSelect, and one pending sale of 1,000 at 2.5 for FUND01
        ' into the order table.
        AppServer.Store.Insert("aaAAASecuritySdf", "qStockCode", stock, "StockName", "Cancel test equity", "qProductType", "EQT", "StockCurrency", "MYR", "Exchange", "KLSE", "Inactive", "0")
        AppServer.Store.Insert("pv_FoEqtPositionTrnSecuritySdfSelect", "qStockCode", stock, "StockName", "Cancel test equity")
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", "STK" & stock, "qOrderID", "ORD" & stock, "qInstructionID", "N/A", "OrderGrpID", "GRP" & stock, "qTrnCode", "SP", "qManagerCode", "MANAGE01", "qFundCode", "FUND01", "qStockCode", stock,
                               "SettCurrency", "MYR", "TradeDate", New Date(2026, 12, 10), "SettleDate", New Date(2026, 12, 14), "ValueDate", New Date(2026, 12, 14), "qCPCode", "BRK01", "OrderQty", "1000", "OrderPrice", "2.5", "AlloQty", "0", "AlloPrice", "0",
                               "Uploaded", "A", "OmgeoFlag", "M", "qOrderBreachID", "N/A", "qAlloBreachID", "N/A", "DealerKeyInBy", "dealer", "Remark", "", "Inactive", "0")
        Dim screen As New UcRSCancelOrder
        ' The outcomes are captured inside the tab and asserted after cleanup; they start at the
        ' opposite of the expected values, so a capture that never ran fails.
        Dim rowsAfter As Integer = -1, cancelEnabled As Boolean = True
        OpenTab(screen, "Cancel Order", Sub()
                                            ' The first order list shown is double-clicked,
                                            ' loading the single order.
                                            WhenShown(Of FormRadarStockOrderList)(Sub(list) DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList")))
                                            Find(Of LookUpEdit)(screen, "CmbStock").EditValue = stock
                                            Dim grid As GridView = View(screen, "GridCancelOrder")
                                            Assert.Equal(1, grid.RowCount)
                                            PressAnsweringYes(screen, "BtnCancel")
                                            Assert.Contains(Class_EN_US.Str_OrderCancelled, Messages)
                                            ' An empty handler: the second order list closes
                                            ' without a pick.
                                            WhenShown(Of FormRadarStockOrderList)(Sub(list)
                                                                                  End Sub)
                                            ' Listing orders again with nothing picked must not
                                            ' bring back the cancelled group.
                                            Press(screen, "BtnListOrder")
                                            rowsAfter = grid.RowCount
                                            cancelEnabled = Find(Of SimpleButton)(screen, "BtnCancel").Enabled
                                        End Sub)
        ' Removes the unique stock's rows from each of the three tables it was inserted into.
        For Each row As DataRow In AppServer.Store.Table("aaAAASecuritySdf").Select("qStockCode = '" & stock & "'").Concat(AppServer.Store.Table("pv_FoEqtPositionTrnSecuritySdfSelect").Select("qStockCode = '" & stock & "'")).Concat(AppServer.Store.Table("FoEqtPositionTrn").Select("qStockCode = '" & stock & "'"))
            row.Table.Rows.Remove(row)
        Next
        Assert.Equal(0, rowsAfter)
        Assert.False(cancelEnabled)
    End Sub

    <Fact>
    Public Sub BrokerViewListsAStocksHoldingsAndWorksOutTheVarianceToTheCdsBalance()
        SignIn()
        Dim screen As New UcRSBrokerView
        OpenTab(screen, "Broker View", Sub()
                                           Dim stock As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbStockCode")
                                           stock.SetMyValue("5347")
                                           ' OnValidated is protected, so it is invoked by
                                           ' reflection to raise Validated on the stock box, as
                                           ' leaving the box would; the holdings and stock name
                                           ' come with that event.
                                           GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stock, {EventArgs.Empty})
                                           Assert.Equal("Tenaga Nasional Berhad", Find(Of Control)(screen, "LblStockName").Text)
                                           Dim grid As GridView = View(screen, "GridBrokerView")
                                           ' Two funds hold 5347.
                                           Assert.Equal(2, grid.RowCount)
                                           Dim fund1 As Integer = FindRow(grid, "qFundCode", "FUND01")
                                           ' Checking reads False before any CDS balance is
                                           ' entered.
                                           Assert.Equal("False", CStr(grid.GetRowCellValue(fund1, "Checking")))
                                           ' A CDS balance short of the holding leaves a variance; a matching one clears it.
                                           grid.SetRowCellValue(fund1, "AsPerCDS", 950.0)
                                           ' The row is found again after the edit, since the edit
                                           ' may reorder or reload the grid.
                                           fund1 = FindRow(grid, "qFundCode", "FUND01")
                                           Assert.Equal(50.0, CDbl(grid.GetRowCellValue(fund1, "Variances")))
                                           Assert.Equal("False", CStr(grid.GetRowCellValue(fund1, "Checking")))
                                           Dim fund2 As Integer = FindRow(grid, "qFundCode", "FUND02")
                                           ' 2,500 matches FUND02's holding, so the variance is 0
                                           ' and Checking turns True.
                                           grid.SetRowCellValue(fund2, "AsPerCDS", 2500.0)
                                           fund2 = FindRow(grid, "qFundCode", "FUND02")
                                           Assert.Equal(0.0, CDbl(grid.GetRowCellValue(fund2, "Variances")))
                                           Assert.Equal("True", CStr(grid.GetRowCellValue(fund2, "Checking")))
                                       End Sub)
        Assert.Empty(Messages)
    End Sub

    ' A fund picked narrows the listed holdings to its own, and the CDS balance entered goes to that holding.
    <Fact>
    Public Sub BrokerViewShowsThePickedFundsHoldingAndTakesItsCdsBalance()
        SignIn()
        Dim screen As New UcRSBrokerView
        OpenTab(screen, "Broker View", Sub()
                                           Dim stock As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbStockCode")
                                           stock.SetMyValue("5347")
                                           ' The stock box is validated by reflection as in the
                                           ' test above, so the holdings load before the fund is
                                           ' picked.
                                           GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stock, {EventArgs.Empty})
                                           ' Picking FUND02 narrows the grid to that fund's single
                                           ' row.
                                           Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbFundCode").SetMyValue("FUND02")
                                           Dim grid As GridView = View(screen, "GridBrokerView")
                                           Assert.Equal(1, grid.RowCount)
                                           Assert.Equal("FUND02", CStr(grid.GetRowCellValue(0, "qFundCode")))
                                           ' Row 0 is FUND02's; a CDS balance of 2,500 matches its
                                           ' holding, so the variance is 0 and Checking turns
                                           ' True.
                                           grid.SetRowCellValue(0, "AsPerCDS", 2500.0)
                                           Assert.Equal(0.0, CDbl(grid.GetRowCellValue(0, "Variances")))
                                           Assert.Equal("True", CStr(grid.GetRowCellValue(0, "Checking")))
                                       End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub BenchmarkCurveOfADayIsListedChangedAndSavedForItsBenchmarkOnly()
        SignIn()
        Dim screen As New UCRPBenchmarkRateEntry
        OpenTab(screen, "Bench Mark Rate Processing", Sub()
                                                          Dim grid As GridView = View(screen, "grdRate")
                                                          Find(Of DateEdit)(screen, "dtpDate").DateTime = New Date(2026, 3, 2)
                                                          ' The radio group's value KLB picks the benchmark
                                                          ' whose curve is searched.
                                                          Find(Of RadioGroup)(screen, "RadioBenchMark").EditValue = "KLB"
                                                          Press(screen, "btnSearch")
                                                          ' The search raises only the Done message.
                                                          Assert.Equal(New String() {Class_EN_US.Str_Done}, Messages.ToArray())
                                                          Assert.Equal(2, grid.RowCount)
                                                          ' Bid is read as its string form, so 3.25 must print
                                                          ' exactly so.
                                                          Assert.Equal("3.25", CStr(grid.GetRowCellValue(FindRow(grid, "t", "3M"), "Bid")))
                                                          ' The 3-month bid is changed and the 1-month tenor deleted (the Delete key's work).
                                                          grid.SetRowCellValue(FindRow(grid, "t", "3M"), "Bid", "3.28")
                                                          grid.FocusedRowHandle = FindRow(grid, "t", "1M")
                                                          grid.SelectRow(grid.FocusedRowHandle)
                                                          ' Selecting the focused row and deleting the
                                                          ' selected rows is what the Delete key does in this
                                                          ' grid.
                                                          grid.DeleteSelectedRows()
                                                          ' Cleared so that the save's Done can be told apart
                                                          ' from the search's.
                                                          Messages.Clear()
                                                          PressAnsweringYes(screen, "btnSave")
                                                          Assert.Contains(Class_EN_US.Str_Done, Messages)
                                                          ' Searched again, the saved curve comes back.
                                                          Press(screen, "btnCancel")
                                                          Assert.Equal(0, grid.RowCount)
                                                          Find(Of DateEdit)(screen, "dtpDate").DateTime = New Date(2026, 3, 2)
                                                          Press(screen, "btnSearch")
                                                          ' One row is left, the 3-month tenor, with the
                                                          ' changed bid and its offer of 3.45.
                                                          Assert.Equal(1, grid.RowCount)
                                                          Assert.Equal("3.28", CStr(grid.GetRowCellValue(0, "Bid")))
                                                          Assert.Equal("3.45", CStr(grid.GetRowCellValue(0, "Offer")))
                                                      End Sub)
        ' The other benchmark's curve of that day is kept.
        Assert.Single(AppServer.Store.Table("aaAAARateBenchmarkSdf").Select("qBenchmarkCode = 'LIB'").Where(Function(r) CDate(r("qDate")) = New Date(2026, 3, 2)))
    End Sub

    ' The Delete key pressed in the date box is the date box's, and the curve keeps its rows.
    <Fact>
    Public Sub BenchmarkCurveKeepsItsRowsWhenDeleteIsPressedInTheDateBox()
        SignIn()
        Dim screen As New UCRPBenchmarkRateEntry
        Dim rowsAfter As Integer = -1
        OpenTab(screen, "Bench Mark Rate Processing", Sub()
                                                          Dim grid As GridView = View(screen, "grdRate")
                                                          Dim dateBox As DateEdit = Find(Of DateEdit)(screen, "dtpDate")
                                                          dateBox.DateTime = New Date(2026, 3, 2)
                                                          Find(Of RadioGroup)(screen, "RadioBenchMark").EditValue = "KLB"
                                                          Press(screen, "btnSearch")
                                                          ' A row is selected so that a Delete reaching the
                                                          ' grid would remove it.
                                                          grid.SelectRow(0)
                                                          dateBox.Focus()
                                                          ' &H100 is the Windows key-down message, carrying
                                                          ' the Delete key code as its wParam, addressed to
                                                          ' the date box's handle.
                                                          Dim key As Message = Message.Create(dateBox.Handle, &H100, New IntPtr(CInt(Keys.Delete)), IntPtr.Zero)
                                                          ' PreProcessMessage runs the key through the date
                                                          ' box's command-key and dialog-key handling, which
                                                          ' passes up through its parents, so a screen-level
                                                          ' Delete handler would see it.
                                                          dateBox.PreProcessMessage(key)
                                                          rowsAfter = grid.RowCount
                                                      End Sub)
        ' Both rows remain, so the Delete stayed with the date box.
        Assert.Equal(2, rowsAfter)
    End Sub

    ' The settled rows are each fund's positions in the stock on the date, with the units it lends.
    <Fact>
    Public Sub EquityStockViewSumsTheFundsHoldingsAndOpenOrdersOfAStock()
        SignIn()
        ' FUND01 lent 8,000 of its 1155 (an SBL position of its own) and has 3,000 of them returned.
        Dim lent As String = "SBL" & Guid.NewGuid().ToString("N").Substring(0, 8)
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", lent, "qFundCode", "FUND01", "qStockCode", "1155", "qProductType", "SBL", "UnitFaceValue", -8000, "HistoryDate", New Date(2026, 12, 1))
        AppServer.Store.Insert("BoAAAPositionTrn", "qEventTrxID", lent, "qMasterID", lent, "qProductType", "SBL", "qTrnCode", "ZM", "UnitFaceValue", -3000)
        Dim screen As New UcRPStockView
        ' The product type is set before the tab is opened, so the screen loads as the equity
        ' stock view.
        screen.Set_ProductType("EQT")
        ' The Finally removes both inserted rows whatever the outcome.
        Try
            OpenTab(screen, "Equity-Stock View", Sub()
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbStockCode").SetMyValue("6888")
                                                     ' The stock name shows with its currency in front.
                                                     Assert.Equal("MYR - Axiata Group Berhad", Find(Of Control)(screen, "TxtStockName").Text)
                                                     Dim grid As GridView = View(screen, "GridFund")
                                                     ' settled picks the one row of a fund whose TTrade
                                                     ' is 0, its settled holding; Single fails if there
                                                     ' is none or more than one.
                                                     Dim settled = Function(fund As String) Enumerable.Range(0, grid.RowCount).Single(Function(i) CStr(grid.GetRowCellValue(i, "qFundCode")) = fund AndAlso CInt(grid.GetRowCellValue(i, "TTrade")) = 0)
                                                     ' FUND01's and FUND02's holdings (20,000 and 12,000 at 4.10) and their two sale orders
                                                     ' (negative units at the order price).
                                                     Assert.Equal(4, grid.RowCount)
                                                     ' The totals agree: 7,000 units at 4.10 is 28,700.
                                                     Assert.Equal("7,000.00", Find(Of LabelControl)(screen, "LblUnits").Text)
                                                     Assert.Equal("28,700.00", Find(Of LabelControl)(screen, "LblMV").Text)
                                                     Dim holding As Integer = settled("FUND01")
                                                     ' 20,000 units at 4.10 is 82,000 in the fund's
                                                     ' currency.
                                                     Assert.Equal(82000D, CDec(grid.GetRowCellValue(holding, "MarketValueFC")))
                                                     Assert.Equal(3.8, CDbl(grid.GetRowCellValue(holding, "UnGnLP")))
                                                     Dim sale As Integer = FindRow(grid, "UnitFaceValue", -15000.0)
                                                     ' The sale is found by its negative units and shows
                                                     ' a negative share.
                                                     Assert.Equal(-0.12, CDbl(grid.GetRowCellValue(sale, "MVP")))
                                                     ' 1155: FUND01's two positions (10,000 each, 188,000 in all), 5,000 of them still lent.
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbStockCode").SetMyValue("1155")
                                                     grid = View(screen, "GridFund")
                                                     holding = settled("FUND01")
                                                     ' FUND01's two positions add up to 20,000 units.
                                                     Assert.Equal(20000.0, CDbl(grid.GetRowCellValue(holding, "UnitFaceValue")))
                                                     ' Average cost: 188,000 over 20,000 units is 9.40.
                                                     Assert.Equal(9.4D, CDec(grid.GetRowCellValue(holding, "AvgCost")))
                                                     ' The SBL master's −8,000 less the −3,000 returned:
                                                     ' −8,000 − (−3,000) = −5,000 still lent.
                                                     Assert.Equal(-5000.0, CDbl(grid.GetRowCellValue(holding, "SBLUnit")))
                                                     Assert.True(screen.GvColSBLUnit.Visible)
                                                     ' 5347: FUND02's sale of 5,000 is costed at the fund's average cost of the day
                                                     ' before, its holdings' 440,450 over 39,500 units.
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbStockCode").SetMyValue("5347")
                                                     grid = View(screen, "GridFund")
                                                     Dim fundSale As Integer = FindRow(grid, "UnitFaceValue", -5000.0)
                                                     ' Worked example: 440,450 / 39,500 = 11.150633,
                                                     ' shown at four places as 11.1506.
                                                     Assert.Equal(11.1506D, CDec(grid.GetRowCellValue(fundSale, "AvgCost")))
                                                     ' The cost is 5,000 times the unrounded average,
                                                     ' 55,753.16, signed negative for the sale; 5,000
                                                     ' times the rounded 11.1506 would give 55,753.00.
                                                     Assert.Equal(-55753.16D, CDec(grid.GetRowCellValue(fundSale, "CostSC")))
                                                 End Sub)
        Finally
            AppServer.Store.Delete("BoAAAPositionMstHst", "qMasterID", lent)
            AppServer.Store.Delete("BoAAAPositionTrn", "qEventTrxID", lent)
        End Try
        Assert.Empty(Messages)
    End Sub

    ' The bond list ("List All") offers the bonds alone; a bond picked shows its funds' holdings and orders.
    <Fact>
    Public Sub BondStockViewSumsTheFundsHoldingsAndOpenPositionsOfABond()
        SignIn()
        Dim screen As New UcRPStockView
        ' BND set before opening makes this the bond stock view.
        screen.Set_ProductType("BND")
        Dim offered As List(Of String) = Nothing
        OpenTab(screen, "Bond-Stock View", Sub()
                                               Dim stock = Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbStockCode")
                                               ' The glyph button opens the full list; it is closed
                                               ' again and its DataSource read as a DataTable of
                                               ' the codes offered.
                                               stock.PerformClick(stock.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph))
                                               stock.ClosePopup()
                                               ' The codes offered are kept and checked after the
                                               ' tab closes: the bonds are in, 1155 is out.
                                               offered = CType(stock.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qStockCode"))).ToList()
                                               stock.SetMyValue("GII2031")
                                               Dim grid As GridView = View(screen, "GridFund")
                                               Assert.Equal(2, grid.RowCount)
                                               ' Units and market value shown across the two rows
                                               ' of GII2031.
                                               Assert.Equal("1,500,000.00", Find(Of LabelControl)(screen, "LblUnits").Text)
                                               Assert.Equal("1,515,000.00", Find(Of LabelControl)(screen, "LblMV").Text)
                                               Dim holding As Integer = FindRow(grid, "qFundCode", "FUND02")
                                               ' FUND02's holding shows an MVP of 5.1 and an
                                               ' unrealised gain of 2.0.
                                               Assert.Equal(5.1, CDbl(grid.GetRowCellValue(holding, "MVP")))
                                               Assert.Equal(2.0, CDbl(grid.GetRowCellValue(holding, "UnGnLP")))
                                               ' The open position is valued at its cost, so it shows no gain.
                                               Dim position As Integer = FindRow(grid, "qFundCode", "FUND01")
                                               Assert.Equal(0.99, CDbl(grid.GetRowCellValue(position, "MVP")))
                                               Assert.Equal(0.0, CDbl(grid.GetRowCellValue(position, "UnGnLP")))
                                               ' MGS2030 lists its funds' orders and trades, each with the interest accrued to its value
                                               ' date and the yield of its price: FUND02's 500,000 at 101.3 of 3 Dec 2026, 171 days into
                                               ' the coupon year (3.9%, actual/actual), 9,135.62 at 3.50%.
                                               stock.SetMyValue("MGS2030")
                                               grid = View(screen, "GridFund")
                                               ' The trade is found by its face value; the decimal
                                               ' 500000 prints as 500000 on both sides.
                                               Dim trade As Integer = FindRow(grid, "UnitFaceValue", 500000D)
                                               Assert.Equal("FUND02", grid.GetRowCellValue(trade, "qFundCode"))
                                               ' Worked example: 500,000 at 3.9% is 19,500 a year,
                                               ' and 19,500 × 171 / 365 = 9,135.62.
                                               Assert.Equal(9135.62D, CDec(grid.GetRowCellValue(trade, "AccruedInterest")))
                                               ' Both values are rounded to four places before
                                               ' comparing, so any yield that rounds to 0.0350
                                               ' passes.
                                               Assert.Equal(0.035, CDbl(grid.GetRowCellValue(trade, "PurchaseYTM")), 4)
                                           End Sub)
        Assert.Contains("GII2031", offered)
        Assert.Contains("MGS2030", offered)
        Assert.DoesNotContain("1155", offered)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Opens the look-up's full list (its "..." button) and picks the row with that key.</summary>
    Private Shared Sub PickFromList(ByVal combo As LookUpEdit, ByVal key As Object)
        ' The ellipsis button is found by its kind, and First throws if the look-up has none;
        ' clicking it opens the full list.
        combo.PerformClick(combo.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis))
        ' The popup is closed before the key is set directly as the edit value.
        combo.ClosePopup()
        combo.EditValue = key
    End Sub

    <Fact>
    Public Sub GLCodeIsAddedUnderItsCategoryAndItsDetailsComeBackForEditing()
        SignIn()
        ' A code of its own under category 6, so a rerun adds a new one again.
        Dim code As String = "69" & (Environment.TickCount Mod 10000).ToString("0000")
        Dim screen As New UcRPGLChartSdf
        OpenTab(screen, "General GL Chart", Sub()
                                                Dim combo = Function(name As String) Find(Of FendarenControls.FendarenLookUpEdit)(screen, name)
                                                Dim glCode As TextEdit = Find(Of TextEdit)(screen, "txtGLCode")
                                                ' leave raises Validating on the code box through
                                                ' its protected OnValidating, as moving focus away
                                                ' would; the code is checked against its category
                                                ' there.
                                                Dim leave = Sub() GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(glCode, {New System.ComponentModel.CancelEventArgs()})
                                                ' New puts the screen into adding a code before the
                                                ' category is picked.
                                                Press(screen, "btnNew")
                                                PickFromList(combo("CMBGLCat"), "6")
                                                ' A code that does not start with its category's digit is refused and cleared.
                                                glCode.Text = "150001"
                                                leave()
                                                Assert.Equal(New String() {Class_EN_US.Str_GLCodeErr}, Messages.ToArray())
                                                Assert.Equal("", glCode.Text)
                                                Messages.Clear()
                                                glCode.Text = code
                                                leave()
                                                Assert.Empty(Messages)
                                                Find(Of TextEdit)(screen, "txtGLCDes").Text = "Courier charges"
                                                ' The valuation flag is set to False.
                                                Find(Of RadioGroup)(screen, "rgrpValuationGL").EditValue = False
                                                PickFromList(combo("CMBTrialBal"), "PLR")
                                                PickFromList(combo("CMBFRG"), "FRG60")
                                                PickFromList(combo("CMBCashFlag"), "1")
                                                PickFromList(combo("CMBExpensesFlag"), "11")
                                                PressAnsweringYes(screen, "btnSave")
                                                ' Two messages in order: the save question's text,
                                                ' then Done.
                                                Assert.Equal(New String() {Class_EN_US.Str_ConfirmSave, Class_EN_US.Str_Done}, Messages.ToArray())

                                                ' Picked again for editing, the saved code brings back its details.
                                                Messages.Clear()
                                                ' Edit, then picking the saved code from its list,
                                                ' loads the code's details.
                                                Press(screen, "btnEdit")
                                                PickFromList(combo("CMBGLCode"), code)
                                                Assert.Equal("Courier charges", Find(Of TextEdit)(screen, "txtGLCDes").Text)
                                                Assert.Equal("6", CStr(combo("CMBGLCat").EditValue))
                                                ' The cash and expense flags come back shown by
                                                ' their text, not by their codes 1 and 11.
                                                Assert.Equal("Cash", combo("CMBCashFlag").Text)
                                                Assert.Equal("Taxable Expenses", combo("CMBExpensesFlag").Text)
                                                Assert.False(CBool(Find(Of RadioGroup)(screen, "rgrpValuationGL").EditValue))
                                                Find(Of TextEdit)(screen, "txtGLCDes").Text = "Courier and postage"
                                                PressAnsweringYes(screen, "btnSave")
                                                ' The changed description saves with the same two
                                                ' messages.
                                                Assert.Equal(New String() {Class_EN_US.Str_ConfirmSave, Class_EN_US.Str_Done}, Messages.ToArray())
                                            End Sub)
        ' The stored record holds the edited description and each code picked: PLR, FRG60, 1 and
        ' 11.
        Dim saved As DataRow = AppServer.Store.Table("BoAAAGLChartSdf").Select("qGLCode = '" & code & "'").Single()
        Assert.Equal("Courier and postage", CStr(saved("Description")))
        Assert.Equal("PLR", CStr(saved("TBType")))
        Assert.Equal("FRG60", CStr(saved("qRptGrpID")))
        Assert.Equal("1", CStr(saved("CashFlag")))
        Assert.Equal("11", CStr(saved("ExpFlag")))
    End Sub

    <Fact>
    Public Sub OrderGroupsOfAStockAndBrokerAreCombinedFundByFund()
        SignIn()
        Dim screen As New UcRSCombineOrder
        OpenTab(screen, "Combine Order", Sub()
                                             ' OnClick is protected, so it is invoked by
                                             ' reflection on each look-up, as a click on it would;
                                             ' the popup it opens is closed and the value set
                                             ' directly.
                                             Dim click = Sub(c As Control) GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
                                             Dim stock As LookUpEdit = Find(Of LookUpEdit)(screen, "CmbStock")
                                             click(stock)
                                             stock.ClosePopup()
                                             stock.EditValue = "3182"
                                             Dim broker As LookUpEdit = Find(Of LookUpEdit)(screen, "CmbBroker")
                                             click(broker)
                                             broker.ClosePopup()
                                             broker.EditValue = "BRK02"
                                             ' Orders are listed for the stock and broker picked.
                                             Press(screen, "BtnListOrder")
                                             ' The buy orders only: three orders of two groups.
                                             Dim grid As GridView = View(screen, "GridOrder")
                                             Assert.Equal(3, grid.RowCount)
                                             ' With no order picked nothing is combined.
                                             PressAnsweringYes(screen, "BtnCombine")
                                             ' With nothing ticked the combine asks for at least
                                             ' two records.
                                             Assert.Contains(Class_EN_US.Str_AtLeast2Record, Messages)
                                             ' Ticking one order of a group picks its whole group.
                                             For Each group As String In {"GRPC0003182A", "GRPC0003182B"}
                                                 grid.FocusedRowHandle = FindRow(grid, "OrderGrpID", group)
                                                 ' One order per group is ticked; the screen ticks
                                                 ' the rest of its group.
                                                 grid.SetRowCellValue(grid.FocusedRowHandle, "Select", True)
                                             Next
                                             Messages.Clear()
                                             PressAnsweringYes(screen, "BtnCombine")
                                             Assert.Contains(Class_EN_US.Str_SuccessfullySaved, Messages)
                                             ' After combining, the grid is unbound.
                                             Assert.Null(Find(Of GridControl)(screen, "GridOrder").DataSource)
                                         End Sub)
        Dim orders As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select("qStockCode = '3182' AND qTrnCode = 'SP'")
        ' The orders not marked C are the new combined ones, one per fund.
        Dim combined As DataRow() = orders.Where(Function(r) CStr(r("Uploaded")) <> "C").ToArray()
        Assert.Equal(2, combined.Length)
        Dim newGroup As String = CStr(combined(0)("OrderGrpID"))
        ' The new group's ID does not contain the old groups' shared GRPC0003182 part.
        Assert.DoesNotContain("GRPC0003182", newGroup)
        Dim fund1 As DataRow = combined.Single(Function(r) CStr(r("qFundCode")) = "FUND01")
        Assert.Equal(3000D, CDec(fund1("OrderQty")))
        ' 1,000 at 2.00 and 2,000 at 2.10 average to 2.0667 by quantity, worth 6,200.
        Assert.Equal(2.066666666667D, CDec(fund1("OrderPrice")))
        Assert.Equal(6200D, CDec(fund1("OrderMV")))
        ' FUND02's 500 comes from a single order: FUND01's two orders and this one make the three
        ' listed.
        Assert.Equal(500D, CDec(combined.Single(Function(r) CStr(r("qFundCode")) = "FUND02")("OrderQty")))
        ' The three orders combined are closed under the new group; the sell order stays as it was.
        Dim closed As DataRow() = orders.Where(Function(r) CStr(r("Uploaded")) = "C").ToArray()
        ' Each of the three combined orders is marked C, grouped under the new ID and described as
        ' combined.
        Assert.Equal(3, closed.Length)
        Assert.All(closed, Sub(r)
                               Assert.Equal(newGroup, CStr(r("OrderGrpID")))
                               Assert.Equal("Combined Order(s)", CStr(r("ErrDesc")))
                           End Sub)
        ' The sale STKC3182S1 was not among the listed orders and keeps Uploaded A.
        Assert.Equal("A", CStr(AppServer.Store.Table("FoEqtPositionTrn").Select("qStkTrnID = 'STKC3182S1'").Single()("Uploaded")))
    End Sub

    <Fact>
    Public Sub IssuerWithoutARatingOpensInItsDialogForEditing()
        SignIn()
        ' An issuer code unique to the run.
        Dim code As String = "ISSNR" & Guid.NewGuid().ToString("N").Substring(0, 4)
        ' Inserted with no rating or rank set, the case this test opens.
        AppServer.Store.Insert("aaAAAIssuerSdf", "qIssuerCode", code, "IssuerName", "Unrated Issuer", "qIssuerGrpCode", "GOV", "ShareholdersFund", 0)
        Dim shownName As String = Nothing
        Try
            Dim screen As New UCIssuerList
            OpenTab(screen, "Issuer List", Sub()
                                               Dim grid As GridView = screen.GridUC1._GridView
                                               grid.FocusedRowHandle = FindRow(grid, "qIssuerCode", code)
                                               ' The name the dialog shows is captured and asserted
                                               ' after the issuer is removed.
                                               WhenShown(Of FormIssuerGroupCode)(Sub(f) shownName = CStr(Find(Of TextEdit)(f, "txtIssuerName").EditValue))
                                               screen.GridUC1.ToolStripButton3.PerformClick()
                                           End Sub)
        Finally
            ' Removed whatever happens, so no unrated issuer is left for other tests.
            AppServer.Store.Delete("aaAAAIssuerSdf", "qIssuerCode", code)
        End Try
        Assert.Equal("Unrated Issuer", shownName)
    End Sub
End Class
