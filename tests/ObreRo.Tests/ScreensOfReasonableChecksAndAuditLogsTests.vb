' The screens opened by the ribbon handlers of FormOnePortfolioMain.RibbonItemsAndNotifications.vb, created as those handlers
' create them, against the application server stand-in.
Public Class ScreensOfReasonableChecksAndAuditLogsTests

    ''' <summary>
    ''' Returns the store rows of one table that match a DataTable.Select filter. DataTable.Select
    ''' with only a filter leaves out rows marked deleted, so an empty result after a delete means
    ''' the row is no longer current. The filter is plain text, so callers wrap string values in
    ''' single quotes. The Guid-based codes used below contain no quote that could break the
    ''' expression.
    ''' </summary>
    Private Shared Function StoreRows(ByVal table As String, ByVal filter As String) As DataRow()
        Return AppServer.Store.Table(table).Select(filter)
    End Function

    ''' <summary>
    ''' Opens the GST rate list and drives the wizard twice through the list's first toolbar button.
    ''' The first pass leaves the GST number empty and must keep the form visible. The second pass
    ''' supplies a number unique to this run. The result is then checked both in the store and in
    ''' the grid's table as it stands after the second save.
    ''' </summary>
    <Fact>
    Public Sub GstRateWizardSavesANewRateThatTheListShows()
        SignIn()
        Dim _uc As New ObreRo.UCGSTRate
        ' Six hex characters of a new Guid give a GST number that seeded rows and earlier runs are
        ' very unlikely to share. That is what lets Assert.Single below count only this test's
        ' row.
        Dim gstNo As String = "GST7-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim listed As DataTable = Nothing
        OpenTab(_uc, "GST Rate List", Sub()
                                          Dim grid = Find(Of ObreRo.GridUC)(_uc, "GridUC1")
                                          ' A precondition on the seeded data: the list must
                                          ' already show at least two rates before anything is
                                          ' added.
                                          Assert.True(CType(grid._Grid.DataSource, DataTable).Rows.Count >= 2)
                                          ' First without a GST number: the wizard refuses and keeps its entries.
                                          WhenShown(Of ObreRo.FormGSTEdit)(Sub(f)
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtGSTRate").EditValue = "7"
                                                                               Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CmbCountry").EditValue = "MY"
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtWHTTax").EditValue = "0"
                                                                               ' The effective date is entered as text, not as a
                                                                               ' DateTime. The store check below therefore also
                                                                               ' proves that the editor parsed the day, abbreviated
                                                                               ' month and year into the right date.
                                                                               Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtEffectiveDate").Text = "15/Jul/2031"
                                                                               Press(f, "BtnSave")
                                                                               ' The form still being visible after BtnSave is the
                                                                               ' only sign, checked here, that the entry without a
                                                                               ' GST number was not accepted. The message it raised
                                                                               ' is checked once the tab has closed.
                                                                               Assert.True(f.Visible)
                                                                           End Sub)
                                          ' WhenShown is called before the click that opens the
                                          ' wizard, so its handler is already in place when the
                                          ' form appears. Each pass in this file keeps that order:
                                          ' handler first, then the button.
                                          grid._ToolBar.Items(0).PerformClick()
                                          WhenShown(Of ObreRo.FormGSTEdit)(Sub(f)
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtGSTNo").EditValue = gstNo
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtGSTRate").EditValue = "7"
                                                                               Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CmbCountry").EditValue = "MY"
                                                                               ' The withholding tax is keyed as 2.5, and it must
                                                                               ' come back from the store as exactly 2.5 decimal,
                                                                               ' not as a rounded whole number.
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtWHTTax").EditValue = "2.5"
                                                                               Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtEffectiveDate").Text = "15/Jul/2031"
                                                                               Press(f, "BtnSave")
                                                                           End Sub)
                                          grid._ToolBar.Items(0).PerformClick()
                                          ' The grid's DataSource is read only after the second
                                          ' wizard pass has returned, so listed is the table as
                                          ' refreshed after the save.
                                          listed = CType(grid._Grid.DataSource, DataTable)
                                      End Sub)
        ' Messages must not be empty: the refused first save is expected to have raised at least
        ' one message.
        Assert.NotEmpty(Messages)
        ' The store is queried directly by the unique GST number, so the save is confirmed
        ' independently of what the grid displays.
        Dim saved = StoreRows("aaAAAVATRateSdf", "GSTNo = '" & gstNo & "'")
        Assert.Single(saved)
        Assert.Equal(New Date(2031, 7, 15), CDate(saved(0)("EffectiveDate")))
        Assert.Equal(2.5D, CDec(saved(0)("WithholdingTax")))
        ' Filtering the captured grid table on the same GST number proves the list shows the new
        ' rate, and shows it exactly once.
        Assert.Single(listed.Select("GSTNo = '" & gstNo & "'"))
    End Sub

    ''' <summary>
    ''' Loads the authentication log three times on one screen: for a date range, then narrowed to
    ''' one user, then with the start date cleared. Each DataSource is captured right after its
    ''' BtnLoad press, because the next load replaces the grid's table.
    ''' </summary>
    <Fact>
    Public Sub UserAuthenticationLogListsEventsInTheDateRangeAndOfTheChosenUser()
        SignIn()
        Dim _uc As New ObreRo.UcAuditLogUser
        Dim all As DataTable = Nothing, ofOps As DataTable = Nothing, noDate As DataTable = Nothing
        OpenTab(_uc, "User Authentication Log", Sub()
                                                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridData")
                                                    ' The start is typed as text while the end is set as
                                                    ' a DateTime that carries a morning time. That mix
                                                    ' is what lets the assertion below show the whole
                                                    ' end day being included despite the time on it.
                                                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtStart").Text = "19/11/2026"
                                                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtEnd").DateTime = New Date(2026, 11, 20, 9, 0, 0)
                                                    Press(_uc, "BtnLoad")
                                                    all = CType(grid.DataSource, DataTable)
                                                    ' The user filter is set through the combo's Text,
                                                    ' and the dates stay as they were, so the second
                                                    ' load differs from the first only by the user.
                                                    Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbUser").Text = "ops7"
                                                    Press(_uc, "BtnLoad")
                                                    ofOps = CType(grid.DataSource, DataTable)
                                                    ' Setting EditValue to Nothing clears the start
                                                    ' date. The expected result for a load with no start
                                                    ' is no rows at all, not every row.
                                                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtStart").EditValue = Nothing
                                                    Press(_uc, "BtnLoad")
                                                    noDate = CType(grid.DataSource, DataTable)
                                                End Sub)
        Assert.Empty(Messages)
        ' The end day counts whole: the admin's logout at 17:45 on the 20th is listed.
        Assert.Equal({"AUT00000701", "AUT00000702"}, all.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qAutEvent_ID"))).OrderBy(Function(x) x).ToArray())
        ' The single expected event needs no sort. The two-event result above is sorted because
        ' the grid's row order is not what these checks are about.
        Assert.Equal({"AUT00000701"}, ofOps.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qAutEvent_ID"))).ToArray())
        Assert.Equal(0, noDate.Rows.Count)
    End Sub

    ''' <summary>
    ''' Loads the audit log of data changes three times: for a single day, then narrowed by both
    ''' user and table, then by table alone with the user cleared. Start and end are the same day,
    ''' and exactly two events must fall in it.
    ''' </summary>
    <Fact>
    Public Sub SdfAuditLogFiltersByDayUserAndTable()
        SignIn()
        Dim _uc As New ObreRo.UcAuditLogSDF
        Dim byDay As DataTable = Nothing, byUserTable As DataTable = Nothing, byTable As DataTable = Nothing
        OpenTab(_uc, "SDF Data Audit Log", Sub()
                                               Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridData")
                                               Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtStart").DateTime = New Date(2026, 11, 21)
                                               Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtEnd").DateTime = New Date(2026, 11, 21)
                                               Press(_uc, "BtnLoad")
                                               byDay = CType(grid.DataSource, DataTable)
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbUser").Text = "ops7"
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbTable").Text = "aaAAASecuritySdf"
                                               Press(_uc, "BtnLoad")
                                               byUserTable = CType(grid.DataSource, DataTable)
                                               ' EditValue Nothing clears the user filter, so the
                                               ' third load is filtered by table only and must
                                               ' return the one row written by a different user.
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbUser").EditValue = Nothing
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbTable").Text = "aaAAAFundSdf"
                                               Press(_uc, "BtnLoad")
                                               byTable = CType(grid.DataSource, DataTable)
                                           End Sub)
        Assert.Empty(Messages)
        Assert.Equal(2, byDay.Rows.Count)
        Assert.Equal({"ops7"}, byUserTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("U_ID"))).ToArray())
        ' Each filtered result is compared as the full array of U_ID values. This checks both the
        ' count and who made the change in a single assertion.
        Assert.Equal({"admin"}, byTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("U_ID"))).ToArray())
    End Sub

    ''' <summary>
    ''' The reversal date editor must open on the back-office business date, accept a typed date,
    ''' and accept being blanked.
    ''' </summary>
    <Fact>
    Public Sub EditReversalDateStartsOnTheBusinessDateAndTakesATypedDate()
        SignIn()
        Dim _uc As New ObreRo.UcRPEditRevDate
        Dim shownDate As Object = Nothing, typedDate As Object = Nothing, blankText As String = Nothing
        OpenTab(_uc, "Edit Reversal Date Screen ", Sub()
                                                       Dim revDate = Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpReversalDate")
                                                       ' EditValue is captured before anything is typed, so
                                                       ' it holds only the value the screen set while
                                                       ' opening.
                                                       shownDate = revDate.EditValue
                                                       ' The expected value below puts the first number as
                                                       ' the month. A day-first reading of this text would
                                                       ' give a different date and fail the check.
                                                       revDate.Text = "3/2/2027"
                                                       typedDate = revDate.EditValue
                                                       ' Clearing the text is read back through Text. The
                                                       ' check is that the editor accepts an empty entry
                                                       ' and keeps it empty rather than falling back to a
                                                       ' date.
                                                       revDate.Text = ""
                                                       blankText = revDate.Text
                                                   End Sub)
        Assert.Empty(Messages)
        ' The expected business date comes from the same service call with the same arguments. The
        ' test therefore compares against whatever that call returns, not a fixed date.
        Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), CDate(shownDate))
        Assert.Equal(New Date(2027, 3, 2), CDate(typedDate))
        Assert.Equal("", blankText)
    End Sub

    ''' <summary>
    ''' Creates a file named after one manager code in a scratch folder before the screen opens, and
    ''' removes it after the tab has been read. FileExist can then be checked both for a manager
    ''' whose file is present and for one whose file is absent.
    ''' </summary>
    <Fact>
    Public Sub UnderlyingUploadListsExternalManagersAndWhetherTheirFileIsThere()
        IO.Directory.CreateDirectory("/tmp/ObreRoUnderlying")
        ' The file is written empty. Only a file with the manager code's name and the .xls
        ' extension has to exist for the check.
        IO.File.WriteAllText("/tmp/ObreRoUnderlying/EXTMGR7.xls", "")
        SignIn()
        Dim _uc As New ObreRo.UcRPUnderlyingUpload
        Dim listed As DataTable = Nothing
        ' The grid's table is captured inside the tab callback, so it reflects the folder as it
        ' was while the file existed.
        OpenTab(_uc, "Underlying Monthly Upload", Sub() listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridSource").DataSource, DataTable))
        IO.File.Delete("/tmp/ObreRoUnderlying/EXTMGR7.xls")
        Assert.Empty(Messages)
        ' Select on the manager code followed by (0) expects each manager to be listed. A manager
        ' missing from the list would make the indexing throw rather than fail the comparison.
        Assert.Equal("Yes", CStr(listed.Select("qManagerCode = 'EXTMGR7'")(0)("FileExist")))
        Assert.Equal("No", CStr(listed.Select("qManagerCode = 'MANAGE01'")(0)("FileExist")))
    End Sub

    ' ANALYTIC > Fund Analytics opens; Bond Analytic shows a fund's index benchmark and, refreshed on a
    ' benchmark, lists the fund's bonds and their holding period returns; a yield spread of 0.5% on
    ' MGS2030 (the bond held: 3.9% yearly to 15 Jun 2030, yield 3.51%, price 101.25) prices it at 4.01% on the
    ' last business day (14 Dec 2026: 99.6280, moving toward 100 as the days pass), its 5,000,000 of face then
    ' moving by the projected value less 5,062,500 (-81,097.74 on 14 Dec). Deep Mining on MGS2030 (duration 3.17)
    ' lists the stored bonds nearest in duration within the tolerance, at most the count asked; the row's bond
    ' changed to GII2031 is GII2031 at the row's price, 101.25: FUND02's 3,000,000 of it, 4.07% half-yearly.
    <Fact>
    Public Sub FundAndBondAnalyticsOpen()
        SignIn()
        Dim fund As New ObreRo.UcRPFundAnalytics
        Dim tabs As String() = Nothing
        OpenTab(fund, "Fund Analytics", Sub()
                                            ' DoEvents processes pending window messages, so
                                            ' anything the screen queued while opening has run
                                            ' before the tab strip inside the docking container is
                                            ' read.
                                            Application.DoEvents()
                                            ' The captions are taken from the ToolStripButtons of
                                            ' every ToolStrip directly inside panelContainer8, in
                                            ' the order the strips hold them. That is why the
                                            ' expected array has a fixed order.
                                            tabs = Find(Of Control)(fund, "panelContainer8").Controls.OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripButton)()).Select(Function(b) b.Text).ToArray()
                                        End Sub)
        ' The tabs read the panels' texts as the screen's code sets them.
        Assert.Equal({"Port. Fund Simulation", "Port. Fund Prices"}, tabs)
        Assert.Empty(Messages)
        Dim bond As New ObreRo.UcRPBondAnalytics
        Dim benchmark As String = Nothing, bonds As List(Of String) = Nothing, returns As DataTable = Nothing, projected As DataRow = Nothing
        Dim mined As New List(Of List(Of String)), changed As DataRow = Nothing
        OpenTab(bond, "Bond Analytics", Sub()
                                            Application.DoEvents()
                                            Dim fundCode = Find(Of FendarenControls.FendarenLookUpEdit)(bond, "cmbFundCode")
                                            fundCode.SetMyValue("FUND02")
                                            ' Control.OnValidated is protected, so it is invoked
                                            ' by reflection with NonPublic and Instance flags.
                                            ' This raises Validated on the fund look-up as leaving
                                            ' the editor would, and the benchmark label is read
                                            ' only after that.
                                            GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fundCode, {EventArgs.Empty})
                                            benchmark = Find(Of Control)(bond, "lblBenchmarkDesc").Text
                                            ' A benchmark, a start date and an end date are all
                                            ' set before btnRefresh, so the refresh has a fund, a
                                            ' benchmark and a full range to list bonds and returns
                                            ' over.
                                            Find(Of FendarenControls.FendarenLookUpEdit)(bond, "cmbBenchmarkCode").SetMyValue("BENCHM01")
                                            Find(Of DevExpress.XtraEditors.DateEdit)(bond, "dtpStartDate").DateTime = New Date(2026, 6, 30)
                                            Find(Of DevExpress.XtraEditors.DateEdit)(bond, "dtpEndDate").DateTime = New Date(2026, 12, 14)
                                            Press(bond, "btnRefresh")
                                            bonds = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(bond, "gcBondSim"), "qStockCode")
                                            ' Copy takes a detached copy of the returns table, so
                                            ' later edits on the screen cannot change the values
                                            ' asserted after the tab has closed. The projected row
                                            ' below is taken from a copy for the same reason.
                                            returns = CType(Find(Of DevExpress.XtraGrid.GridControl)(bond, "gcBHR").DataSource, DataTable).Copy()
                                            Dim sim = ViewOf(bond, "gcBondSim")
                                            ' The focused row handle is taken from the bond's
                                            ' position in the listed codes. This relies on the
                                            ' grid's row handles following the order in which
                                            ' ListedIn returned them.
                                            sim.FocusedRowHandle = bonds.IndexOf("MGS2030")
                                            ' The spread is given as the fraction 0.005 and set
                                            ' through the view, as a user edit in the cell would
                                            ' be. The projected columns are read from the grid's
                                            ' table straight after this edit.
                                            sim.SetRowCellValue(sim.FocusedRowHandle, "YieldSpread", 0.005)
                                            projected = CType(Find(Of DevExpress.XtraGrid.GridControl)(bond, "gcBondSim").DataSource, DataTable).Copy().Select("qStockCode = 'MGS2030'")(0)
                                            ' Each pair is a duration tolerance followed by a
                                            ' maximum count. The narrow tolerance with room for 20
                                            ' rows still finds only the bond itself. The wide
                                            ' tolerance capped at 2 returns the bond and one
                                            ' neighbour, so in the second search the cap, not the
                                            ' tolerance, sets the count.
                                            For Each asked In {({0.01, 20}), ({1.0, 2})}
                                                ' The Deep Mining button is found by its text across
                                                ' every ToolStrip on the screen, and it is clicked
                                                ' again before each search so the panel is opened
                                                ' for every pair.
                                                AllControls(bond).OfType(Of ToolStrip).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = "Deep Mining").PerformClick()
                                                bond.calcDurTolerance.EditValue = asked(0)
                                                bond.calcTop.EditValue = asked(1)
                                                AllControls(bond.fpDeepMining).OfType(Of Button).First(Function(b) b.Text = "Search").PerformClick()
                                                ' Each search's codes are kept in their listed
                                                ' order, so the nearest-duration ordering is part of
                                                ' what the assertions check.
                                                mined.Add(ListedIn(bond.gcDM, "qStockCode"))
                                            Next
                                            ' The focused row's bond code is replaced. The changed
                                            ' row is then read by its data-source index, because a
                                            ' grid row handle and the table's row index need not
                                            ' be the same number.
                                            sim.SetRowCellValue(sim.FocusedRowHandle, "qStockCode", "GII2031")
                                            changed = CType(Find(Of DevExpress.XtraGrid.GridControl)(bond, "gcBondSim").DataSource, DataTable).Rows(sim.GetFocusedDataSourceRowIndex())
                                        End Sub)
        Assert.Empty(Messages)
        Assert.Equal("INDEXB02", benchmark)
        Assert.Equal({"MGS2030", "GII2031"}, bonds.ToArray())
        ' 3 months: the two bonds' returns weighted by their share of NAV, annualised.
        Assert.Equal(0.037, CDbl(returns.Select("BHRItems = 'Fund'")(0)("BHRM3")), 3)
        ' ProjPrice is read once and reused, so the range check and the value-difference check are
        ' worked from the same price.
        Dim price As Double = CDbl(projected("ProjPrice"))
        ' Coupon, frequency and maturity are joined into one string, so a single comparison checks
        ' all three. The coupon is stored as a fraction, 0.039, not as a percentage.
        Assert.Equal("0.039 1 2030-06-15", CDbl(projected("Coupon")) & " " & CInt(projected("Frequency")) & " " & CDate(projected("MaturityDate")).ToString("yyyy-MM-dd"))
        ' A range rather than an exact price keeps the check valid as the projection day moves and
        ' the price drifts toward par.
        Assert.InRange(price, 99.45, 99.75)
        ' 5,000,000 of face at a price quoted per 100 is worth price × 50,000, and 5,062,500 is
        ' that face at 101.25. At a price of 99.628 the difference is 4,981,400 − 5,062,500 =
        ' −81,100. The ±5 allows for the decimals of the price actually read.
        Assert.InRange(CDbl(projected("CleanMVDiff")), price * 50000 - 5062500 - 5, price * 50000 - 5062500 + 5)
        Assert.Equal({"MGS2030"}, mined(0).ToArray())
        ' With the wide tolerance the bond itself comes first and its nearest neighbour second,
        ' and the cap of 2 stops the list there.
        Assert.Equal({"MGS2030", "BND96"}, mined(1).ToArray())
        Assert.Equal("Government Investment Issue 2031 0.0407 2", changed("StockName") & " " & CDbl(changed("Coupon")) & " " & CInt(changed("Frequency")))
        ' 3,037,500 is 3,000,000 of face at 101.25 per 100, that is 3,000,000 × 1.0125. The
        ' accrued interest is checked alongside it as an exact figure.
        Assert.Equal({3037500.0, 25437.5}, {CDbl(changed("CleanMVFC")), CDbl(changed("AccruedInterest"))})
        ' The modified duration is compared to two decimal places only, so small rounding
        ' differences in the computed duration do not fail the test.
        Assert.Equal(4.29, CDbl(changed("MDuration")), 2)
    End Sub

    ' Fund Analytics' chart window, given a fund's weights as fractions: it charts them as percentages,
    ' the same when the chart is built again, and the caller's table keeps its fractions.
    <Fact>
    Public Sub FundAnalyticsChartShowsThePercentagesOnceAndLeavesTheCallersFractions()
        ' This is the caller's table: one sector row with its weights stored as fractions in
        ' PercMVNAV, T1 and T2.
        Dim weights As New DataTable
        weights.Columns.Add("Sector", GetType(String))
        For Each column As String In {"PercMVNAV", "T1", "T2"}
            weights.Columns.Add(column, GetType(Double))
        Next
        weights.Rows.Add("Banks", 0.125, 0.1, 0.2)
        Dim chart As New ObreRo.FormFundAnalyticsChart
        ' SetDatatable receives the caller's table, the column to chart by and a title before the
        ' dialog is shown. The first reading inside the dialog is therefore of the chart as first
        ' built.
        chart.SetDatatable(weights, "Sector", "Sector Weights")
        Dim charted As New List(Of Double())
        OpenDialog(chart, Sub()
                              ' Two rounds are run: each reads the chart's first row and then
                              ' calls CreateChart. The second reading is taken after one rebuild.
                              ' If the conversion were applied again to converted values, 12.5
                              ' would read as 1250 the second time.
                              For built As Integer = 1 To 2
                                  ' The chart's DataSource is cast to a DataTable, and its first
                                  ' row is read freshly in each round. A rebuild that replaced the
                                  ' table is therefore still seen.
                                  Dim row As DataRow = CType(Find(Of DevExpress.XtraCharts.ChartControl)(chart, "ccFA").DataSource, DataTable).Rows(0)
                                  charted.Add({CDbl(row("PercMVNAV")), CDbl(row("T1")), CDbl(row("T2"))})
                                  chart.CreateChart()
                              Next
                          End Sub)
        Assert.Equal({12.5, 10.0, 20.0}, charted(0))
        Assert.Equal(charted(0), charted(1))
        ' After both builds the caller's table still holds 0.125, so charting as percentages did
        ' not write back into this table.
        Assert.Equal(0.125, CDbl(weights.Rows(0)("PercMVNAV")))
    End Sub

    ' PORTFOLIO > Bond Analytics, Optimise: target percentages keyed in the category grid that do not
    ' add up to 100% are refused.
    <Fact>
    Public Sub BondAnalyticsOptimiseRefusesTargetsKeyedThatMissAHundredPercent()
        SignIn()
        Dim bond As New ObreRo.UcRPBondAnalytics
        OpenTab(bond, "Bond Analytics", Sub()
                                            Application.DoEvents()
                                            Dim fundCode = Find(Of FendarenControls.FendarenLookUpEdit)(bond, "cmbFundCode")
                                            fundCode.SetMyValue("FUND02")
                                            GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fundCode, {EventArgs.Empty})
                                            Find(Of FendarenControls.FendarenLookUpEdit)(bond, "cmbBenchmarkCode").SetMyValue("BENCHM01")
                                            Find(Of DevExpress.XtraEditors.DateEdit)(bond, "dtpStartDate").DateTime = New Date(2026, 6, 30)
                                            Find(Of DevExpress.XtraEditors.DateEdit)(bond, "dtpEndDate").DateTime = New Date(2026, 12, 14)
                                            ' The same fund, benchmark and range as the analytics
                                            ' test are loaded first, so the optimiser opens on
                                            ' listed holdings.
                                            Press(bond, "btnRefresh")
                                            Press(bond, "btnOptimise")
                                            ' Both the overall target and the first category row's
                                            ' TargetPerc are set to 0.5. That category total falls
                                            ' short of the 100% the refusal names, and it is set
                                            ' through the view, as typing in the grid would be.
                                            bond.calcTargetPerc.EditValue = 0.5
                                            bond.gvOpType.SetRowCellValue(0, "TargetPerc", 0.5)
                                            ' The Optimise button is found by its text among the
                                            ' controls of the optimise panel. It is separate from
                                            ' btnOptimise, which only opened that panel.
                                            AllControls(bond.fpOptimise).OfType(Of Button).First(Function(b) b.Text = "Optimise").PerformClick()
                                        End Sub)
        ' Exactly one message is expected, and it is the refusal. This also shows that loading,
        ' refreshing and opening the panel raised none.
        Assert.Equal({"Target Percentage must be 100%"}, Messages.ToArray())
    End Sub

    ' PORTFOLIO > GST Client Wizard: New without a client code saves nothing and keeps the wizard
    ' open; with one the client is saved and listed; Edit changes its contact person.
    <Fact>
    Public Sub GstClientWizardAddsAClientAndEditsIt()
        SignIn()
        Dim _uc As New ObreRo.UCGSTClient
        ' A GST number unique to this run, used both for the refused entry and for the saved
        ' client, so the store check below cannot match an older row.
        Dim gstNo As String = "GC7-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim stayedOpen As Boolean = False
        Dim afterNew As List(Of String) = Nothing, shownContact As String = Nothing
        ' Any client row for this code left by an earlier run is deleted and AcceptChanges is
        ' applied, so the store starts without one and Assert.Single below counts only this test's
        ' save.
        AppServer.Store.Table("aaAAAGSTClientSdf").Select("qClientCode = 'BNK01'").ToList().ForEach(Sub(r) r.Delete())
        AppServer.Store.Table("aaAAAGSTClientSdf").AcceptChanges()
        OpenTab(_uc, "GST Client List", Sub()
                                            Dim grid = Find(Of ObreRo.GridUC)(_uc, "GridUC1")
                                            WhenShown(Of ObreRo.FormGSTclientEdit)(Sub(f)
                                                                                       ' Only the GST number is keyed and no client code is
                                                                                       ' picked. Whether the form stays visible after the
                                                                                       ' save press is recorded, because the refusal is
                                                                                       ' expected to keep it open.
                                                                                       Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtGSTNo").EditValue = gstNo
                                                                                       Press(f, "BtnSave")
                                                                                       stayedOpen = f.Visible
                                                                                   End Sub)
                                            ' The toolbar button is looked up by its item name,
                                            ' not its position. This holds whatever order the grid
                                            ' control places its items in.
                                            grid._ToolBar.Items("BtnNew1").PerformClick()
                                            WhenShown(Of ObreRo.FormGSTclientEdit)(Sub(f)
                                                                                       ' SetMyValue picks the client code in the look-up,
                                                                                       ' and it is the field the first pass left empty.
                                                                                       Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbClientCode").SetMyValue("BNK01")
                                                                                       Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtGSTNo").EditValue = gstNo
                                                                                       Find(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "txtClientType").EditValue = "Corporate"
                                                                                       Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtContactPerson").EditValue = "Siti Aminah"
                                                                                       Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtGSTRegoDate").DateTime = New Date(2025, 4, 1)
                                                                                       Press(f, "BtnSave")
                                                                                   End Sub)
                                            grid._ToolBar.Items("BtnNew1").PerformClick()
                                            ' The listed codes are read after the second wizard
                                            ' pass has returned, so they show the list as reloaded
                                            ' after the save.
                                            afterNew = ListedIn(grid._Grid, "qClientCode")
                                            ' The new client's row is focused before the edit
                                            ' button is clicked, so the edit form opens on that
                                            ' client. IndexOf assumes row handles follow the
                                            ' listed order.
                                            grid._GridView.FocusedRowHandle = afterNew.IndexOf("BNK01")
                                            WhenShown(Of ObreRo.FormGSTclientEdit)(Sub(f)
                                                                                       ' The contact is read as Text before it is changed.
                                                                                       ' This proves the edit form loaded the stored value
                                                                                       ' rather than opening empty.
                                                                                       shownContact = Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtContactPerson").Text
                                                                                       Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtContactPerson").EditValue = "Lim Wei Ling"
                                                                                       Press(f, "BtnSave")
                                                                                   End Sub)
                                            grid._ToolBar.Items("ToolStripButton3").PerformClick()
                                        End Sub)
        Assert.True(stayedOpen)
        Assert.Contains("BNK01", afterNew)
        Assert.Equal("Siti Aminah", shownContact)
        ' One stored row must carry the GST number from creation, the contact from the edit and
        ' the registration date keyed when it was created. The edit therefore changed one field
        ' and kept the rest.
        Dim saved = StoreRows("aaAAAGSTClientSdf", "qClientCode = 'BNK01'")
        Assert.Single(saved)
        Assert.Equal(gstNo, CStr(saved(0)("GSTNo")))
        Assert.Equal("Lim Wei Ling", CStr(saved(0)("ContactPerson")))
        Assert.Equal(New Date(2025, 4, 1), CDate(saved(0)("GSTRegoDate")))
    End Sub

    ' PORTFOLIO > Equity Broker Exchange Fee: Delete with no row ticked asks for one; a ticked row
    ' answered Yes is deleted on the server and leaves the list.
    <Fact>
    Public Sub BrokerExchangeFeeDeletesTheTickedRow()
        SignIn()
        ' A broker code unique to this run, so the inserted fee row can be found and its deletion
        ' checked without touching seeded rows.
        Dim cp As String = "P7" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Insert takes alternating column names and values, adding one fee row for this broker
        ' with a stamp duty code and the user who keyed it.
        AppServer.Store.Insert("aaEqtCPExchangeFeeRatePdf", "qCPCode", cp, "qExchgCode", "KLSE", "StampDuty", "SD01", "KeyInBy", "admin")
        Dim _uc As New ObreRo.UcEQTBrokerExchangeFee
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing, firstMessages As String() = Nothing
        OpenTab(_uc, "EQT Broker Exchange Fee", Sub()
                                                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridData")
                                                    Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                    Dim bar = Find(Of ToolStrip)(_uc, "ToolStrip1")
                                                    before = ListedIn(grid, "qCPCode")
                                                    ' ClearSelection leaves no row ticked, so the first
                                                    ' delete click can only warn.
                                                    gv.ClearSelection()
                                                    bar.Items("ToolStripButton4").PerformClick()
                                                    ' Messages are captured straight after the first
                                                    ' delete attempt, so the assertion sees only the
                                                    ' warning from that click.
                                                    firstMessages = Messages.ToArray()
                                                    ' SelectRow ticks the inserted broker's row, found
                                                    ' by its position in the listed codes.
                                                    gv.SelectRow(before.IndexOf(cp))
                                                    ' A Yes answer is queued before the click that asks
                                                    ' for confirmation, so the question finds it
                                                    ' waiting.
                                                    Answers.Enqueue(DialogResult.Yes)
                                                    bar.Items("ToolStripButton4").PerformClick()
                                                    after = ListedIn(grid, "qCPCode")
                                                End Sub)
        Assert.Equal({"Please select at least one row to delete."}, firstMessages)
        Assert.Contains(cp, before)
        Assert.DoesNotContain(cp, after)
        ' A seeded broker still being listed shows that the delete removed only the ticked row,
        ' not the whole list.
        Assert.Contains("BRK01", after)
        ' The row is gone from the store as well as from the grid, so the delete reached the
        ' server.
        Assert.Empty(StoreRows("aaEqtCPExchangeFeeRatePdf", "qCPCode = '" & cp & "'"))
    End Sub

    ' PORTFOLIO > Equity Broker Exchange Fee > New / Edit: a fee without its broker is not saved; one
    ' broker's fees are saved and listed; "apply to all brokers" saves the fees of the exchange for
    ' every broker and bank; an edited row shows its fees, keeps its broker and saves the change.
    <Fact>
    Public Sub BrokerExchangeFeeIsSavedForOneOrAllBrokersAndEdited()
        SignIn()
        ' Two exchange codes unique to this run: one for the single-broker save and one for the
        ' all-brokers save. Rows from the two saves can then be told apart in the same grid.
        Dim exchange As String = "XA" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim allExchange As String = "XB" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim _uc As New ObreRo.UcEQTBrokerExchangeFee
        Dim keptOpen As Boolean = False, listedNew As List(Of String) = Nothing, listedAll As List(Of String) = Nothing
        Dim shownStampDuty As String = Nothing, brokerLocked As Boolean = False
        ' Fills every fee look-up except the broker, plus the levy's applies-to value. Both
        ' new-entry passes share it, so they differ only in the exchange and in whether all
        ' brokers are ticked.
        Dim fill = Sub(f As ObreRo.FormEQTBrokerExchangeFee, exchg As String)
                       f.CmbExchange.SetMyValue(exchg)
                       f.CmbStampDuty.SetMyValue("SD01")
                       f.CmbClearingFee.SetMyValue("CF01")
                       f.CmbSoftComm.SetMyValue("SC01")
                       f.CmbVATF.SetMyValue("VAT01")
                       f.CmbSalesTax.SetMyValue("ST01")
                       f.CmbTransactionLevy.SetMyValue("TL01")
                       f.CmbTLAppliesTo.EditValue = "B"
                   End Sub
        OpenTab(_uc, "EQT Broker Exchange Fee", Sub()
                                                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridData")
                                                    WhenShown(Of ObreRo.FormEQTBrokerExchangeFee)(Sub(f)
                                                                                                      fill(f, exchange)
                                                                                                      ' The first save comes before any broker is chosen,
                                                                                                      ' so it is expected to be refused with the form left
                                                                                                      ' visible.
                                                                                                      Press(f, "BtnSave")
                                                                                                      keptOpen = f.Visible
                                                                                                      ' The broker is then chosen, a Yes answer is queued
                                                                                                      ' for the confirmation, and the same form is saved
                                                                                                      ' again. The refused and the accepted save happen in
                                                                                                      ' one opening of the form.
                                                                                                      f.CmbBroker.SetMyValue("BRK03")
                                                                                                      Answers.Enqueue(DialogResult.Yes)
                                                                                                      Press(f, "BtnSave")
                                                                                                  End Sub)
                                                    _uc.ToolStripButton1.PerformClick()
                                                    listedNew = ListedIn(grid, "qExchgCode")
                                                    WhenShown(Of ObreRo.FormEQTBrokerExchangeFee)(Sub(f)
                                                                                                      ' The all-brokers box is ticked before the fields
                                                                                                      ' are filled, so the fill runs with that option
                                                                                                      ' already on.
                                                                                                      f.ChkAllBroker.Checked = True
                                                                                                      fill(f, allExchange)
                                                                                                      Answers.Enqueue(DialogResult.Yes)
                                                                                                      Press(f, "BtnSave")
                                                                                                  End Sub)
                                                    _uc.ToolStripButton1.PerformClick()
                                                    Dim exchanges As List(Of String) = ListedIn(grid, "qExchgCode")
                                                    Dim brokers As List(Of String) = ListedIn(grid, "qCPCode")
                                                    ' Exchanges and brokers are paired by index, since
                                                    ' both lists come from the same grid in the same row
                                                    ' order. Only the brokers on rows of the all-brokers
                                                    ' exchange are kept, then sorted for comparison.
                                                    listedAll = Enumerable.Range(0, brokers.Count).Where(Function(i) exchanges(i) = allExchange).Select(Function(i) brokers(i)).OrderBy(Function(b) b).ToList()
                                                    ' The single-broker exchange's row is focused before
                                                    ' the edit button, so the edit form opens on that
                                                    ' row.
                                                    _uc.GridViewData.FocusedRowHandle = exchanges.IndexOf(exchange)
                                                    WhenShown(Of ObreRo.FormEQTBrokerExchangeFee)(Sub(f)
                                                                                                      shownStampDuty = f.CmbStampDuty.Text
                                                                                                      ' A disabled broker look-up is what shows that the
                                                                                                      ' broker of an edited row cannot be changed.
                                                                                                      brokerLocked = Not f.CmbBroker.Enabled
                                                                                                      f.CmbStampDuty.SetMyValue("SD09")
                                                                                                      Answers.Enqueue(DialogResult.Yes)
                                                                                                      Press(f, "BtnSave")
                                                                                                  End Sub)
                                                    _uc.ToolStripButton3.PerformClick()
                                                End Sub)
        Assert.True(keptOpen)
        Assert.Single(listedNew.Where(Function(x) x = exchange))
        ' The expected set is built from the store's counterparties of types "1" and "3", so it
        ' follows whatever counterparties are seeded. The seeded bank code must be in it and the
        ' seeded customer code must not.
        Dim brokersAndBanks As List(Of String) = AppServer.Store.Table("aaAAACounterPartySdf").Rows.Cast(Of DataRow).Where(Function(r) {"1", "3"}.Contains(Convert.ToString(r("qCPType")))).Select(Function(r) CStr(r("qCPCode"))).OrderBy(Function(b) b).ToList()
        Assert.Contains("BNK01", brokersAndBanks)
        Assert.DoesNotContain("CUST01", brokersAndBanks)
        Assert.Equal(brokersAndBanks, listedAll)
        Assert.Equal("SD01", shownStampDuty)
        Assert.True(brokerLocked)
        Dim saved As DataRow() = StoreRows("aaEqtCPExchangeFeeRatePdf", "qExchgCode = '" & exchange & "'")
        Assert.Single(saved)
        ' The stored row must carry the broker from the first save, the stamp duty from the edit,
        ' and the clearing fee, levy and applies-to value from the fill. This shows the edit
        ' changed one fee and kept the others.
        Assert.Equal({"BRK03", "SD09", "CF01", "TL01", "B"}, {CStr(saved(0)("qCPCode")), CStr(saved(0)("StampDuty")), CStr(saved(0)("ClearingFee")), CStr(saved(0)("TransactionLevy")), CStr(saved(0)("TransactionLevyAppliesTo"))})
    End Sub

    ' PORTFOLIO > Budget Wizard: New without a budget code saves nothing; a full entry is saved and
    ' listed; Edit changes its value; Delete answered Yes removes it from the server and the list.
    <Fact>
    Public Sub BudgetWizardAddsEditsAndDeletesABudget()
        SignIn()
        ' A budget code unique to this run, so the add, edit and delete can each be checked
        ' against exactly one row.
        Dim code As String = "B7" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim _uc As New ObreRo.UCRPBudgetWiz
        Dim stayedOpen As Boolean = False, afterNew As List(Of String) = Nothing, shownValue As String = Nothing
        Dim editedValue As Decimal = 0, afterDelete As List(Of String) = Nothing
        OpenTab(_uc, "Budget Entry Screen", Sub()
                                                Dim grid = Find(Of ObreRo.GridUC)(_uc, "GridUC1")
                                                WhenShown(Of ObreRo.FormRPBudgetWiz)(Sub(f)
                                                                                         ' Only the year is keyed, without a budget code, so
                                                                                         ' the save is expected to be refused and the form to
                                                                                         ' stay visible.
                                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtYear").EditValue = "2027"
                                                                                         Press(f, "BtnSave")
                                                                                         stayedOpen = f.Visible
                                                                                     End Sub)
                                                grid._ToolBar.Items("BtnNew1").PerformClick()
                                                WhenShown(Of ObreRo.FormRPBudgetWiz)(Sub(f)
                                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtBudgetCode").EditValue = code
                                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtYear").EditValue = "2027"
                                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtGroupTitle").EditValue = "Operating"
                                                                                         Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbCurrency").SetMyValue("USD")
                                                                                         Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbAssetClass").SetMyValue("BND")
                                                                                         ' The description is a plain RichTextBox, so it is
                                                                                         ' set through Text, unlike the editors around it.
                                                                                         Find(Of RichTextBox)(f, "txtDesc").Text = "Bond desk travel"
                                                                                         ' The value is keyed as text with two decimals. It
                                                                                         ' is read back below as text and compared as a
                                                                                         ' decimal, so a trailing zero in the display does
                                                                                         ' not matter.
                                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtValue").EditValue = "125000.50"
                                                                                         Press(f, "BtnSave")
                                                                                     End Sub)
                                                grid._ToolBar.Items("BtnNew1").PerformClick()
                                                afterNew = ListedIn(grid._Grid, "qBudgetCode")
                                                grid._GridView.FocusedRowHandle = afterNew.IndexOf(code)
                                                WhenShown(Of ObreRo.FormRPBudgetWiz)(Sub(f)
                                                                                         shownValue = Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtValue").Text
                                                                                         ' The edited value is set as a Decimal EditValue
                                                                                         ' rather than as text, so the edit path is checked
                                                                                         ' with a typed value.
                                                                                         Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtValue").EditValue = 99000D
                                                                                         Press(f, "BtnSave")
                                                                                     End Sub)
                                                grid._ToolBar.Items("ToolStripButton3").PerformClick()
                                                ' The stored value is read while the tab is still
                                                ' open and before the delete, which would remove the
                                                ' row.
                                                editedValue = CDec(StoreRows("_Budget", "qBudgetCode = '" & code & "'")(0)("Value"))
                                                ' The row's position is read again after the edit,
                                                ' because the list has been reloaded since the code
                                                ' was first found.
                                                grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qBudgetCode").IndexOf(code)
                                                ' Yes is queued before the delete button, so the
                                                ' confirmation finds its answer.
                                                Answers.Enqueue(DialogResult.Yes)
                                                grid._ToolBar.Items("ToolStripButton4").PerformClick()
                                                afterDelete = ListedIn(grid._Grid, "qBudgetCode")
                                            End Sub)
        Assert.True(stayedOpen)
        Assert.Contains(code, afterNew)
        Assert.Equal(125000.5D, CDec(shownValue))
        Assert.Equal(99000D, editedValue)
        Assert.DoesNotContain(code, afterDelete)
        ' A seeded budget still being listed shows that only the focused budget was deleted.
        Assert.Contains("BUDGET01", afterDelete)
        Assert.Empty(StoreRows("_Budget", "qBudgetCode = '" & code & "'"))
    End Sub

    ' PORTFOLIO > Impure Ratio: a fund picked lists its stored ratios in percent; Add To Grid stores
    ' a stock for the fund and lists it; the same stock again is refused.
    <Fact>
    Public Sub ImpureRatioListsAFundsRatiosAndAddsAStock()
        SignIn()
        ' Seeds one stored ratio of 0.25 for a fund and stock. The form must list it when that
        ' fund is picked.
        AppServer.Store.Insert("ImpRatio", "qFundCode", "FUND04", "qStockCode", "5347", "ImpureRatio", "0.25")
        Dim frmImpureRatio As New ObreRo.FormImpureRatio("", "Setting")
        Dim loaded As DataRow() = Nothing, added As List(Of String) = Nothing, again As String() = Nothing
        OpenDialog(frmImpureRatio, Sub()
                                       Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(frmImpureRatio, "cmbFundCode")
                                       Dim stock = Find(Of FendarenControls.FendarenLookUpEdit)(frmImpureRatio, "cmbStockCode")
                                       Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(frmImpureRatio, "GridControl1")
                                       ' The fund look-up is focused, given its value, and left
                                       ' for the stock look-up, and DoEvents processes pending
                                       ' messages. The grid is read only after focus has left the
                                       ' fund look-up.
                                       fund.Focus()
                                       fund.SetMyValue("FUND04")
                                       stock.Focus()
                                       Application.DoEvents()
                                       ' Select with no filter returns every current row of the
                                       ' grid's table.
                                       loaded = CType(grid.DataSource, DataTable).Select()
                                       stock.SetMyValue("1155")
                                       ' Pressing btnSaveToGrid with a new stock stores it for the
                                       ' fund. The grid is read straight after, so the stored and
                                       ' the added stock appear together.
                                       Press(frmImpureRatio, "btnSaveToGrid")
                                       added = ListedIn(grid, "qStockCode")
                                       ' Pressing btnSaveToGrid again with the same stock picked
                                       ' must be refused. Messages then holds exactly that
                                       ' refusal, which also shows the earlier steps raised none.
                                       Press(frmImpureRatio, "btnSaveToGrid")
                                       again = Messages.ToArray()
                                   End Sub)
        Assert.Single(loaded)
        Assert.Equal("5347", CStr(loaded(0)("qStockCode")))
        ' The stored 0.25 is shown as 25.0, that is, multiplied by 100. It is compared to six
        ' decimal places.
        Assert.Equal(25.0, CDbl(loaded(0)("ImpRatio")), 6)
        Assert.Equal({"5347", "1155"}, added)
        Assert.Equal({"Security Code 1155 Already Exist, please select another Code"}, again)
        ' After the refused second press the store still has exactly one row for that fund and
        ' stock.
        Assert.Single(StoreRows("ImpRatio", "qFundCode = 'FUND04' AND qStockCode = '1155'"))
    End Sub

    ' SBL > SBL Holding View: opens on all funds and securities; the holdings of the date picked are
    ' listed (none on a day with none), with their cost and market value; a fund, then a security
    ' picked narrows the holdings listed; back to all funds lists the security's holders.
    <Fact>
    Public Sub SblHoldingViewListsTheHoldingsOfTheChosenFundAndSecurity()
        SignIn()
        Dim _uc As New ObreRo.UcRSBLHoldingView
        Dim all As List(Of String) = Nothing, ofFund As List(Of String) = Nothing, ofFundAndStock As List(Of String) = Nothing, ofStock As List(Of String) = Nothing
        Dim approved As List(Of String) = Nothing
        Dim available As Decimal = 0, otherDay As List(Of String) = Nothing, cost As Object = Nothing, marketValue As Object = Nothing
        OpenTab(_uc, "SBL Holding View", Sub()
                                             Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridData")
                                             Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode")
                                             Dim stock = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbSecCode")
                                             Dim day = Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtDate")
                                             ' A day with no holdings is set first, and no button
                                             ' is pressed. The grid is read straight after the
                                             ' date changes, and it is expected to be empty.
                                             day.DateTime = New Date(2026, 11, 2)
                                             otherDay = ListedIn(grid, "qFundCode")
                                             day.DateTime = New Date(2026, 12, 14)
                                             all = ListedIn(grid, "qFundCode")
                                             ' Picking one fund narrows the listed holdings. For
                                             ' that fund only one stock is expected.
                                             fund.SetMyValue("FUND01")
                                             ofFund = ListedIn(grid, "qStockCode")
                                             ' The first row's figures are read here: 150,000
                                             ' available to lend, a cost of 1,750,000 and a market
                                             ' value of 1,820,000. The market value is 70,000
                                             ' above cost.
                                             available = CDec(CType(grid.DataSource, DataTable).Rows(0)("AvailableForLend"))
                                             cost = CType(grid.DataSource, DataTable).Rows(0)("CostFC")
                                             marketValue = CType(grid.DataSource, DataTable).Rows(0)("MarketValueFC")
                                             ' The security is picked through the look-up's own
                                             ' list rather than SetMyValue, so the look-up's data
                                             ' source is loaded and can be read next.
                                             PickFromList(_uc, "cmbSecCode", "5347")
                                             approved = CType(stock.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("VS_StockCode"))).ToList()
                                             ofFundAndStock = ListedIn(grid, "qStockCode")
                                             ' "ALL" is the look-up value that widens the fund
                                             ' filter again. With the security still picked, the
                                             ' list then shows which funds hold it.
                                             fund.SetMyValue("ALL")
                                             ofStock = ListedIn(grid, "qFundCode")
                                         End Sub)
        Assert.Empty(Messages)
        Assert.Empty(otherDay)
        Assert.Contains("FUND01", all)
        Assert.Contains("FUND02", all)
        Assert.Equal({"1155"}, ofFund)
        Assert.Equal(150000D, available)
        Assert.Equal(1750000D, CDec(cost))
        Assert.Equal(1820000D, CDec(marketValue))
        ' The fund picked holds only the other stock, so fund and security together list nothing.
        Assert.Empty(ofFundAndStock)
        Assert.Equal({"FUND02"}, ofStock)
        ' The securities approved for lending, after the ALL row (others a test adds come after them).
        Assert.Equal({"ALL", "1155", "4707", "5347", "6888"}, approved.Take(5).ToArray())
    End Sub

    ' DERIVATIVE > Currency Forward / Linked Note / Dual Currency Investment and FOREX > Forex
    ' confirmations: each button's type, set before the tab opens, puts its own report in the viewer,
    ' with the signed-in user as its first parameter.
    <Theory>
    <InlineData("DCF", "Currency Forward Confirmation", "crListingCurrencyFwdFO")>
    <InlineData("DLN", "Linked Note Confirmation", "crLNListingFO")>
    <InlineData("DCI", "DCI Confirmation", "crDCIListingFO")>
    <InlineData("FRXFO", "Forex Trade Confirmation", "crFRXFOListing")>
    Public Sub ConfirmationScreenShowsTheReportOfItsType(ByVal type As String, ByVal title As String, ByVal report As String)
        SignIn()
        Dim _uc As Control
        ' The forex confirmation uses its own print control and static setter. The three
        ' derivative types share the other. In both cases the type is set after the control is
        ' built but before the tab opens.
        If type = "FRXFO" Then
            _uc = New ObreRo.UcRFPrintConfirmation
            ObreRo.UcRFPrintConfirmation.SetFRXRptType(type)
        Else
            _uc = New ObreRo.UcRDPrintConfirmation
            ObreRo.UcRDPrintConfirmation.SetDerType(type)
        End If
        Dim source As Object = Nothing
        ' The report viewer is found by its control name among all the screen's controls, and its
        ' ReportSource is held as Object. The report's name, path and parameters below are
        ' therefore reached through late binding.
        OpenTab(_uc, title, Sub() source = CType(AllControls(_uc).First(Function(c) c.Name = "CrystalReportViewer"), Object).ReportSource)
        Assert.Empty(Messages)
        ' EndsWith is used on the name and on the file path, so the checks hold wherever the
        ' report files sit. The path must end in the report name followed by ".rpt".
        Assert.EndsWith(report, CStr(source.Name))
        Assert.EndsWith(report & ".rpt", CStr(source.FilePath))
        ' The first parameter's current value, turned into a string, must be the signed-in user.
        Assert.Equal("admin", CStr(source.ParameterFields.Item(0).CurrentValues.ToString()))
    End Sub

    ' PORTFOLIO > Reasonable Check: the company settings choose the checks; those switched off hide
    ' their tabs, those on list the server's results when the window shows; Generate reads the
    ' valuation check again for the cycle picked, the transactions traded on the value date beside their
    ' market price and each fund's holdings of the two dates beside its transactions between them, and
    ' says it is done; a fund double-clicked lists its holdings of that date and cycle valued incompletely,
    ' each with the check it failed.
    <Fact>
    Public Sub ReasonableCheckListsTheChecksSwitchedOnForTheCyclePicked()
        SignIn()
        ' Four checks are switched on and the corporate-event check off, so exactly one tab is
        ' expected to be hidden.
        Dim settings As New Dictionary(Of String, String) From {{"EODCheckNAV", "True"}, {"EODCheckValuation", "True"}, {"EODCheckHolding", "True"}, {"EODCheckTran", "True"}, {"EODCheckCorpEvt", "False"}}
        ' The current values of these settings are read before any is overwritten. The Finally
        ' block below puts them back even if the dialog throws, so other tests see the settings as
        ' seeded.
        Dim stored As Dictionary(Of String, String) = settings.Keys.ToDictionary(Function(k) k, Function(k) CStr(StoreRows("_Setting", "S_Name = '" & k & "'")(0)("S_Value")))
        For Each s In settings
            StoreRows("_Setting", "S_Name = '" & s.Key & "'")(0)("S_Value") = s.Value
        Next
        Dim navFunds As List(Of String) = Nothing, firstCycle As List(Of String) = Nothing, secondCycle As List(Of String) = Nothing
        Dim hidden As Boolean() = Nothing, incomplete As DataTable = Nothing, tranChecks As DataTable = Nothing, holdingChecks As DataTable = Nothing
        Try
            Dim frmC As New ObreRo.FormCheckTran(0)
            OpenDialog(frmC, Sub()
                                 ' Each tab page is read from a private instance field named with
                                 ' a leading underscore, through reflection. PageVisible is
                                 ' negated, so True in this array means the tab is hidden.
                                 hidden = {"XtraTabPageNAVChange", "XtraTabPageValCheck", "XtraTabPageHoldingChg", "XtraTabPageTrnMV", "XtraTabPageCorpEvtCheck"}.Select(Function(n) Not CType(GetType(ObreRo.FormCheckTran).GetField("_" & n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmC), DevExpress.XtraTab.XtraTabPage).PageVisible).ToArray()
                                 ' DoEvents runs before the grids are read, so results loaded when
                                 ' the window showed are in place.
                                 Application.DoEvents()
                                 navFunds = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(frmC, "GridControl2"), "qFundCode")
                                 Dim valuation = Find(Of DevExpress.XtraGrid.GridControl)(frmC, "GridValChk")
                                 firstCycle = ListedIn(valuation, "qFundCode")
                                 ' Setting both dates and pressing Generate reads the transaction
                                 ' and holding checks for that range. Their tables are copied
                                 ' straight away, because the second Generate below replaces them.
                                 frmC.dtpLstValDate.DateTime = New Date(2026, 12, 1)
                                 frmC.DateEditValDate.DateTime = New Date(2026, 12, 10)
                                 Press(frmC, "BtnGenerate")
                                 tranChecks = CType(Find(Of DevExpress.XtraGrid.GridControl)(frmC, "GridControl1").DataSource, DataTable).Copy()
                                 holdingChecks = CType(Find(Of DevExpress.XtraGrid.GridControl)(frmC, "GridHolding").DataSource, DataTable).Copy()
                                 ' The cycle is switched and the value date moved before Generate
                                 ' is pressed again. The valuation grid is then expected to list a
                                 ' different fund than it did when the window first showed.
                                 Find(Of DevExpress.XtraEditors.LookUpEdit)(frmC, "CmbCycle").EditValue = "1"
                                 frmC.DateEditValDate.DateTime = New Date(2026, 3, 16)
                                 Press(frmC, "BtnGenerate")
                                 secondCycle = ListedIn(valuation, "qFundCode")
                                 ' The handler for the incomplete-valuation window is set up
                                 ' before the double-click that opens it.
                                 WhenShown(Of ObreRo.FormIncompleteValListting)(Sub(f)
                                                                                     Application.DoEvents()
                                                                                     incomplete = CType(f.gcValChk.DataSource, DataTable)
                                                                                 End Sub)
                                 frmC.gvValChk.FocusedRowHandle = 0
                                 DoubleClickGrid(valuation)
                                 ' The incomplete listing is polled up to 100 times with 50 ms
                                 ' between tries, about five seconds in all, because it may not
                                 ' have been filled when the double-click returns.
                                 Dim waited As Integer = 0
                                 While incomplete Is Nothing AndAlso waited < 100
                                     Application.DoEvents()
                                     Threading.Thread.Sleep(50)
                                     waited += 1
                                 End While
                             End Sub)
        Finally
            For Each s In stored
                ' Each saved value is written back into its setting row, undoing the changes made
                ' before the dialog opened.
                StoreRows("_Setting", "S_Name = '" & s.Key & "'")(0)("S_Value") = s.Value
            Next
        End Try
        Assert.Equal({False, False, False, False, True}, hidden)
        Assert.Equal({"FUND01", "FUND02"}, navFunds)
        Dim traded As DataRow = tranChecks.Select("qEventTrxID = 'J45CEQT01'").Single()
        ' The market value is the market price times the units: 13 × 5,000 = 65,000.
        Assert.Equal({13D, 65000D}, {CDec(traded("Marketprice")), CDec(traded("Marketvalue"))})
        Assert.Equal("1.54", CStr(traded("perc")))
        ' The second transaction must not be listed among the transactions traded on the value
        ' date.
        Assert.Empty(tranChecks.Select("qEventTrxID = 'J45CEQT02'"))
        Dim bought As DataRow = holdingChecks.Select("FundCode = 'FUND03'").Single(), kept As DataRow = holdingChecks.Select("FundCode = 'FUND04'").Single()
        ' In this data the first fund held nothing before and nothing after, yet bought 30,000
        ' units for 294,000 between the dates, and it is marked CHECK. The second fund's 4,960,000
        ' plus no transactions equals its current 4,960,000, and it is marked OK.
        Assert.Equal({0D, 30000D, 294000D, 0D}, {CDec(bought("BFUnitFaceValue")), CDec(bought("TranUnitFaceValue")), CDec(bought("TranCost")), CDec(bought("CurUnitFaceValue"))})
        Assert.Equal({"CHECK", "OK"}, {CStr(bought("Check")), CStr(kept("Check"))})
        Assert.Equal({4960000D, 0D, 4960000D}, {CDec(kept("BFUnitFaceValue")), CDec(kept("TranUnitFaceValue")), CDec(kept("CurUnitFaceValue"))})
        Assert.Equal({"FUND01"}, firstCycle)
        Assert.Equal({"FUND02"}, secondCycle)
        ' The master IDs are sorted before comparing, because the order of the incomplete listing
        ' is not what is checked. Each ID is then matched to the check it failed.
        Assert.Equal({"PMH90000001", "PMH90000002"}, incomplete.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qMasterID"))).OrderBy(Function(m) m).ToArray())
        Assert.Equal("Last Available Valuation", CStr(incomplete.Select("qMasterID = 'PMH90000001'")(0)("CheckType")))
        Assert.Equal("Incomplete Valuation", CStr(incomplete.Select("qMasterID = 'PMH90000002'")(0)("CheckType")))
        ' One done message is expected for each of the two Generate presses, and no other message.
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_Done, FendarenMultilingual.Class_EN_US.Str_Done}, Messages)
    End Sub

    ' PORTFOLIO > Equity Impairment: Enquiry lists the equity holdings of all funds, then of the fund
    ' picked; a holding opened shows the impairment it would book: cost after = cost before plus the
    ' (negative) market gain, in the stock's currency at the exchange rate.
    <Fact>
    Public Sub EquityImpairmentListsHoldingsAndWorksOutTheCostAfter()
        SignIn()
        Dim _uc As New ObreRo.UCRPEQTImpairment
        Dim all As List(Of String) = Nothing, ofFund As List(Of String) = Nothing, result As DataRow = Nothing
        OpenTab(_uc, "Equity Impairment", Sub()
                                              Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcEqtImpairment")
                                              ' Both look-ups are set to an empty string before
                                              ' the first enquiry, so it runs over all funds and
                                              ' stocks.
                                              Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").EditValue = ""
                                              Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbStockCode").EditValue = ""
                                              Press(_uc, "btnEnquiry")
                                              all = ListedIn(grid, "qMasterID")
                                              Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND02")
                                              Press(_uc, "btnEnquiry")
                                              ofFund = ListedIn(grid, "qMasterID")
                                              WhenShown(Of ObreRo.FormEQTImpairment)(Sub(f) result = CType(Find(Of DevExpress.XtraGrid.GridControl)(f, "gcEqtImpairment").DataSource, DataTable).Rows(0))
                                              CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 0
                                              ' Control.OnDoubleClick is protected, so it is
                                              ' invoked by reflection on the grid with the first
                                              ' row focused. This opens the impairment form for
                                              ' that holding.
                                              GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
                                              ' The wait is bounded at five seconds of DoEvents,
                                              ' so a form that never shows ends the loop instead
                                              ' of hanging the test.
                                              Dim wait As Date = Date.Now.AddSeconds(5)
                                              Do While result Is Nothing AndAlso Date.Now < wait
                                                  Application.DoEvents()
                                              Loop
                                          End Sub)
        Assert.Empty(Messages)
        Assert.Contains("MST7000001", all)
        Assert.Contains("MST7000002", all)
        Assert.Equal({"MST7000002"}, ofFund)
        ' The loss of 52,000 brings the cost to 208,000, so the cost before was 208,000 + 52,000 =
        ' 260,000. On the stock's currency side, 49,500 after a loss of 13,000 means 62,500
        ' before. No exchange gain or loss is booked.
        Assert.Equal(-52000.0, CDbl(result("RealisedGnLSC")))
        Assert.Equal(208000.0, CDbl(result("CostSCA")))
        Assert.Equal(49500.0, CDbl(result("CostFCA")))
        Assert.Equal(-13000.0, CDbl(result("RealisedGnLFC")))
        Assert.Equal(0.0, CDbl(result("RealisedFX")))
    End Sub

    ' SBL > Recall | Return Transaction: the security look-up lists the securities approved for lending;
    ' one picked lists its lent parcels with their lending agency and the units left; a recall unit
    ' that differs from the quantities keyed in the grid is refused; matching ones, confirmed, are sent
    ' and the screen starts again; picked again, each parcel shows the units its recall left, and a parcel
    ' whose units left are returned is no longer listed.
    <Fact>
    Public Sub RecallListsTheParcelsOfASecurityAndChecksTheTotal()
        SignIn()
        ' A security code unique to this run, so its parcels and the recall's effect on them are
        ' separate from seeded positions.
        Dim stock As String = "R7" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The code is added to the approved list, so the security look-up can offer it.
        AppServer.Store.Insert("v_SBLApprovedList", "VS_StockCode", stock, "StockName", "Recall Sample Berhad")
        ' The two lent parcels are stored with negative units, −10,000 and −5,000, for different
        ' funds and lending agencies. The grid is expected to show them as 10,000 and 5,000.
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", stock & "-1", "ParcelID", stock & "P1", "qFundCode", "FUND01", "qStockCode", stock, "qProductType", "SBL", "UnitFaceValue", "-10000", "qCPCode", "CLA01")
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", stock & "-2", "ParcelID", stock & "P2", "qFundCode", "FUND02", "qStockCode", stock, "qProductType", "SBL", "UnitFaceValue", "-5000", "qCPCode", "CLA02")
        ' The stock's equity holding and an SBL position with no parcel are no lendings to recall.
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", stock & "-3", "ParcelID", stock & "P3", "qFundCode", "FUND01", "qStockCode", stock, "qProductType", "EQT", "UnitFaceValue", "30000")
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", stock & "-4", "qFundCode", "FUND03", "qStockCode", stock, "qProductType", "SBL", "UnitFaceValue", "-2000")
        Dim _uc As New ObreRo.UcRSBLRecallTransaction
        Dim parcels As List(Of String) = Nothing, units As List(Of String) = Nothing, refused As String() = Nothing, cleared As Boolean = False
        Dim securities As List(Of String) = Nothing, agencies As List(Of String) = Nothing, unitsLeft As List(Of String) = Nothing, parcelsLeft As List(Of String) = Nothing
        OpenTab(_uc, "Recall | Return Transaction", Sub()
                                                        Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridTran")
                                                        Dim sec = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "CmbSecCode")
                                                        ' The security is picked through the look-up's glyph
                                                        ' button, and OnValidated is then raised by
                                                        ' reflection. The parcels are read only after that.
                                                        PickFromList(_uc, "CmbSecCode", stock, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
                                                        securities = CType(sec.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("VS_StockCode"))).ToList()
                                                        GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(sec, {EventArgs.Empty})
                                                        parcels = ListedIn(grid, "ParcelID")
                                                        units = ListedIn(grid, "UnitFaceValue")
                                                        agencies = ListedIn(grid, "CPName")
                                                        Dim rows = CType(grid.DataSource, DataTable).Rows
                                                        ' Only the first parcel gets a recall of 3,000
                                                        ' against a recall unit of 4,000. The grid total of
                                                        ' 3,000 does not match, so the save is refused.
                                                        rows(0)("RecallQty") = 3000
                                                        Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtRecallUnit").Text = "4000"
                                                        Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbRecallReturn").SelectedIndex = 0
                                                        Press(_uc, "BtnSave")
                                                        refused = Messages.ToArray()
                                                        ' Messages is cleared after the refusal is captured,
                                                        ' so the later check for the success message cannot
                                                        ' be confused with the refusal.
                                                        Messages.Clear()
                                                        ' Adding 1,000 on the second parcel makes the grid
                                                        ' total 3,000 + 1,000 = 4,000, matching the recall
                                                        ' unit. A Yes answer is queued for the confirmation.
                                                        rows(1)("RecallQty") = 1000
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        Press(_uc, "BtnSave")
                                                        ' The grid's DataSource being Nothing after the
                                                        ' accepted save is what shows the screen started
                                                        ' again.
                                                        cleared = grid.DataSource Is Nothing
                                                        PickFromList(_uc, "CmbSecCode", stock, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
                                                        GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(sec, {EventArgs.Empty})
                                                        ' Picked again, the parcels show their units after
                                                        ' the recall: 10,000 − 3,000 = 7,000 and 5,000 −
                                                        ' 1,000 = 4,000.
                                                        unitsLeft = ListedIn(grid, "UnitFaceValue")
                                                        ' The second parcel's whole remaining 4,000 is
                                                        ' entered with the second choice in the
                                                        ' recall/return combo. The grid total again equals
                                                        ' the recall unit.
                                                        CType(grid.DataSource, DataTable).Rows(1)("RecallQty") = 4000
                                                        Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtRecallUnit").Text = "4000"
                                                        Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbRecallReturn").SelectedIndex = 1
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        Press(_uc, "BtnSave")
                                                        PickFromList(_uc, "CmbSecCode", stock, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
                                                        GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(sec, {EventArgs.Empty})
                                                        ' After that save only the first parcel is listed.
                                                        ' The second one's units left were returned in full.
                                                        parcelsLeft = ListedIn(grid, "ParcelID")
                                                    End Sub)
        Assert.Equal({stock & "P1", stock & "P2"}, parcels)
        Assert.Equal({10000.0, 5000.0}, units.Select(Function(u) CDbl(u)).ToArray())
        Assert.Equal({"Omega Lending Agency", "Sigma Securities Lending"}, agencies.ToArray())
        Assert.Contains(stock, securities)
        ' The look-up's list must not include 5225, so only the approved codes are offered.
        Assert.DoesNotContain("5225", securities)
        Assert.Equal({"Total Recall Quantity doesn't Match with the Grid"}, refused)
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_SaveSuccessfully, Messages)
        Assert.True(cleared)
        Assert.Equal({7000.0, 4000.0}, unitsLeft.Select(Function(u) CDbl(u)).ToArray())
        Assert.Equal({stock & "P1"}, parcelsLeft)
    End Sub
End Class
