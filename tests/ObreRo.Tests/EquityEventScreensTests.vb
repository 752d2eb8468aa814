' The equity event screens of the main form's handler file FormOnePortfolioMain.RibbonItemsAndNotifications.vb (contra trade
' tagging, corporate event split), created as their ribbon handlers create them, against the
' application server stand-in.
Public Class EquityEventScreensTests

    ''' <summary>The transaction ids a grid lists.</summary>
    Private Shared Function EventIds(ByVal grid As DevExpress.XtraGrid.GridControl) As String()
        ' A grid whose search was refused or never run has no DataSource; returning an empty array
        ' lets the test assert Empty on it instead of failing on the cast.
        If grid.DataSource Is Nothing Then Return {}
        ' Reads qEventTrxID from every row of the bound DataTable and sorts the ids, so the
        ' asserted arrays do not depend on the order the grid lists its rows in.
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qEventTrxID"))).OrderBy(Function(x) x).ToArray()
    End Function

    ''' <summary>Ticks the check box of a grid row as the user does (the grid's table takes the value).</summary>
    Private Shared Sub Tick(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer, ByVal field As String)
        ' The grid's rows are held by a DataGridView child control; First throws if the grid has
        ' none.
        Dim table As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        ' The DataGridView columns carry their GridColumn in Tag, so the column is found by the
        ' GridColumn's FieldName rather than by header text or position.
        Dim column As DataGridViewColumn = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) TypeOf c.Tag Is DevExpress.XtraGrid.Columns.GridColumn AndAlso CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field)
        ' rowHandle is used directly as the DataGridView row index; setting the cell, not the data
        ' row, lets the grid pass the tick on to its table as a click would.
        table(column.Index, rowHandle).Value = True
        ' DoEvents lets the handlers queued by the edit run before the test reads the grids they
        ' refill.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Walks the contra trade screen through a refused search, a refused first save and a second
    ''' save that splits a purchase, then checks the messages, the ids listed and the rows stored in
    ''' BoAAAPositionTrn.
    ''' </summary>
    <Fact>
    Public Sub ContraTradeListsTheSalesOfTheDayAndThePurchasesWithinTheSettlementLegOfTheSaleTicked()
        SignIn()
        Dim _uc As New ObreRo.UcRPEQTContraTrade
        ' Results are captured into these locals inside the OpenTab callback and asserted only
        ' after it returns.
        Dim noFund As String() = Nothing, sales As String() = Nothing, purchases As String() = Nothing
        Dim locked As Boolean
        Dim contra As String() = Nothing, offered As String() = Nothing
        OpenTab(_uc, "Equity Contra Trade Tagging Screen", Sub()
                                                               ' The sale grid is found once and reused: each
                                                               ' search rebinds its DataSource, which EventIds
                                                               ' reads afresh.
                                                               Dim saleGrid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridTrnSale")
                                                               ' Without a fund the search is refused.
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "CmbStockCode").SetMyValue("H19FEQ1")
                                                               ' Stock, broker and trade date are set but the fund
                                                               ' is left empty, which makes the screen refuse the
                                                               ' search and leave the sale grid unbound.
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "CmbCpCode").SetMyValue("BRK07")
                                                               Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtpTradeDate").DateTime = New Date(2031, 3, 13)
                                                               Press(_uc, "BtnSearch")
                                                               noFund = EventIds(saleGrid)
                                                               ' With the fund set, the same search lists the two
                                                               ' sales of the trade date.
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "CmbFundCode").SetMyValue("FUND02")
                                                               Press(_uc, "BtnSearch")
                                                               sales = EventIds(saleGrid)
                                                               ' Ticking the first sale row makes the screen fill
                                                               ' the purchase grid with the purchases of that
                                                               ' sale's settlement leg.
                                                               Tick(saleGrid, 0, "Select")
                                                               purchases = EventIds(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridTrnPurchase"))
                                                               ' Read after the tick; the fund lookup is disabled
                                                               ' while a sale is ticked.
                                                               locked = Not Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbFundCode").Enabled
                                                               ' The save: the 3,000 units sold on the 27th against the two purchases of the leg.
                                                               Press(_uc, "BtnReset")
                                                               ' After the reset every filter is set again through
                                                               ' SearchContraSales, now for the later trade date.
                                                               SearchContraSales(_uc, New Date(2031, 3, 27))
                                                               ' Looked up after the search that fills it; the
                                                               ' re-search at the end reuses this reference.
                                                               Dim purchaseGrid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridTrnPurchase")
                                                               ' TickId finds each row by its transaction id, not
                                                               ' by its position in the table.
                                                               TickId(saleGrid, "CTS6E01")
                                                               TickId(purchaseGrid, "CTP6E01")
                                                               ' 2,000 units of 3,000 ticked: refused.
                                                               Answers.Enqueue(DialogResult.Yes)
                                                               Press(_uc, "BtnSave")
                                                               ' 3,500 ticked: the later purchase is split, 1,000 units tagged and 500 left.
                                                               TickId(purchaseGrid, "CTP6E02")
                                                               ' Read before the save: the contra grid already
                                                               ' lists both purchases and the remainder row
                                                               ' CTP6E02C split off the second, sorted for
                                                               ' comparison.
                                                               contra = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridTrnContra"), "qEventTrxID").OrderBy(Function(x) x).ToArray()
                                                               ' A second Yes, for the second save's confirmation.
                                                               Answers.Enqueue(DialogResult.Yes)
                                                               Press(_uc, "BtnSave")
                                                               ' Searched again: the other sale is offered only the 500 units left.
                                                               SearchContraSales(_uc, New Date(2031, 3, 27))
                                                               ' Ticking the other sale of the day lists only
                                                               ' purchases with units still free.
                                                               TickId(saleGrid, "CTS6E02")
                                                               offered = EventIds(purchaseGrid)
                                                           End Sub)
        ' The only messages: the two saves' questions, the units refused and the tagging saved.
        Assert.Equal({MYLanguage.Str_ConfirmSave, MYLanguage.Str_SaleUnitNotEqualPrchUnit, MYLanguage.Str_ConfirmSave, MYLanguage.Str_SuccessfullySaved}, Messages)
        ' Relies on EventIds returning an empty array for the unbound grid.
        Assert.Empty(noFund)
        Assert.Equal({"CTS6D01", "CTS6D02"}, sales)
        ' Two working days back from Thursday the 13th: the purchases of the 11th to the 13th, not the one of the 5th.
        Assert.Equal({"CTP6D01", "CTP6D02"}, purchases)
        Assert.True(locked)
        ' CTP6E02C is the row split off the second purchase; it is listed with the two purchases.
        Assert.Equal({"CTP6E01", "CTP6E02", "CTP6E02C"}, contra)
        Assert.Equal({"CTP6E02C"}, offered)
        ' Stored: the sale tagged at the cost of the 3,000 units bought (with their fees and the VAT at 8% on their brokerage), the split purchase's fees shared 1,000 to 500.
        Dim stored = Function(id As String) AppServer.Store.Table("BoAAAPositionTrn").Select().Single(Function(r) Convert.ToString(r("qEventTrxID")) = id)
        Assert.Equal(1, CInt(stored("CTS6E01")("ContraTrade")))
        Assert.Equal(-9074.24D, CDec(stored("CTS6E01")("CostSC")))
        ' The split purchase keeps 1,000 units and its remainder 500; a brokerage of 9 shared in
        ' that ratio gives 9 × 1,000 / 1,500 = 6 and 9 × 500 / 1,500 = 3.
        Assert.Equal(1000D, CDec(stored("CTP6E02")("UnitFaceValue")))
        Assert.Equal(6D, CDec(stored("CTP6E02")("BrokerageFee")))
        Assert.Equal(500D, CDec(stored("CTP6E02C")("UnitFaceValue")))
        Assert.Equal(3D, CDec(stored("CTP6E02C")("BrokerageFee")))
        ' The remainder row is left untagged, which is why the second sale is still offered it.
        Assert.Equal(0, CInt(stored("CTP6E02C")("ContraTrade")))
    End Sub

    ''' <summary>Searches the contra sales of the fund, stock and broker of the samples on that trade date.</summary>
    Private Shared Sub SearchContraSales(ByVal uc As Control, ByVal tradeDate As Date)
        ' All four filters are set every time, the fund included, so the search does not depend on
        ' what the screen kept before.
        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbFundCode").SetMyValue("FUND02")
        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbStockCode").SetMyValue("H19FEQ1")
        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbCpCode").SetMyValue("BRK07")
        Find(Of DevExpress.XtraEditors.DateEdit)(uc, "DtpTradeDate").DateTime = tradeDate
        Press(uc, "BtnSearch")
    End Sub

    ''' <summary>Ticks the grid's row of that transaction id.</summary>
    Private Shared Sub TickId(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal id As String)
        ' The first row whose qEventTrxID matches is taken; an id not in the grid makes the (0)
        ' index throw.
        Dim rows As DataTable = CType(grid.DataSource, DataTable)
        ' The row's index in the DataTable is passed to Tick as the row handle.
        Tick(grid, rows.Rows.IndexOf(rows.Select("qEventTrxID = '" & id & "'")(0)), "Select")
    End Sub

    ''' <summary>
    ''' Generates a bonus issue on the event generation screen, then on the split screen checks the
    ''' search filters, a dividend split by net proceeds saved and read back, and two bonus issues
    ''' split by units.
    ''' </summary>
    <Fact>
    Public Sub CorporateEventSplitListsTheEventsOfTheChosenTransactionCodeFundAndStock()
        SignIn()
        Dim _uc As New ObreRo.UcRPCorpEvtSplit
        Dim noCode As String() = Nothing, dividends As String() = Nothing, otherDay As String() = Nothing
        Dim unsplit As String() = Nothing, entered As String() = Nothing, readBack As String() = Nothing
        Dim method As String = Nothing, remarks As String = Nothing, bonus As String() = Nothing, generated As String() = Nothing
        ' The bonus issue EVD0002 (5347, 1 for 10, ex-date 8 December 2026) generated as the user does.
        Dim generate As New ObreRo.UcRPExeCorpEvt
        ' The bonus is generated first so the split screen, opened after it, can find the
        ' transaction it booked.
        OpenTab(generate, "Generate Corp. Event", Sub()
                                                      Find(Of DevExpress.XtraEditors.DateEdit)(generate, "dtExDate").DateTime = New Date(2026, 12, 8)
                                                      ' Refresh lists the declarations for the ex-date set
                                                      ' above.
                                                      Press(generate, "btnCorpRefresh")
                                                      ' The row is ticked through the grid view at the
                                                      ' index ListedIn gives for declaration EVD0002, so
                                                      ' the pick does not depend on the list order.
                                                      ViewOf(generate, "GridControlExeCorpEvt").SetRowCellValue(ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(generate, "GridControlExeCorpEvt"), "DECLAREID").IndexOf("EVD0002"), "Select", True)
                                                      Press(generate, "btnGenerate")
                                                  End Sub)
        OpenTab(_uc, "Corporate Event Split", Sub()
                                                  Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcOriTran")
                                                  Dim splitGrid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcSplitTran")
                                                  ' The split lines shown: type, net proceeds, units, taxable dividend.
                                                  Dim lines = Function() CType(splitGrid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1:0.00} {2:0.00} {3:0.00}", r("SplitType"), r("SCNetProceed"), r("UFV"), r("SCTaxDiv"))).ToArray()
                                                  ' search sets only the trade date and the DV code,
                                                  ' so fund and stock must already be set when it is
                                                  ' called.
                                                  Dim search = Sub(tradeDate As Date)
                                                                   Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpTranDate").DateTime = tradeDate
                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbTrnCode").SetMyValue("DV")
                                                                   Press(_uc, "btnSearch")
                                                               End Sub
                                                  ' handleOf gives an id's index in the rows the grid
                                                  ' is bound to, or -1 when absent; that index is
                                                  ' ticked as the row handle.
                                                  Dim handleOf = Function(id As String) Array.IndexOf(CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qEventTrxID"))).ToArray(), id)
                                                  ' The date is set first while the transaction code
                                                  ' stays empty.
                                                  Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpTranDate").DateTime = New Date(2031, 3, 20)
                                                  ' Without a transaction code the search is refused.
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND02")
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbStockCode").SetMyValue("H19FEQ1")
                                                  ' Fund and stock without a transaction code:
                                                  ' refused, so the grid stays unbound and EventIds
                                                  ' yields nothing.
                                                  Press(_uc, "btnSearch")
                                                  noCode = EventIds(grid)
                                                  ' A day with no dividends for this fund and stock
                                                  ' lists none.
                                                  search(New Date(2031, 3, 21))
                                                  otherDay = EventIds(grid)
                                                  search(New Date(2031, 3, 20))
                                                  dividends = EventIds(grid)
                                                  ' The event ticked stands whole as its balance line; saved so, nothing is split.
                                                  Tick(grid, handleOf("CES6D01"), "Select")
                                                  ' Ticked alone, the event shows one _Balance line
                                                  ' holding all its net proceeds, units and taxable
                                                  ' dividend: 1,200, 3,000 and 1,000.
                                                  unsplit = lines()
                                                  ' Saving with no split line changes nothing, giving
                                                  ' the first message, No Changes Detected!.
                                                  Press(_uc, "btnSave")
                                                  ' Two lines split off by their net proceeds; the balance keeps the rest.
                                                  SplitOff(splitGrid, 300D)
                                                  SplitOff(splitGrid, 500D)
                                                  entered = lines()
                                                  ' Accounting date and remarks are set before the
                                                  ' save; the remarks are read back below.
                                                  Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpAccDate").DateTime = New Date(2031, 3, 25)
                                                  Find(Of DevExpress.XtraEditors.MemoEdit)(_uc, "mnRemarks").Text = "Split to two payees"
                                                  Press(_uc, "btnSave")
                                                  ' Searched and ticked again, the event reads back its lines as saved.
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND02")
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbStockCode").SetMyValue("H19FEQ1")
                                                  search(New Date(2031, 3, 20))
                                                  ' qTranMethod of the event row is read before it is
                                                  ' ticked; the test expects "1" once the event is
                                                  ' saved split.
                                                  method = CStr(CType(grid.DataSource, DataTable).Rows(handleOf("CES6D01"))("qTranMethod"))
                                                  Tick(grid, handleOf("CES6D01"), "Select")
                                                  ' Ticking the saved event reloads its split lines,
                                                  ' which must match those entered, rounding included.
                                                  readBack = lines()
                                                  remarks = Find(Of DevExpress.XtraEditors.MemoEdit)(_uc, "mnRemarks").Text
                                                  ' The bonus issue of that day stands whole too (its 1,000 units) and splits by units.
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbTrnCode").SetMyValue("SB")
                                                  Press(_uc, "btnSearch")
                                                  Tick(grid, handleOf("CES6D03"), "Select")
                                                  bonus = lines()
                                                  ' The third argument splits by UFV instead of net
                                                  ' proceeds: 400 of the 1,000 units split off leave
                                                  ' 600 on the balance, with every proceeds and
                                                  ' dividend column at 0.
                                                  SplitOff(splitGrid, 400D, "UFV")
                                                  ' The whole-event line is kept first and the lines
                                                  ' after the split appended, which is why bonus holds
                                                  ' three lines.
                                                  bonus = bonus.Concat(lines()).ToArray()
                                                  Press(_uc, "btnSave")
                                                  ' The bonus generated stands as the units it booked (FUND02's 1,950 for its 19,500) and splits so too.
                                                  Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpTranDate").DateTime = New Date(2026, 12, 8)
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbTrnCode").SetMyValue("SB")
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND02")
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbStockCode").SetMyValue("5347")
                                                  ' Ticking row 0 relies on the generated transaction
                                                  ' being the first row listed.
                                                  Tick(grid, 0, "Select")
                                                  generated = lines()
                                                  ' 450 of the 1,950 units booked split off, leaving
                                                  ' 1,500 on the balance.
                                                  SplitOff(splitGrid, 450D, "UFV")
                                                  generated = generated.Concat(lines()).ToArray()
                                                  Press(_uc, "btnSave")
                                              End Sub)
        ' The unchanged first save gives No Changes Detected!, and each of the three saves that
        ' split something gives Record Saved!.
        Assert.Equal({"No Changes Detected!", "Record Saved!", "Record Saved!", "Record Saved!"}, Messages)
        Assert.Empty(noCode)
        Assert.Empty(otherDay)
        Assert.Equal({"CES6D01", "CES6D02"}, dividends)
        Assert.Equal({"_Balance 1200.00 3000.00 1000.00"}, unsplit)
        ' The same three lines are expected as entered and as read back after the save.
        Dim split As String() = {"_Balance 400.00 1000.00 333.33", "New 300.00 750.00 250.00", "New 500.00 1250.00 416.67"}
        Assert.Equal(split, entered)
        Assert.Equal("1", method)
        Assert.Equal(split, readBack)
        Assert.Equal("Split to two payees", remarks)
        Assert.Equal({"_Balance 0.00 1000.00 0.00", "_Balance 0.00 600.00 0.00", "New 0.00 400.00 0.00"}, bonus)
        Assert.Equal({"_Balance 0.00 1950.00 0.00", "_Balance 0.00 1500.00 0.00", "New 0.00 450.00 0.00"}, generated)
    End Sub

    ''' <summary>Adds a split line with the Insert key and enters its net proceeds (or the field named) in the grid.</summary>
    Private Shared Sub SplitOff(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal value As Decimal, Optional ByVal field As String = "SCNetProceed")
        ' As in Tick, the rows live in the DataGridView child of the grid.
        Dim table As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        ' The GridView supplies the row count and focus; the new line is taken to be the last row.
        Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        ' OnKeyDown is protected, so it is invoked by reflection to have the table handle Insert
        ' as from the keyboard, without focus.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(table, {New KeyEventArgs(Keys.Insert)})
        ' DoEvents lets the new line be added before the row count is read.
        Application.DoEvents()
        ' The new last row is focused before the edit, as it would be while the user types into
        ' it.
        view.FocusedRowHandle = view.RowCount - 1
        ' field defaults to SCNetProceed; passing UFV splits by units instead.
        Dim column As DataGridViewColumn = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) TypeOf c.Tag Is DevExpress.XtraGrid.Columns.GridColumn AndAlso CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field)
        ' The value goes into the last row's cell; the other columns and the balance line are then
        ' worked out by the screen, as the tests' expected lines show.
        table(column.Index, view.RowCount - 1).Value = value
        Application.DoEvents()
    End Sub

End Class
