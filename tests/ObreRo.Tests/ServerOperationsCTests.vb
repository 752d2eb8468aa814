' Drives lodgement, announcement, unit trust, pool order, capital and covenant screens through
' OpenTab or OpenDialog, seeds AppServer.Store with rows keyed by Unique, and asserts on what the
' grids list and on the rows left in the store. Dialogs opened by a screen are driven by handlers
' given to WhenShown before the press that opens them, and answers are queued in Answers before
' the press that asks. Click raises a hidden button's Click and SelectRows selects grid rows by
' value; the UTF test raises an in-cell button's click through reflection too. The withdrawal
' tests remove the orders and summary lines they made before asserting.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' Jobs that end in application server operations which change the store (lodgement, unit trust,
' transaction, fee, agent and batch upload operations), driven through the screens that call them.
Public Class ServerOperationsCTests

    ''' <summary>A key of its own per run.</summary>
    Private Shared Function Unique(ByVal prefix As String) As String
        ' Eight upper-cased hex digits of a new GUID follow the prefix, so Unique("AG") gives AG
        ' plus eight characters.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>Clicks a button the way its Click handler is reached (the window may keep it hidden).</summary>
    Private Shared Sub Click(ByVal root As Control, ByVal name As String)
        ' Button.PerformClick raises Click only when the button can be selected, which a hidden
        ' one cannot; invoking the protected OnClick through reflection runs the handler whatever
        ' the button's visibility.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Button)(root, name), {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The selection is cleared first, so only matching rows end up selected; a row is selected
    ''' when its column matches any of the values, and values that are not listed are ignored.
    ''' </summary>
    Private Shared Sub SelectRows(ByVal grid As GridControl, ByVal column As String, ByVal ParamArray values() As String)
        Dim view As GridView = CType(grid.MainView, GridView)
        view.ClearSelection()
        For i As Integer = 0 To view.RowCount - 1
            If values.Contains(Convert.ToString(view.GetRowCellValue(i, column))) Then view.SelectRow(i)
        Next
    End Sub

    ' AGENCY > Lodgement > agent lodgements: Delete removes the selected lodgements that are pending
    ' or submitted, and the list read again no longer has them; a matched one stays.
    ' (The window hides its Delete button when it opens and nothing shows it: the click is made directly.)
    <Fact>
    Public Sub AgentLodgementDeletedIsGoneFromTheList()
        SignIn()
        ' pending (status P) may be deleted and matched (status M) must remain; both share the
        ' agent, product and client.
        Dim agent As String = Unique("AG"), pending As String = Unique("POLP"), matched As String = Unique("POLM")
        For Each entry In {({pending, "P"}), ({matched, "M"})}
            AppServer.Store.Insert("Lod_Main", "AgentCode", agent, "AccPolicyNo", entry(0), "ProductCode", "UTF001", "ClientCode", "P0901", "CovenantCode", "COV01",
                                   "qFundCode", "P0901WO", "Status", entry(1), "KeyInBy", "admin", "KeyInDate", Date.Today, "EffectiveDate", Date.Today)
        Next
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing, searched As List(Of String) = Nothing
        Dim uc As New ObreRo.UcRAGLodgement
        OpenTab(uc, "Lodgement", Sub()
                                     ' The agent lodgement window is opened by btnListAgentLodge
                                     ' below, so its handler is registered first.
                                     WhenShown(Of ObreRo.FormRAGLodgement_AgentLodge)(
                                         Sub(window)
                                             Dim grid = Find(Of GridControl)(window, "GridControl1")
                                             ' The search is of the policy number typed.
                                             Find(Of TextEdit)(window, "txtAccPolicyNo").Text = matched
                                             Press(window, "BtnSearch")
                                             searched = ListedIn(grid, "AccPolicyNo")
                                             ' Clearing the policy number and searching again
                                             ' lists the agent's lodgements, both seeded ones
                                             ' included.
                                             Find(Of TextEdit)(window, "txtAccPolicyNo").Text = ""
                                             Press(window, "BtnSearch")
                                             before = ListedIn(grid, "AccPolicyNo")
                                             ' Both rows are selected, so a message reporting one
                                             ' deleted record shows the delete passed over the
                                             ' matched lodgement.
                                             SelectRows(grid, "AccPolicyNo", pending, matched)
                                             Answers.Enqueue(DialogResult.Yes)
                                             Click(window, "BtnDelete")
                                             after = ListedIn(grid, "AccPolicyNo")
                                         End Sub)
                                     Press(uc, "btnListAgentLodge")
                                 End Sub)
        Assert.Equal({matched}, searched.ToArray())
        Assert.Contains(pending, before)
        Assert.Contains(Messages, Function(m) m.Contains("(1 record(s) deleted)"))
        Assert.DoesNotContain(pending, after)
        Assert.Contains(matched, after)
        ' The pending policy is gone from the store as well, so the delete reached the server and
        ' not just the grid.
        Assert.Empty(AppServer.Store.Table("Lod_Main").Select().Where(Function(r) Convert.ToString(r("AccPolicyNo")) = pending))
    End Sub

    ' AGENCY > Lodgement: Perform Matching gives a pending upload the agent, covenant and fund of the
    ' agent lodgement of its policy and product, and lists it as matched; one with no lodgement stays pending.
    <Fact>
    Public Sub LodgementMatchingListsThePendingUploadMatchedToItsPolicysLodgement()
        SignIn()
        ' lonely is the policy with X appended, which has no lodgement, so matching must leave it
        ' pending.
        Dim agent As String = Unique("AG"), policy As String = Unique("OPCPOL"), lonely As String = policy & "X"
        ' The upload IDs lodId and lodId + 1 are drawn from 700000 to 799999, making a clash with
        ' other uploads in the store unlikely.
        Dim lodId As Integer = New Random().Next(700000, 799999)
        AppServer.Store.Insert("Lod_Main", "AgentCode", agent, "AccPolicyNo", policy, "ProductCode", "UTF001", "ClientCode", "P0901", "CovenantCode", "COVM1",
                               "qFundCode", "P0901WO", "Status", "P", "KeyInBy", "admin", "KeyInDate", Date.Today, "EffectiveDate", Date.Today)
        ' Both uploads start pending with empty agent, covenant and fund, so any values found
        ' there afterwards were filled in by matching.
        For Each entry In {({CStr(lodId), policy}), ({CStr(lodId + 1), lonely})}
            AppServer.Store.Insert("pvGetLodTranUploadPaidStatus", "LodID", entry(0), "AccPolicyNo", entry(1), "qStockCode", "UTF001", "CommissionAmount", 10, "ContributionAmount", 100,
                                   "ClientName", "Opc Client", "qAgentCode", "", "CovenantCode", "", "qFundCode", "", "Status", "P", "PaidStatus", "N", "KeyInBy", "admin", "KeyInDate", Date.Today)
        Next
        Dim listed As DataTable = Nothing
        Dim uc As New ObreRo.UcRAGLodgement
        OpenTab(uc, "Lodgement", Sub()
                                     ' Upload dates from yesterday to today cover the uploads
                                     ' keyed in today; the listing then holds both seeded uploads,
                                     ' as the checks read both.
                                     Find(Of DateEdit)(uc, "dtpUploadDateFr").DateTime = Date.Today.AddDays(-1)
                                     Find(Of DateEdit)(uc, "dtpUploadDateTo").DateTime = Date.Today
                                     Find(Of TextEdit)(uc, "txtAccPolicyNo").Text = policy
                                     Press(uc, "BtnPerformMatch")
                                     ' The grid's DataTable is kept so status and codes can be
                                     ' checked after OpenTab returns.
                                     listed = CType(Find(Of GridControl)(uc, "gridControl1").DataSource, DataTable)
                                 End Sub)
        Dim matchedRow As DataRow = listed.Select("AccPolicyNo = '" & policy & "'").Single()
        ' M marks the upload as matched, with the agent and the covenant COVM1 taken from the
        ' lodgement.
        Assert.Equal("M", CStr(matchedRow("Status")))
        Assert.Equal(agent, CStr(matchedRow("qAgentCode")))
        Assert.Equal("COVM1", CStr(matchedRow("CovenantCode")))
        Assert.Equal("P", CStr(listed.Select("AccPolicyNo = '" & lonely & "'").Single()("Status")))
    End Sub

    ' AGENCY > Lodgement > Upload Commission, CADI batch: a line's commission (column L) and
    ' contribution (column O) are saved as the upload's commission and contribution amounts.
    <Fact>
    Public Sub CadiBatchUploadSavesTheCommissionAndContributionOfTheLine()
        SignIn()
        Dim policy As String = Unique("CADIPOL")
        ' A workbook built with ClosedXML, with one header row and one line, saved under a unique
        ' temp name.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Unique("cadi-") & ".xlsx")
        Using book As New ClosedXML.Excel.XLWorkbook()
            Dim sheet = book.Worksheets.Add("Sheet1")
            sheet.Cell(1, 1).Value = "Product"
            sheet.Cell(1, 6).Value = "Policy"
            ' Columns 12 and 15 are L and O, the commission and contribution the upload reads; the
            ' line also fills columns A, B, E, F and H.
            sheet.Cell(1, 12).Value = "Commission"
            sheet.Cell(1, 15).Value = "Contribution"
            sheet.Cell(2, 1).Value = "AAM"
            sheet.Cell(2, 2).Value = "NB"
            sheet.Cell(2, 5).Value = "2026-01-15"
            sheet.Cell(2, 6).Value = policy
            sheet.Cell(2, 8).Value = "Cadi Client"
            sheet.Cell(2, 12).Value = 12.5
            sheet.Cell(2, 15).Value = 1000
            book.SaveAs(file)
        End Using
        Dim uc As New ObreRo.UcRAGLodgement
        OpenTab(uc, "Lodgement", Sub()
                                     WhenShown(Of ObreRo.FormRAGLodgement_Upload)(
                                         Sub(window)
                                             ' Queued before btnBatchUploadCADI, so its file
                                             ' dialog returns the workbook.
                                             ChooseFile(file)
                                             Press(window, "btnBatchUploadCADI")
                                             ' Yes answers the confirmation raised by btnSave.
                                             Answers.Enqueue(DialogResult.Yes)
                                             Press(window, "btnSave")
                                         End Sub)
                                     Press(uc, "btnUploadCommision")
                                 End Sub)
        ' Single requires exactly one upload row for the policy, so saving the line twice would
        ' fail too.
        Dim saved As DataRow = AppServer.Store.Table("Lod_TranUpload").Select().Single(Function(r) Convert.ToString(r("AccPolicyNo")) = policy)
        Assert.Equal(12.5D, CDec(saved("CommissionAmount")))
        Assert.Equal(1000D, CDec(saved("ContributionAmount")))
    End Sub

    ' EQUITY > Corporate Event Declaration > announcements: the ones ticked are deleted and the list
    ' read again no longer has them.
    <Fact>
    Public Sub UndeclaredAnnouncementTickedIsDeletedFromTheList()
        SignIn()
        ' Two announcements of the same stock and dates, so only the tick in Delete tells them
        ' apart.
        Dim ticked As String = Unique("ANN"), kept As String = Unique("ANN")
        For Each id As String In {ticked, kept}
            AppServer.Store.Insert("BoEqtEvtDecTmp", "qEvtID", id, "qStockCode", "1155", "ExDate", Date.Today, "DeclareDate", Date.Today, "PayDate", Date.Today, "Description", "Interim dividend")
        Next
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        Dim uc As New ObreRo.UcRPCorpEvtDeclaration
        OpenTab(uc, "Corporate Event Declaration Screen", Sub()
                                                              WhenShown(Of ObreRo.FormUnDeclareCorpEvt)(
                                                                  Sub(window)
                                                                      Dim grid = Find(Of GridControl)(window, "GridUnDecCorpEvt")
                                                                      before = ListedIn(grid, "qEvtID")
                                                                      ' the user's tick in the Delete column
                                                                      CType(grid.DataSource, DataTable).Select("qEvtID = '" & ticked & "'").Single()("Delete") = True
                                                                      Answers.Enqueue(DialogResult.OK)
                                                                      Press(window, "BtnCorpDelete")
                                                                      after = ListedIn(grid, "qEvtID")
                                                                  End Sub)
                                                              Press(uc, "BtnAnn")
                                                          End Sub)
        Assert.Contains(ticked, before)
        Assert.DoesNotContain(ticked, after)
        Assert.Contains(kept, after)
    End Sub

    ' UTF > UTF Entry: a pending order cancelled from the order list is stored as cancelled.
    <Fact>
    Public Sub UtfEntryPendingOrderCancelledIsStoredCancelled()
        SignIn()
        Dim id As String = Unique("UTFC")
        ' Uploaded N with no units is the pending state, and the check below expects it to turn to
        ' C.
        AppServer.Store.Insert("FoUTFPositionTrn", "qUTFTrnID", id, "qFundCode", "FUND01", "qStockCode", "UTF5MMF", "qTrnCode", "UP", "TradeDate", Date.Today, "ValueDate", Date.Today,
                               "GrossProceed", 100, "TranUnit", 0, "Uploaded", "N")
        Dim uc As New ObreRo.UcUTFEntry()
        OpenTab(uc, "UTF Entry", Sub()
                                     Dim grid = Find(Of GridControl)(uc, "gcOrderList")
                                     ' The Cancel button's click is raised for the focused row, so
                                     ' the seeded order's row is focused first.
                                     CType(grid.MainView, GridView).FocusedRowHandle = ListedIn(grid, "qUTFTrnID").IndexOf(id)
                                     ' Yes answers the cancel confirmation; the in-cell button has
                                     ' no control to press, so its click is raised by invoking
                                     ' RepositoryItem's non-public RaiseClick on RPBtnDelete.
                                     Answers.Enqueue(DialogResult.Yes)
                                     ' the Cancel button of the focused row, as the grid raises its click
                                     GetType(DevExpress.XtraEditors.Repository.RepositoryItem).GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.RPBtnDelete, {uc.RPBtnDelete, EventArgs.Empty})
                                 End Sub)
        ' The message is the order ID followed by " Cancelled.", and the stored row's Uploaded
        ' changes from N to C.
        Assert.Contains(id & " Cancelled.", Messages)
        Assert.Equal("C", CStr(AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFTrnID = '" & id & "'").Single()("Uploaded")))
    End Sub

    ' EQUITY > Order (multi fund) > Pool Order > Withdrawal: a full withdrawal of a fund sells what it
    ' holds (its position on the latest date held, 1,500), at the stock's last price (2.50), and the
    ' pool's order summary lists the sells; withdrawn again, the fund's orders are replaced once the
    ' overwrite is confirmed, not doubled. The sample fund FUND01 sells its 6888 and 3182 at their last
    ' prices (4.10, 2.20).
    <Fact>
    Public Sub FullWithdrawalOfAFundListsItsHoldingsSoldInThePoolOrders()
        SignIn()
        ' sampleOrders picks FUND01's withdrawal orders, checking first that the table has a
        ' Withdrawal column, and reads the store anew at each call.
        Dim sampleOrders = Function() AppServer.Store.Table("RTCOrderList").Select().Where(Function(r) r.Table.Columns.Contains("Withdrawal") AndAlso Convert.ToString(r("qFundCode")) = "FUND01" AndAlso Convert.ToBoolean(r("Withdrawal"))).ToArray()
        Dim fund As String = Unique("WF"), stock As String = Unique("WS")
        ' Two days of holdings, 1,000 units on 1 December and 1,500 on 8 December; the withdrawal
        ' takes the latest, 1,500.
        For Each held In {New With {.Day = New Date(2026, 12, 1), .Units = 1000}, New With {.Day = New Date(2026, 12, 8), .Units = 1500}}
            AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", "M" & fund, "qFundCode", fund, "qStockCode", stock, "qProductType", "EQT", "HistoryDate", held.Day, "UnitFaceValue", held.Units, "CostSC", held.Units * 2)
        Next
        ' Prices of 2.40 and then 2.50; the last one values the sell, so 1,500 x 2.50 = 3,750
        ' gross proceeds.
        AppServer.Store.Insert("aaAAAPriceSdf", "PriceDate", New Date(2026, 12, 1), "qStockCode", stock, "Price", 2.4)
        AppServer.Store.Insert("aaAAAPriceSdf", "PriceDate", New Date(2026, 12, 8), "qStockCode", stock, "Price", 2.5)
        Dim summary As DataTable = Nothing
        Dim uc As New ObreRo.UcRSOrderMultiFund
        OpenTab(uc, "Order", Sub()
                                 WhenShown(Of ObreRo.FormRSPoolOrder)(
                                     Sub(pool)
                                         WhenShown(Of ObreRo.FormRSFundWithdrawal)(
                                             Sub(withdrawal)
                                                 Find(Of FendarenControls.FendarenLookUpEdit)(withdrawal, "CmbFundCode").SetMyValue(fund)
                                                 ' The first withdrawal generates the fund's orders
                                                 ' without a question; the Yes queued after it
                                                 ' answers the overwrite question of the second
                                                 ' withdrawal of the same fund.
                                                 Press(withdrawal, "BtnWithdraw")
                                                 Answers.Enqueue(DialogResult.Yes)
                                                 Press(withdrawal, "BtnWithdraw")
                                                 ' FUND01 is withdrawn with no answer queued, and the
                                                 ' messages checked below hold no overwrite question
                                                 ' for it.
                                                 Find(Of FendarenControls.FendarenLookUpEdit)(withdrawal, "CmbFundCode").SetMyValue("FUND01")
                                                 Press(withdrawal, "BtnWithdraw")
                                             End Sub)
                                         Press(pool, "BtnWithdrawal")
                                         ' Copy keeps the summary as it stood after the
                                         ' withdrawals, so it can be checked after the forms are
                                         ' gone.
                                         summary = CType(Find(Of GridControl)(pool, "GridOrderSummary").DataSource, DataTable).Copy()
                                     End Sub)
                                 ' the pool orders are reached in the strategy trading mode
                                 Find(Of ComboBoxEdit)(uc, "CmbTradingMode").SelectedIndex = 2
                                 Press(uc, "BtnStrategy")
                             End Sub)
        ' (the sample holdings; other tests may give FUND01 holdings of their own)
        Dim fund01 As String() = sampleOrders().Where(Function(r) {"1155", "3182", "6888"}.Contains(Convert.ToString(r("qStockCode")))).Select(Function(r) Convert.ToString(r("qStockCode")) & "/" & CDec(r("OrderQty")) & "/" & CDec(r("OrderMV"))).OrderBy(Function(o) o).ToArray()
        ' the sample fund's orders would be listed by the pool order screens of later tests
        For Each order As DataRow In sampleOrders()
            order.Table.Rows.Remove(order)
        Next
        ' The summary lines of the three sample stocks are removed as well.
        For Each line As DataRow In AppServer.Store.Table("PoolOrderSummary").Select("qStockCode IN ('1155', '6888', '3182')")
            line.Table.Rows.Remove(line)
        Next
        ' Four messages in order: generated, the overwrite question for the repeat, generated
        ' again, and generated for FUND01.
        Assert.Equal({"Withdrawal Order(s) Generated.", "Withdrawal Orders for Fund: " & fund & " has been generated, do you want to overwrite it?" & vbCrLf & "This will reset all allocation details.", "Withdrawal Order(s) Generated.", "Withdrawal Order(s) Generated."}, Messages.ToArray())
        Dim sold As DataRow = summary.Select("qStockCode = '" & stock & "'").Single()
        Assert.Equal("Sell", CStr(sold("TranType")))
        Assert.Equal(1500D, CDec(sold("OrderQty")))
        Assert.Equal(3750D, CDec(sold("GrossProceed")))
        ' Each entry is stock/quantity/market value, sorted: 6888 sells 20,000 at 4.10 for 82,000,
        ' 3182 sells 2,000 at 2.20 for 4,400, and 1155 sells 20,000 for 190,000.
        Assert.Equal({"1155/20000/190000", "3182/2000/4400", "6888/20000/82000"}, fund01)
    End Sub

    ' CASH > Capital Transaction: an injection's sales charge is its amount at the charge rate, and
    ' its tax the charge at the fund's country's VAT rate of the day (8%).
    <Fact>
    Public Sub CapitalInjectionShowsItsSalesChargeAtTheRate()
        SignIn()
        Dim uc As New ObreRo.UcRPCashCapitalTrn
        Dim charge As Object = Nothing, tax As Object = Nothing
        OpenTab(uc, "Capital Transaction", Sub()
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND05")
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCurrencyCode").SetMyValue("CAP*MYR")
                                               Find(Of RadioGroup)(uc, "rgType").SelectedIndex = 0
                                               ' A rate of 0.05 on 10,000 gives a charge of 500,
                                               ' and 8% of that a tax of 40; both boxes are read
                                               ' straight after the amount is typed, so they are
                                               ' computed on entry, with no save.
                                               Find(Of CalcEdit)(uc, "txtSalesChargeRate").EditValue = 0.05
                                               Find(Of TextEdit)(uc, "txtTrAmount").Text = "10000"
                                               charge = Find(Of TextEdit)(uc, "txtSalesCharge").EditValue
                                               tax = Find(Of CalcEdit)(uc, "txtSalesChargeTax").EditValue
                                           End Sub)
        Assert.Equal(500D, CDec(charge))
        Assert.Equal(40D, CDec(tax))
    End Sub

    ' AGENCY > Agent's Covenant > details: an agent removed from the covenant is gone from its agents.
    <Fact>
    Public Sub CovenantAgentDeletedIsGoneFromTheCovenantsAgents()
        SignIn()
        Dim code As String = Unique("COV"), agent As String = Unique("AG")
        ' A covenant not marked deleted, with two agents mapped: the test's own agent and AGT01,
        ' which must remain.
        AppServer.Store.Insert("Lod_Covenants", "CovenantCode", code, "CovBusinessCode", "", "ContractId", "", "CovenantSignedDate", Date.Today, "CovenantEffectiveFrom", Date.Today,
                               "Branch", "Penang", "Deleted", False, "LastKeyInBy", "admin", "LastKeyInDate", Date.Today)
        For Each mapped As String In {agent, "AGT01"}
            AppServer.Store.Insert("Lod_CovenantsAdvisorRefMapping", "CovenantCode", code, "AgentCode", mapped)
        Next
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        Dim uc As New ObreRo.UcRAGLodCovenant
        OpenTab(uc, "Agent's Covenant", Sub()
                                            WhenShown(Of ObreRo.FormRAGLodCovenantDetails)(
                                                Sub(details)
                                                    Dim grid = Find(Of GridControl)(details, "GridControlAgent")
                                                    before = ListedIn(grid, "AgentCode")
                                                    ' The focused row is the agent that btnAgentDelete
                                                    ' removes, as the after list shows; the button is
                                                    ' reachable on the form, so PerformClick is called
                                                    ' on it directly.
                                                    CType(grid.MainView, GridView).FocusedRowHandle = before.IndexOf(agent)
                                                    Answers.Enqueue(DialogResult.Yes)
                                                    details.btnAgentDelete.PerformClick()
                                                    after = ListedIn(grid, "AgentCode")
                                                End Sub)
                                            ' The details form opens from the toolbar's BtnEdit
                                            ' for the focused covenant, so the seeded covenant's
                                            ' row is focused first.
                                            Dim covenants = Find(Of GridControl)(uc, "Grid_Data")
                                            CType(covenants.MainView, GridView).FocusedRowHandle = ListedIn(covenants, "CovenantCode").IndexOf(code)
                                            Find(Of ToolStrip)(uc, "ToolStrip1").Items("BtnEdit").PerformClick()
                                        End Sub)
        ' Both sides are sorted, so the check ignores the order in which the agents are listed.
        Assert.Equal({"AGT01", agent}.OrderBy(Function(x) x), before.OrderBy(Function(x) x))
        Assert.Equal({"AGT01"}, after)
    End Sub

    ' EQUITY > Order (multi fund) > Pool Order > Withdrawal: a partial withdrawal with no holding ticked
    ' generates nothing and keeps the withdrawal orders the fund has, without asking to overwrite them.
    <Fact>
    Public Sub PartialWithdrawalWithNoHoldingTickedKeepsTheFundsOrders()
        SignIn()
        Dim fund As String = Unique("WF"), stock As String = Unique("WS")
        ' One holding of 1,000 units priced at 2.50 gives the fund a single withdrawal order.
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", "M" & fund, "qFundCode", fund, "qStockCode", stock, "qProductType", "EQT", "HistoryDate", New Date(2026, 12, 8), "UnitFaceValue", 1000, "CostSC", 2000)
        AppServer.Store.Insert("aaAAAPriceSdf", "PriceDate", New Date(2026, 12, 8), "qStockCode", stock, "Price", 2.5)
        ' orders reads the store anew at each call and returns this fund's rows in RTCOrderList.
        Dim orders = Function() AppServer.Store.Table("RTCOrderList").Select().Where(Function(r) Convert.ToString(r("qFundCode")) = fund).ToArray()
        Dim generated As Integer = -1
        Dim withdrawal As New ObreRo.FormRSFundWithdrawal
        OpenDialog(withdrawal, Sub()
                                   Find(Of FendarenControls.FendarenLookUpEdit)(withdrawal, "CmbFundCode").SetMyValue(fund)
                                   Press(withdrawal, "BtnWithdraw")
                                   ' One order after the full withdrawal; the partial one below
                                   ' must leave that count unchanged.
                                   generated = orders().Length
                                   ' Index 1 is the partial withdrawal; no holding is ticked, and
                                   ' the queued Yes is never asked for, as the single message
                                   ' shows.
                                   Find(Of RadioGroup)(withdrawal, "RgWithdrawal").SelectedIndex = 1
                                   Answers.Enqueue(DialogResult.Yes)
                                   Press(withdrawal, "BtnWithdraw")
                               End Sub)
        Dim kept As Integer = orders().Length
        ' Removed before asserting, so later tests do not list this fund's order or its summary
        ' line.
        For Each order As DataRow In orders()
            order.Table.Rows.Remove(order)
        Next
        For Each line As DataRow In AppServer.Store.Table("PoolOrderSummary").Select("qStockCode = '" & stock & "'")
            line.Table.Rows.Remove(line)
        Next
        Assert.Equal(1, generated)
        Assert.Equal(1, kept)
        Assert.Equal({"Withdrawal Order(s) Generated."}, Messages.ToArray())
    End Sub

    ' EQUITY > Corporate Event Declaration > announcements listed sorted by reference, last first, so
    ' the one read last is listed first: the one ticked in the Delete column is the only one deleted.
    <Fact>
    Public Sub UndeclaredAnnouncementTickedInASortedListIsTheOnlyOneDeleted()
        SignIn()
        ' ticked starts with ZANN, so it sorts after every ANN key and comes first when the list
        ' is sorted descending.
        Dim kept As String = Unique("ANN"), ticked As String = Unique("ZANN")
        For Each id As String In {kept, ticked}
            AppServer.Store.Insert("BoEqtEvtDecTmp", "qEvtID", id, "qStockCode", "1155", "ExDate", Date.Today, "DeclareDate", Date.Today, "PayDate", Date.Today, "Description", "Interim dividend")
        Next
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        Dim uc As New ObreRo.UcRPCorpEvtDeclaration
        OpenTab(uc, "Corporate Event Declaration Screen", Sub()
                                                              WhenShown(Of ObreRo.FormUnDeclareCorpEvt)(
                                                                  Sub(window)
                                                                      Dim grid = Find(Of GridControl)(window, "GridUnDecCorpEvt")
                                                                      Dim view As GridView = CType(grid.MainView, GridView)
                                                                      before = ListedIn(grid, "qEvtID")
                                                                      ' Sorting changes which row each handle points to,
                                                                      ' so the handle is found by scanning the sorted view
                                                                      ' for ticked.
                                                                      view.Columns("qEvtID").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                                                      Dim handle As Integer = Enumerable.Range(0, view.RowCount).First(Function(h) CStr(view.GetRowCellValue(h, "qEvtID")) = ticked)
                                                                      view.FocusedRowHandle = handle
                                                                      ' the user's tick in the Delete column of that row
                                                                      Dim table As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
                                                                      ' The tick goes through the DataGridView inside the
                                                                      ' grid, in the column whose Tag is the GridColumn
                                                                      ' bound to Delete, at the row index equal to the
                                                                      ' sorted handle.
                                                                      table(table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) TypeOf c.Tag Is DevExpress.XtraGrid.Columns.GridColumn AndAlso CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "Delete").Index, handle).Value = True
                                                                      ' Lets the cell change reach the data before
                                                                      ' BtnCorpDelete reads it.
                                                                      Application.DoEvents()
                                                                      Answers.Enqueue(DialogResult.OK)
                                                                      Press(window, "BtnCorpDelete")
                                                                      after = ListedIn(grid, "qEvtID")
                                                                  End Sub)
                                                              Press(uc, "BtnAnn")
                                                          End Sub)
        Assert.Contains(kept, after)
        ' after must equal before without ticked, compared sorted, so exactly the ticked row went
        ' even though its place in the list changed.
        Assert.Equal(before.Where(Function(id) id <> ticked).OrderBy(Function(id) id), after.OrderBy(Function(id) id))
    End Sub

End Class
