' More screens opened by the ribbon handlers of FormOnePortfolioMain.RibbonItemsAndNotifications.vb, created as those
' handlers create them, against the application server stand-in.
Public Class ScreensOfSblBillingsAndOverviewsTests

    ' The wait window Sub Main makes once signed in (screens report progress on it).
    Private Shared Sub WaitWindowAsSubMainMakesIt()
        ' MainMdl is reached by reflection on the login form's assembly, and the field is read
        ' with Nothing as the target because a module's fields are shared.
        Dim mainModule As Type = GetType(ObreRo.FormLogin).Assembly.GetType("ObreRo.MainMdl")
        ' The window is made once per process; a second call finds the field set and keeps the
        ' existing window.
        If mainModule.GetField("FormWait").GetValue(Nothing) IsNot Nothing Then Return
        Dim wait As New ObreRo.FormWaiting
        ' Showing the form creates its window handle before it is hidden, so screens that report
        ' progress on it later find a real window rather than an unshown form.
        wait.Show()
        wait.Visible = False
        ' The field is set only after Show and the hide, so the check above never finds a window
        ' that has not been shown yet.
        mainModule.GetField("FormWait").SetValue(Nothing, wait)
    End Sub

    ' The overall view's pivot as shown: a row per stock (then the grand total), a column per fund.
    Private Shared Function OverviewShown(ByVal _uc As ObreRo.UcRPOverview) As DataTable
        ' Find locates the pivot control by name, AllControls walks its children, and the first
        ' DataGridView's DataSource is cast to DataTable. Copy keeps the snapshot apart from the
        ' table the grid may refill when another fund group is picked. The cast and First both
        ' throw if the grid or its table is not there.
        Return CType(AllControls(Find(Of Control)(_uc, "PvGridData")).OfType(Of DataGridView)().First().DataSource, DataTable).Copy()
    End Function

    ' Opens the overall view as the button of that product does, on the day of the sample positions,
    ' and picks each fund group in turn (a group without positions of the product shows none).
    Private Shared Function OverviewOf(ByVal product As String, ByVal title As String, ByVal ParamArray fundGroups() As String) As List(Of DataTable)
        SignIn()
        Dim _uc As New ObreRo.UcRPOverview
        ' The product code picks which holdings the view shows and is set before the tab opens, so
        ' the first load already uses it.
        _uc.Set_ProductType(product)
        Dim shown As New List(Of DataTable)
        ' Every interaction runs inside the callback handed to OpenTab, while the screen is open
        ' on its tab.
        OpenTab(_uc, title, Sub()
                                ' The date is set before any fund group is picked, so each group's
                                ' load uses the day of the sample positions.
                                Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtDate").DateTime = New Date(2026, 10, 14)
                                For Each fundGroup As String In fundGroups
                                    ' Changing the fund group reloads the pivot, so the snapshot
                                    ' is taken straight after. The returned list keeps the order
                                    ' of fundGroups.
                                    Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "CmbFundGrp").EditValue = fundGroup
                                    shown.Add(OverviewShown(_uc))
                                Next
                            End Sub)
        ' No message may appear anywhere in the date and group sequence, so a failed load shows up
        ' here rather than as an empty table.
        Assert.Empty(Messages)
        Return shown
    End Function

    Private Shared Function StocksIn(ByVal shown As DataTable) As String()
        ' Column 0 holds the stock's name. The total row is dropped, so a pivot with one stock
        ' plus the total gives a one-element array, and a pivot with only the total gives an empty
        ' one.
        Return shown.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).Where(Function(s) s <> "Grand Total").ToArray()
    End Function

    ' EQUITY > Overall View: the group's equity holdings of the day, a column per fund; another
    ' group shows its own; the view exports to Excel as shown.
    <Fact>
    Public Sub EquityOverviewShowsTheGroupsEquityHoldingsOfTheDayAndExports()
        ' A GUID in "N" format (32 hex digits) keeps each run's export path unique. The .xls
        ' extension matches the binary-format workbook reader used below.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "overview7-" & Guid.NewGuid().ToString("N") & ".xls")
        SignIn()
        Dim _uc As New ObreRo.UcRPOverview
        _uc.Set_ProductType("EQT")
        Dim grp1 As DataTable = Nothing, grp2 As DataTable = Nothing
        OpenTab(_uc, "Equity-Overall View", Sub()
                                                ' GRP02 is picked before GRP01 so that GRP01 is the
                                                ' group on screen when Excel is pressed, which is
                                                ' why the sheet is checked against GRP01's stock.
                                                Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtDate").DateTime = New Date(2026, 10, 14)
                                                Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "CmbFundGrp").EditValue = "GRP02"
                                                grp2 = OverviewShown(_uc)
                                                Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "CmbFundGrp").EditValue = "GRP01"
                                                grp1 = OverviewShown(_uc)
                                                ' The file path is set up before the Excel button is
                                                ' pressed, because the export is what asks for it.
                                                ChooseFile(file)
                                                Press(_uc, "BtnExcel")
                                            End Sub)
        Assert.Empty(Messages)
        ' GRP01 has a single stock. Its row comes before the total row, so row 0 carries its
        ' amounts per fund column.
        Assert.Equal({"Axiata Group Berhad"}, StocksIn(grp1))
        Assert.Equal(1000D, CDec(grp1.Rows(0)("FUND01")))
        Assert.Equal(500D, CDec(grp1.Rows(0)("FUND02")))
        Assert.Equal({"Genting Berhad"}, StocksIn(grp2))
        ' The export is opened read-only as a stream for the workbook reader.
        Using stream As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
            Dim sheet As NPOI.SS.UserModel.ISheet = New NPOI.HSSF.UserModel.HSSFWorkbook(stream).GetSheetAt(0)
            ' The first stock is expected in row 1, one row below the top of the sheet, matching
            ' the first row of the pivot as shown.
            Assert.Equal("Axiata Group Berhad", sheet.GetRow(1).GetCell(0).StringCellValue)
        End Using
    End Sub

    ' BOND > Overall View: only the group's bond holdings; a day without positions shows none.
    <Fact>
    Public Sub BondOverviewShowsOnlyTheGroupsBonds()
        ' The two groups give two snapshots in the order they were passed: index 0 is GRP01 and
        ' index 1 is GRP02.
        Dim shown As List(Of DataTable) = OverviewOf("BND", "Bond-Overall View", "GRP01", "GRP02")
        Assert.Equal({"Malaysian Government Securities 2030"}, StocksIn(shown(0)))
        Assert.Equal(200000D, CDec(shown(0).Rows(0)("FUND01")))
        ' GRP02 has no bond positions on that day, so nothing but the total row (if any) is left
        ' and StocksIn is empty.
        Assert.Empty(StocksIn(shown(1)))
    End Sub

    ' CASH > Overall View: only the group's cash placements.
    <Fact>
    Public Sub CashOverviewShowsOnlyTheGroupsCash()
        ' Only GRP01 is picked, so shown holds a single snapshot.
        Dim shown As List(Of DataTable) = OverviewOf("CSH", "Cash-Overall View", "GRP01")
        Assert.Equal({"Fixed deposit MYR CUST01"}, StocksIn(shown(0)))
        ' The cash placement sits under FUND02, not FUND01, which checks that amounts land in
        ' their own fund's column.
        Assert.Equal(75000D, CDec(shown(0).Rows(0)("FUND02")))
    End Sub

    ' SBL > Billing Transaction: the enquiry lists the agent's generated billings (flag 2 shown as
    ' Billed); Reverse with nothing ticked reverses nothing; the ticked billing is reversed (its
    ' event marked reversed, its billing status set back) and the list reloads.
    <Fact>
    Public Sub SblBillingEnquiryReversesOnlyTheTickedBilling()
        SignIn()
        ' This screen reports progress on the wait window, so it must exist before the tab opens.
        WaitWindowAsSubMainMakesIt()
        ' A fresh agent code of "AG" plus six hex digits keeps rows from other runs out of every
        ' qCPCode filter this test uses.
        Dim agent As String = "AG" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' i = 1 gives T1 on stock 1155 with 100, and i = 2 gives T2 on stock 5347 with 200. Both
        ' use CshRollOverFlag 2, the flag the screen shows as Billed.
        For Each i As Integer In {1, 2}
            AppServer.Store.Insert("v_BoAAAPositionTrnXtra", "qEventTrxID", agent & "T" & i, "qMasterID", agent & "M" & i, "qFundCode", "FUND01", "qStockCode", {"1155", "5347"}(i - 1), "qCPCode", agent, "AccDate", New Date(2026, 10, 31), "MonthEndDate", New Date(2026, 10, 31), "SCNetProceed", 100D * i, "TranExpenses", 0D, "CshRollOverFlag", 2)
            ' A matching event row with the same IDs is inserted for each billing, because
            ' reversal marks this table as well as the billing view.
            AppServer.Store.Insert("BoAAAPositionTrn", "qEventTrxID", agent & "T" & i, "qMasterID", agent & "M" & i, "qFundCode", "FUND01", "qStockCode", {"1155", "5347"}(i - 1), "qCPCode", agent)
        Next
        Dim _uc As New ObreRo.UcRSBLBillingEvents
        Dim listed As List(Of String) = Nothing, status As List(Of String) = Nothing
        OpenTab(_uc, "Billing Transaction Event", Sub()
                                                      Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcBillingTran")
                                                      ' The agency is set before Search, which loads only
                                                      ' that agent's billings into the grid.
                                                      Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "cmbAgency").EditValue = agent
                                                      Press(_uc, "BtnSearch")
                                                      listed = ListedIn(grid, "qEventTrxID")
                                                      status = ListedIn(grid, "Status")
                                                      ' Answers are queued ahead of each press so the
                                                      ' dialogs the save raises are answered OK without
                                                      ' waiting for input.
                                                      Answers.Enqueue(DialogResult.OK)
                                                      Answers.Enqueue(DialogResult.OK)
                                                      Press(_uc, "btnSave")
                                                      ' The agency is set again and Search is pressed
                                                      ' again so the grid is reloaded after the first save
                                                      ' before T2 is ticked.
                                                      Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "cmbAgency").EditValue = agent
                                                      Press(_uc, "BtnSearch")
                                                      Dim dt As DataTable = CType(grid.DataSource, DataTable)
                                                      ' T2 is ticked through its Select column in the
                                                      ' bound table itself, found by a DataTable filter on
                                                      ' its event ID.
                                                      dt.Select("qEventTrxID = '" & agent & "T2'")(0)("Select") = True
                                                      Answers.Enqueue(DialogResult.OK)
                                                      Answers.Enqueue(DialogResult.OK)
                                                      Press(_uc, "btnSave")
                                                  End Sub)
        ' The IDs are sorted before comparing because the grid's row order is not part of the
        ' check.
        Assert.Equal({agent & "T1", agent & "T2"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal({"Billed", "Billed"}, status.ToArray())
        ' "Done" must appear among the messages shown during the whole sequence.
        Assert.Contains("Done", Messages)
        ' Convert.ToString turns a DBNull ReversalFlag into "", so an event the reversal never
        ' touched reads as "".
        Dim events = AppServer.Store.Table("BoAAAPositionTrn").Select("qCPCode = '" & agent & "'").ToDictionary(Function(r) CStr(r("qEventTrxID")), Function(r) Convert.ToString(r("ReversalFlag")))
        Assert.Equal("", events(agent & "T1"))
        Assert.Equal("1", events(agent & "T2"))
        ' T2's billing flag goes from 2 back to 0, while T1 keeps 2 because it was never ticked.
        Dim billings = AppServer.Store.Table("v_BoAAAPositionTrnXtra").Select("qCPCode = '" & agent & "'").ToDictionary(Function(r) CStr(r("qEventTrxID")), Function(r) CInt(r("CshRollOverFlag")))
        Assert.Equal(2, billings(agent & "T1"))
        Assert.Equal(0, billings(agent & "T2"))
    End Sub

    ' SBL > Billing Transaction, New: a billing saved without the position it bills is not recorded;
    ' with it, it is listed for the agent.
    <Fact>
    Public Sub SblBillingEnteredByHandIsListedForTheAgent()
        SignIn()
        Dim _uc As New ObreRo.UcRSBLBillingEvents
        ' The starting value of -1 means the later check for 0 proves the count was really taken
        ' after the first save.
        Dim storedWithoutMaster As Integer = -1, listed As List(Of String) = Nothing
        OpenTab(_uc, "Billing Transaction Event", Sub()
                                                      ' The handler for the entry form is registered
                                                      ' before btnNew is pressed (further down), because
                                                      ' that press is what shows the form.
                                                      WhenShown(Of ObreRo.FormSBLBillingTrans)(Sub(f)
                                                                                                   Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtTradeDate").DateTime = New Date(2026, 10, 30)
                                                                                                   PickFromList(f, "cmbFundCode", "FUND04", DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)
                                                                                                   PickFromList(f, "cmbStockCode", "4707", DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)
                                                                                                   PickFromList(f, "cmbCP", "CLA02", DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)
                                                                                                   Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtBillingAmount").Text = "37.50"
                                                                                                   Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRemarks").Text = "October lending fee"
                                                                                                   ' The first save has no master ID picked.
                                                                                                   Press(f, "btnSave")
                                                                                                   ' The billing view is counted for agent CLA02 right
                                                                                                   ' after the save without a master, to show that
                                                                                                   ' nothing was stored.
                                                                                                   storedWithoutMaster = AppServer.Store.Table("v_BoAAAPositionTrnXtra").Select("qCPCode = 'CLA02'").Length
                                                                                                   ' With the master ID picked, the same form is saved
                                                                                                   ' again. Yes and then OK are queued for the dialogs
                                                                                                   ' this second save raises, in that order.
                                                                                                   PickFromList(f, "cmbMasterID", "SBLM10-01", DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)
                                                                                                   Answers.Enqueue(DialogResult.Yes)
                                                                                                   Answers.Enqueue(DialogResult.OK)
                                                                                                   Press(f, "btnSave")
                                                                                               End Sub)
                                                      ' Pressing New opens the entry form, and the handler
                                                      ' registered above runs on it.
                                                      Press(_uc, "btnNew")
                                                      Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "cmbAgency").EditValue = "CLA02"
                                                      Press(_uc, "BtnSearch")
                                                      Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcBillingTran")
                                                      ' Each listed row is flattened to
                                                      ' master|fund|amount|month end. The trade date of 30
                                                      ' Oct is expected to come back with a month end of
                                                      ' 2026-10-31.
                                                      listed = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qMasterID")) & "|" & CStr(r("qFundCode")) & "|" & CDec(r("SCNetProceed")).ToString("0.00") & "|" & CDate(r("MonthEndDate")).ToString("yyyy-MM-dd")).ToList()
                                                  End Sub)
        Assert.Equal(0, storedWithoutMaster)
        Assert.Equal({"SBLM10-01|FUND04|37.50|2026-10-31"}, listed.ToArray())
        ' Rows of this master coded ZO are left out (a missing code counts as not ZO), and Single
        ' then requires exactly one remaining event, the one carrying the typed remarks.
        Assert.Equal("October lending fee", CStr(AppServer.Store.Table("BoAAAPositionTrn").Select("qMasterID = 'SBLM10-01' AND ISNULL(qTrnCode, '') <> 'ZO'").Single()("Remarks")))
    End Sub

    ' SBL > Billing Settlement: lists the unsettled SBL billings due by the settlement date (not one
    ' payable after it); an adjustment
    ' beyond the company's tolerance is refused and set back; Save with nothing ticked settles
    ' nothing; the ticked billing is settled and leaves the list.
    <Fact>
    Public Sub SblSettlementSettlesTheTickedBillingOnly()
        SignIn()
        ' The agent code is made unique so that the check of the store at the end sees only this
        ' test's three billings.
        Dim agent As String = "AG" & Guid.NewGuid().ToString("N").Substring(0, 6)
        For Each i As Integer In {1, 2, 3}
            ' U1 to U3 carry 100, 200 and 300. U1 and U2 pay on 3 Nov. U3 pays on the date
            ' returned by the utility service's business-date call, which must fall after the
            ' screen's settlement date for U3 to stay off the list.
            AppServer.Store.Insert("pv_BoAAAPositionTrnSelectUnSettleTrn", "qEventTrxID", agent & "U" & i, "qMasterID", agent & "M" & i, "qFundCode", "FUND01", "qStockCode", {"1155", "5347", "4707"}(i - 1), "qProductType", "SBL", "qCPCode", agent, "AccDate", New Date(2026, 10, 31),
                                   "PayDate", If(i = 3, FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 1), New Date(2026, 11, 3)), "SCNetProceed", 100D * i, "qBankAccNo", "BANKAC01")
        Next
        Dim _uc As New ObreRo.UcRSBLSettlement
        Dim listed As List(Of String) = Nothing, adjusted As Object = Nothing, after As List(Of String) = Nothing, noTick As String() = Nothing
        OpenTab(_uc, "Billing Settlement", Sub()
                                               Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcUnsettleTran")
                                               Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                               ' The list is loaded with the screen's default
                                               ' settlement date.
                                               Press(_uc, "btnListTran")
                                               ' Row handles 0 to RowCount - 1 walk the rows in the
                                               ' order the view shows them, so the index found
                                               ' below is a valid row handle.
                                               listed = Enumerable.Range(0, gv.RowCount).Select(Function(h) CStr(gv.GetRowCellValue(h, "qEventTrxID"))).ToList()
                                               ' Save with nothing ticked must raise exactly one
                                               ' message, which noTick captures.
                                               Press(_uc, "btnSaveSett")
                                               noTick = Messages.ToArray()
                                               Dim second As Integer = listed.IndexOf(agent & "U2")
                                               ' The row is focused before its cell is set, so the
                                               ' edit goes through the focused row as it would for
                                               ' a user.
                                               gv.FocusedRowHandle = second
                                               ' An adjustment of 7 is beyond the tolerance.
                                               ' Because it is refused and set back, SCNetProceed2
                                               ' stays at U2's 200.
                                               gv.SetRowCellValue(second, "Adjustment", 7)
                                               adjusted = gv.GetRowCellValue(second, "SCNetProceed2")
                                               gv.SetRowCellValue(second, "Selection", True)
                                               ' DoEvents lets the grid's pending edit and change
                                               ' events run before the save reads the ticks.
                                               Application.DoEvents()
                                               Press(_uc, "btnSaveSett")
                                               ' The list is read again after the save. U2 must
                                               ' have left it while U1 stays.
                                               after = Enumerable.Range(0, gv.RowCount).Select(Function(h) CStr(gv.GetRowCellValue(h, "qEventTrxID"))).ToList()
                                           End Sub)
        Assert.Contains(agent & "U1", listed)
        Assert.Contains(agent & "U2", listed)
        Assert.DoesNotContain(agent & "U3", listed)
        ' This event ID must not be listed on this settlement date.
        Assert.DoesNotContain("STLH19C01", listed)
        Assert.Single(noTick)
        Assert.Equal(200D, CDec(adjusted))
        Assert.Contains(agent & "U1", after)
        Assert.DoesNotContain(agent & "U2", after)
        ' A missing SettFlag counts as unsettled. Sorted by ID, the agent's unsettled rows must be
        ' exactly U1 and U3, so only U2 was settled.
        Assert.Equal({agent & "U1", agent & "U3"}, AppServer.Store.Table("pv_BoAAAPositionTrnSelectUnSettleTrn").Select("qCPCode = '" & agent & "' AND ISNULL(SettFlag, '0') <> '1'", "qEventTrxID").Select(Function(r) CStr(r("qEventTrxID"))).ToArray())
    End Sub

    ' DERIVATIVE > Currency Forward Rollover: Download without a fund lists nothing; with the cycle
    ' and fund it lists the fund's maturing forwards; a settlement price typed computes the
    ' settlement amount; a settled forward ticked stops the update; the open one ticked is updated.
    <Fact>
    Public Sub FwdRolloverComputesAndUpdatesTheSettlementAmount()
        SignIn()
        ' The forward ID is unique, so the dictionary built at the end holds these two keys
        ' alongside any other FUND04 rows.
        Dim id As String = "FW" & Guid.NewGuid().ToString("N").Substring(0, 6)
        For Each i As Integer In {1, 2}
            ' Both forwards have a face value of 1,000,000 and a reference price of 1.2. The first
            ' is already settled (SettFlag "1") and the second is open.
            AppServer.Store.Insert("pGetCurFWDMaturityList", "qCurTrnID", id & i, "qCycle", "0", "qFundCode", "FUND04", "qStockCode", "USDMYR7", "qMasterID", id & "M" & i, "ExMaturityDate", New Date(2027, 1, 15), "MaturityDate", New Date(2027, 1, 15), "UnitFaceValue", 1000000D, "OrderAmt", 1000000D, "fTranRefPrice", 1.2D, "TranPrice", 0D, "SCNetProceed", 0D, "iCalcMethod", "1", "SettFlag", If(i = 1, "1", "0"), "Uploaded", "F")
        Next
        Dim _uc As New ObreRo.UcRDFWDRollover
        Dim blank As Object = Nothing, listed As List(Of String) = Nothing, amount As Object = Nothing, failed As String() = Nothing
        OpenTab(_uc, "Currency Forward Rollover", Sub()
                                                      Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcFWDRoll")
                                                      Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                      ' Only the cycle is set here. With no fund, Download
                                                      ' must leave the grid without a data source.
                                                      Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCycle").SetMyValue("0")
                                                      Press(_uc, "btnDLMaturity")
                                                      blank = grid.DataSource
                                                      Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND04")
                                                      Press(_uc, "btnDLMaturity")
                                                      listed = ListedIn(grid, "qCurTrnID")
                                                      ' Both forwards are located by ID, because other
                                                      ' FUND04 rows may also be listed and shift their
                                                      ' positions.
                                                      Dim settled As Integer = listed.IndexOf(id & "1"), open As Integer = listed.IndexOf(id & "2")
                                                      ' Typing a price of 1.25 against the reference of
                                                      ' 1.20 must give 1,000,000 × 0.05 = 50,000 in
                                                      ' SCNetProceed.
                                                      gv.SetRowCellValue(open, "TranPrice", 1.25D)
                                                      amount = gv.GetRowCellValue(open, "SCNetProceed")
                                                      ' With only the settled forward ticked, the update
                                                      ' must stop with one message naming it as settled.
                                                      gv.SetRowCellValue(settled, "Select", True)
                                                      Press(_uc, "btnUpdSettleAmt")
                                                      failed = Messages.ToArray()
                                                      ' The settled one is unticked before the open one is
                                                      ' ticked, so the second update covers only the open
                                                      ' forward.
                                                      gv.SetRowCellValue(settled, "Select", False)
                                                      gv.SetRowCellValue(open, "Select", True)
                                                      Press(_uc, "btnUpdSettleAmt")
                                                  End Sub)
        Assert.Null(blank)
        Assert.Equal({id & "1", id & "2"}, listed.OrderBy(Function(x) x).ToArray())
        ' The amount is rounded to 2 places so the decimal arithmetic of the price difference does
        ' not affect the comparison.
        Assert.Equal(50000D, Math.Round(CDec(amount), 2))
        Assert.Single(failed)
        Assert.Contains("Settled", failed(0))
        Assert.Contains("updated", Messages.Last())
        ' The store is read back by ID. The open forward holds 50,000, and the settled one keeps
        ' its inserted 0, showing the refused update wrote nothing.
        Dim stored = AppServer.Store.Table("pGetCurFWDMaturityList").Select("qFundCode = 'FUND04'").ToDictionary(Function(r) CStr(r("qCurTrnID")), Function(r) Convert.ToDecimal(r("SCNetProceed")))
        Assert.Equal(50000D, Math.Round(stored(id & "2"), 2))
        Assert.Equal(0D, stored(id & "1"))
    End Sub

    ' DERIVATIVE > Currency Forward Rollover: Save Order and Update Settlement pressed with no forward
    ' ticked send nothing, and the grid still lists every forward of the fund.
    <Fact>
    Public Sub FwdRolloverKeepsEveryForwardListedWhenNothingIsTicked()
        SignIn()
        Dim id As String = "FW" & Guid.NewGuid().ToString("N").Substring(0, 6)
        For Each i As Integer In {1, 2}
            AppServer.Store.Insert("pGetCurFWDMaturityList", "qCurTrnID", id & i, "qCycle", "0", "qFundCode", "FUND04", "qStockCode", "USDMYR7", "qMasterID", id & "M" & i, "ExMaturityDate", New Date(2027, 1, 15), "MaturityDate", New Date(2027, 1, 15), "UnitFaceValue", 1000000D, "OrderAmt", 1000000D, "fTranRefPrice", 1.2D, "TranPrice", 0D, "SCNetProceed", 0D, "iCalcMethod", "1", "SettFlag", "0", "Uploaded", "F")
        Next
        ' The counts are declared outside the Try so they survive the cleanup in Finally for the
        ' assertions.
        Dim listed As Integer, afterSave As Integer, afterUpdate As Integer
        ' The inserted forwards are deleted in Finally even when a UI step throws, so other tests
        ' reading FUND04's maturity list do not find them.
        Try
            Dim _uc As New ObreRo.UcRDFWDRollover
            OpenTab(_uc, "Currency Forward Rollover", Sub()
                                                          Dim gv = CType(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcFWDRoll").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                          Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCycle").SetMyValue("0")
                                                          Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND04")
                                                          Press(_uc, "btnDLMaturity")
                                                          ' The count covers every FUND04 forward in the
                                                          ' store, not only this test's two, which is why it
                                                          ' is checked as at least 2.
                                                          listed = gv.RowCount
                                                          Press(_uc, "btnSaveOrder")
                                                          afterSave = gv.RowCount
                                                          Press(_uc, "btnUpdSettleAmt")
                                                          afterUpdate = gv.RowCount
                                                      End Sub)
        Finally
            For Each i As Integer In {1, 2}
                AppServer.Store.Delete("pGetCurFWDMaturityList", "qCurTrnID", id & i)
            Next
        End Try
        Assert.Empty(Messages)
        Assert.True(listed >= 2)
        ' Both later counts are compared in one assertion against the count taken just after the
        ' download.
        Assert.Equal({listed, listed}, {afterSave, afterUpdate})
    End Sub

    ' DERIVATIVE > Currency Forward Rollover: with the grid filtered to one forward, its FV
    ' adjustment edited sets that forward's order amount (face value plus the adjustment).
    <Fact>
    Public Sub FwdRolloverEditInAFilteredGridSetsTheEditedForwardsOrderAmount()
        SignIn()
        Dim id As String = "FW" & Guid.NewGuid().ToString("N").Substring(0, 6)
        For Each i As Integer In {1, 2}
            AppServer.Store.Insert("pGetCurFWDMaturityList", "qCurTrnID", id & i, "qCycle", "0", "qFundCode", "FUND04", "qStockCode", "USDMYR7", "qMasterID", id & "M" & i, "ExMaturityDate", New Date(2027, 1, 15), "MaturityDate", New Date(2027, 1, 15), "UnitFaceValue", 1000000D, "OrderAmt", 1000000D, "fTranRefPrice", 1.2D, "TranPrice", 0D, "SCNetProceed", 0D, "iCalcMethod", "1", "SettFlag", "0", "Uploaded", "F")
        Next
        Dim amount As Object = Nothing
        Try
            Dim _uc As New ObreRo.UcRDFWDRollover
            OpenTab(_uc, "Currency Forward Rollover", Sub()
                                                          Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcFWDRoll")
                                                          Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                          Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCycle").SetMyValue("0")
                                                          Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND04")
                                                          Press(_uc, "btnDLMaturity")
                                                          ' The filter leaves only the second forward visible,
                                                          ' so row handle 0 refers to it and not to the
                                                          ' table's first row.
                                                          gv.ActiveFilterString = "[qCurTrnID] = '" & id & "2'"
                                                          gv.SetRowCellValue(0, "FVAdj", 50000D)
                                                          ' The order amount is read from the bound table by
                                                          ' ID rather than through the view, proving the edit
                                                          ' reached the filtered forward's own row.
                                                          amount = CType(grid.DataSource, DataTable).Select("qCurTrnID = '" & id & "2'").Single()("OrderAmt")
                                                      End Sub)
        Finally
            For Each i As Integer In {1, 2}
                AppServer.Store.Delete("pGetCurFWDMaturityList", "qCurTrnID", id & i)
            Next
        End Try
        ' The face value of 1,000,000 plus the adjustment of 50,000 gives 1,050,000.
        Assert.Equal(1050000D, Convert.ToDecimal(amount))
    End Sub

    ' DERIVATIVE > Currency Forward Rollover: Save Order and Update Settlement pressed before any
    ' download send nothing and show no error, and the val-code box still works after them.
    <Fact>
    Public Sub FwdRolloverButtonsPressedBeforeADownloadLeaveTheValCodeBoxWorking()
        SignIn()
        Dim _uc As New ObreRo.UcRDFWDRollover
        OpenTab(_uc, "Currency Forward Rollover", Sub()
                                                      ' Both buttons are pressed before any download,
                                                      ' while the grid has nothing loaded.
                                                      Press(_uc, "btnSaveOrder")
                                                      Press(_uc, "btnUpdSettleAmt")
                                                      ' Ticking the val-code box afterwards must raise no
                                                      ' message, which the assertion on Messages checks.
                                                      Find(Of DevExpress.XtraEditors.CheckEdit)(_uc, "chkValCode").Checked = True
                                                  End Sub)
        Assert.Empty(Messages)
    End Sub

    ' PORTFOLIO > Bond Coupon Capitalization: Load lists the bond's coupon income events; a picked
    ' event saved with no units is refused and stays picked; with units and price it is capitalised
    ' (a transaction of its amount joins the holding and the event shows capitalised); picked again
    ' it is reversed.
    <Fact>
    Public Sub CouponCapitalizationCapitalisesAnIncomeEventAndReversesIt()
        SignIn()
        ' The bond code is unique, so the CAP lookup below finds only this bond's capitalisation.
        Dim bond As String = "CB" & Guid.NewGuid().ToString("N").Substring(0, 6)
        For Each i As Integer In {1, 2}
            ' i = 1 gives BI1 on 29 Jun for 2,500, and i = 2 gives BI2 on 28 Jun for 5,000. An
            ' empty voucher ID marks an event as not yet capitalised.
            AppServer.Store.Insert("BoAAAPositionTrn", "qEventTrxID", bond & "BI" & i, "MasterBuyID", bond & "M", "qMasterID", bond & "M", "qFundCode", "FUND01", "qStockCode", bond, "qProductType", "BND", "qTrnCode", "BI", "AccDate", New Date(2026, 6, 30 - i), "SCNetProceed", 2500D * i, "SettFlag", "0", "qVoucherID", "")
        Next
        Dim _uc As New ObreRo.UCRPCouponCapitalization
        Dim listed As List(Of String) = Nothing, refused As Boolean, keptEvent As String = Nothing, capitalised As String = Nothing, reverseText As String = Nothing
        OpenTab(_uc, "Bond Coupon Capitalization", Sub()
                                                       Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridControl1")
                                                       Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                       Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "cmbStockCode").EditValue = bond
                                                       Press(_uc, "btnLoad")
                                                       listed = ListedIn(grid, "qEventTrxID")
                                                       ' Double-clicking the focused row loads BI2 into the
                                                       ' editing fields.
                                                       gv.FocusedRowHandle = listed.IndexOf(bond & "BI2")
                                                       DoubleClickGrid(grid)
                                                       ' The first save has no units typed.
                                                       Press(_uc, "BtnSave")
                                                       ' refused is true when no CAP transaction exists for
                                                       ' the bond after the save.
                                                       refused = Not AppServer.Store.Table("BoAAAPositionTrn").Select("qStockCode = '" & bond & "' AND qTrnCode = 'CAP'").Any()
                                                       keptEvent = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtEventID").Text
                                                       ' The row handle is looked up again because the list
                                                       ' may have been reloaded, and BI2's position may
                                                       ' have changed.
                                                       gv.FocusedRowHandle = ListedIn(grid, "qEventTrxID").IndexOf(bond & "BI2")
                                                       DoubleClickGrid(grid)
                                                       Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtUnit").EditValue = "5000"
                                                       Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtPrice").EditValue = "100"
                                                       Press(_uc, "BtnSave")
                                                       ' After capitalising, BI2's voucher ID in the grid
                                                       ' holds the ID of the new transaction, which is used
                                                       ' to find it in the store below.
                                                       capitalised = CStr(CType(grid.DataSource, DataTable).Select("qEventTrxID = '" & bond & "BI2'")(0)("qVoucherID"))
                                                       gv.FocusedRowHandle = ListedIn(grid, "qEventTrxID").IndexOf(bond & "BI2")
                                                       DoubleClickGrid(grid)
                                                       ' The button's caption is read before the press, to
                                                       ' check that a capitalised event offers Reverse.
                                                       reverseText = Find(Of Button)(_uc, "BtnSave").Text
                                                       Press(_uc, "BtnSave")
                                                   End Sub)
        Assert.Equal({bond & "BI1", bond & "BI2"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.True(refused)
        Assert.Equal(bond & "BI2", keptEvent)
        Assert.Equal("Reverse", reverseText)
        Dim cap As DataRow = AppServer.Store.Table("BoAAAPositionTrn").Select("qEventTrxID = '" & capitalised & "'").Single()
        ' TranBuyCapital equals BI2's 5,000 (2,500 × 2), and the face value matches the 5,000
        ' units typed.
        Assert.Equal(5000D, CDec(cap("TranBuyCapital")))
        Assert.Equal(5000D, CDec(cap("UnitFaceValue")))
        Assert.Equal(bond & "M", CStr(cap("MasterBuyID")))
        ' ReversalFlag "1" shows that the final press reversed the capitalisation transaction.
        Assert.Equal("1", Convert.ToString(cap("ReversalFlag")))
        Dim income As DataRow = AppServer.Store.Table("BoAAAPositionTrn").Select("qEventTrxID = '" & bond & "BI2'").Single()
        ' The income event itself stays unsettled through both the capitalisation and its
        ' reversal.
        Assert.Equal(0, CInt(income("SettFlag")))
    End Sub

End Class
