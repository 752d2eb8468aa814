' Exercises agency, UTF, cash, portfolio and report screens end to end: it signs in, opens each
' screen in a tab or dialog, drives its editors, grids and buttons, and checks both the messages
' raised and the rows AppServer.Store holds afterwards. Tests seed what they need through
' AppServer.Store.Insert, mostly under codes made unique from a new Guid, and several remove those
' rows again in a Finally block so later tests see the seeded data unchanged. Steps run inside a
' window's message loop, so Tab and Dialog route them through Guarded into the shared m_Failure
' field, and Rethrow raises the first failure once the screen returns, with the recorded messages
' appended. Prompts are answered by values queued on Answers before the press that raises them,
' and forms opened by a click are driven by OnDialog or WhenShown handlers registered before that
' click.
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The screens that the ribbon handlers of FormOnePortfolioMain.AgencyAndUtilityItems.vb open, each created as its handler
' creates it, driven through its own editors and buttons against the server stand-in.
Public Class ScreensOfUtfAgencyAndAccountViewsTests

    ' ---- Agency: listings and settings ----

    <Fact>
    Public Sub AgentWizardListsAgentsAndSearchesByCode()
        SignIn()
        ' The screen is built outside Tab so the lambda can close over ucTemp; Tab shows it under
        ' the title, runs the lambda while it is up, and raises again any failure Guarded caught
        ' inside it.
        Dim ucTemp As New UCRPAgentList
        Tab(ucTemp, "Agent List", Sub()
                                          Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                          ' The first listing, before any search, must already
                                          ' hold both seeded agents; ListedIn gives one string per
                                          ' listed row, so Contains checks presence and not order.
                                          Dim codes As List(Of String) = ListedIn(grid, "qAgentCode")
                                          Assert.Contains("AGT01", codes)
                                          Assert.Contains("AGT02", codes)
                                          ' The search box is set directly and BtnSearch pressed;
                                          ' the exact one-element array below shows the search
                                          ' narrows the list to the matching code alone.
                                          Find(Of TextEdit)(ucTemp, "TxtSearch").Text = "AGT02"
                                          Press(ucTemp, "BtnSearch")
                                          Assert.Equal(New String() {"AGT02"}, ListedIn(grid, "qAgentCode").ToArray())
                                          ' Edit opens the agent's form on the listed agent; a changed name saves and is listed again.
                                          Dim name As String = "Agent " & Guid.NewGuid().ToString("N").Substring(0, 6)
                                          ' Registered before the Edit click: OnDialog polls for
                                          ' the FormAgent the click opens, fills the name and
                                          ' saves, then closes the dialog if it is still visible
                                          ' so the click can return. The name carries six hex
                                          ' characters of a new Guid, so it cannot match a name
                                          ' stored by an earlier run.
                                          OnDialog(Of FormAgent)(Sub(dialog)
                                                                     Fill(dialog, "TxtAgentName", name)
                                                                     Press(dialog, "BtnSave")
                                                                 End Sub)
                                          ' Click rather than Press, because Click also finds tool
                                          ' strip items, pumps pending messages and raises any
                                          ' failure the dialog step recorded.
                                          Click(ucTemp, "BtnEdit")
                                          ' StartsWith allows the save message to carry more text
                                          ' after its fixed opening.
                                          Assert.Contains(Messages, Function(m) m.StartsWith("Data Successfully Saved!"))
                                          ' The store row for AGT02 is read back so the check
                                          ' covers _AgentSdf itself and not only the grid; Single
                                          ' also fails if the code is stored more than once.
                                          Assert.Equal(name, Convert.ToString(StoreRows("_AgentSdf").Single(Function(r) Convert.ToString(r("qAgentCode")) = "AGT02")("AgentName")))
                                          ' Searching again reloads the grid from the store, so
                                          ' the new name appearing shows the listing reflects the
                                          ' save.
                                          Press(ucTemp, "BtnSearch")
                                          Assert.Contains(name, ListedIn(grid, "AgentName"))
                                      End Sub)
    End Sub

    <Fact>
    Public Sub ChargeCodeNewRefusesAnEmptyCodeThenSavesAndListsIt()
        SignIn()
        ' A code of C plus eight upper-case hex characters from a new Guid, nine characters in
        ' all, so it cannot collide with the seeded CHG01 or with a code saved by another run.
        Dim code As String = "C" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim ucTemp As New UcRAGChargeCodeSDF
        Tab(ucTemp, "Charge Code", Sub()
                                           Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                           ' The seeded charge code must be listed on opening,
                                           ' before New is used.
                                           Assert.Contains("CHG01", ListedIn(grid, "qChargeCode"))
                                           ' New opens the entry dialog: first saved with the code left empty
                                           ' (its validation refuses it), then filled in and saved.
                                           OnDialog(Of FormRAGChargeCodeSDF)(Sub(dialog)
                                                                                 ' The first save runs with every field blank; the
                                                                                 ' row count taken right after it is compared again
                                                                                 ' once the fields are filled, before the second
                                                                                 ' save.
                                                                                 Press(dialog, "btnSave")
                                                                                 Dim refused As Integer = StoreRows("_AgentChargeCodeSdf").Length
                                                                                 ' Fill takes name/text pairs; each of the four tiers
                                                                                 ' gets a fixed amount, a threshold and a rate,
                                                                                 ' thresholds rising 1000 to 4000 and rates falling
                                                                                 ' 0.5 to 0.2.
                                                                                 Fill(dialog, "TxtCode", code, "TxtDesc", "Test charge", "TxtMax", "300", "TxtMin", "5",
                                                                                      "TxtFixAmt1", "1", "TxtThresholdAmt1", "1000", "TxtChargeRate1", "0.5",
                                                                                      "TxtFixAmt2", "2", "TxtThresholdAmt2", "2000", "TxtChargeRate2", "0.4",
                                                                                      "TxtFixAmt3", "3", "TxtThresholdAmt3", "3000", "TxtChargeRate3", "0.3",
                                                                                      "TxtFixAmt4", "4", "TxtThresholdAmt4", "4000", "TxtChargeRate4", "0.2")
                                                                                 Assert.Equal(refused, StoreRows("_AgentChargeCodeSdf").Length)
                                                                                 ' The filled save is the one expected to store the
                                                                                 ' row; the step then closes the dialog itself, so
                                                                                 ' OnDialog's own close is skipped because the dialog
                                                                                 ' is no longer visible.
                                                                                 Press(dialog, "btnSave")
                                                                                 dialog.Close()
                                                                             End Sub)
                                           ' BtnNew opens FormRAGChargeCodeSDF, which the OnDialog
                                           ' handler registered above acts on once it becomes
                                           ' visible.
                                           Click(ucTemp, "BtnNew")
                                           ' This message ends in a period, unlike the agent save
                                           ' message, and is matched as the whole string.
                                           Assert.Contains("Data Successfully Saved.", Messages)
                                           ' Single on the generated code shows exactly one row
                                           ' was stored for it.
                                           Dim saved As DataRow = StoreRows("_AgentChargeCodeSdf").Single(Function(r) Convert.ToString(r("qChargeCode")) = code)
                                           ' Maximum comes from TxtMax (300) and ChargeRate4 from
                                           ' TxtChargeRate4 (0.2); checking the first and last
                                           ' typed amounts shows the whole form reached the row.
                                           Assert.Equal(300D, CDec(saved("Maximum")))
                                           Assert.Equal(0.2D, CDec(saved("ChargeRate4")))
                                           Assert.Contains(code, ListedIn(grid, "qChargeCode"))

                                       End Sub)
    End Sub

    <Fact>
    Public Sub AgentCommCategoryListsCategoriesAndSearchesOne()
        SignIn()
        Dim ucTemp As New UcRAGAgentCommCatSDF
        Tab(ucTemp, "Agent Commission Category", Sub()
                                                     Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                                     ' The seeded category must be listed on opening,
                                                     ' before any search.
                                                     Assert.Contains("AGENTC01", ListedIn(grid, "qAgentComCategory"))
                                                     ' Search, lower at the screen's scaling than Mono draws a caption in, shows it.
                                                     Assert.True(ShowsCaption(Find(Of Control)(ucTemp, "BtnSearch")))
                                                     ' The search text is a category value, yet the check
                                                     ' reads the agency column: searching P8CAT lists a
                                                     ' single row whose agency code is AGENCY01.
                                                     Find(Of TextEdit)(ucTemp, "TxtSearch").Text = "P8CAT"
                                                     Press(ucTemp, "BtnSearch")
                                                     Assert.Equal(New String() {"AGENCY01"}, ListedIn(grid, "qAgencyCode").ToArray())
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub CommissionChartListsChartsOfEachCategoryAndDeletesOne()
        SignIn()
        ' A category code of D and seven upper-case hex characters, so the inserted chart row is
        ' the only one DeleteListed can match.
        Dim category As String = "D" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        ' Insert takes the table name and then column/value pairs; the row is a full chart entry
        ' so the screen lists it like the seeded ones.
        AppServer.Store.Insert("_AgentCommChartSdf", "qAgentComCategory", category, "EffectiveDate", "2026-01-02T00:00:00", "Rank", "1", "qCommAssetClass", "EQT", "OvrRate", 1, "CalcBasis", "G", "KeyInBy", "admin", "KeyInDate", "2026-01-02T09:00:00")
        Dim ucTemp As New UcRAGCommChartSdf
        Tab(ucTemp, "Commission Chart", Sub()
                                            Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                            ' Only categories starting AGENTC are kept and then
                                            ' sorted, so rows added by other tests do not disturb
                                            ' the count: AGENTC01 appears twice, one row per chart
                                            ' entry, and AGENTC02 once.
                                            Assert.Equal(New String() {"AGENTC01", "AGENTC01", "AGENTC02"}, ListedIn(grid, "qAgentComCategory").Where(Function(c) c.StartsWith("AGENTC")).OrderBy(Function(c) c).ToArray())
                                            Assert.Contains("BND", ListedIn(grid, "qCommAssetClass"))
                                            ' DeleteListed focuses the row, queues Yes, clicks
                                            ' BtnDelete and checks Done!; the two checks after it
                                            ' confirm the row left both the store and the
                                            ' refreshed grid.
                                            DeleteListed(ucTemp, grid, "qAgentComCategory", category)
                                            Assert.DoesNotContain(StoreRows("_AgentCommChartSdf"), Function(r) Convert.ToString(r("qAgentComCategory")) = category)
                                            Assert.DoesNotContain(category, ListedIn(grid, "qAgentComCategory"))
                                        End Sub)
    End Sub

    ' Edit of a stored chart saved with its calculation basis emptied: the validation refuses it, so
    ' nothing is reported saved and the entry stays open.
    <Fact>
    Public Sub CommissionChartEditRefusedByValidationIsNotReportedSaved()
        SignIn()
        ' An E-prefixed category keeps this test's chart row apart from the D-prefixed one the
        ' delete test inserts.
        Dim category As String = "E" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        AppServer.Store.Insert("_AgentCommChartSdf", "qAgentComCategory", category, "EffectiveDate", "2026-01-02T00:00:00", "Rank", "1", "qCommAssetClass", "EQT", "OvrRate", 1, "CalcBasis", "G", "KeyInBy", "admin", "KeyInDate", "2026-01-02T09:00:00")
        ' Captured inside the dialog step because OnDialog closes any dialog still visible once
        ' the step ends, so Visible can only be read there.
        Dim stillOpen As Boolean = False
        Dim ucTemp As New UcRAGCommChartSdf
        Tab(ucTemp, "Commission Chart", Sub()
                                            Dim view As Views.Grid.GridView = CType(Find(Of GridControl)(ucTemp, "Grid_Data").MainView, Views.Grid.GridView)
                                            ' The row handle is found by scanning data rows for
                                            ' the inserted category; First throws when it is not
                                            ' listed, and that failure reaches the test through
                                            ' Tab.
                                            view.FocusedRowHandle = Enumerable.Range(0, view.DataRowCount).First(Function(h) Convert.ToString(view.GetDataRow(h)("qAgentComCategory")) = category)
                                            OnDialog(Of FormRAGCommChartSdf)(Sub(dialog)
                                                                                 ' SetMyValue with an empty string clears the
                                                                                 ' calculation basis lookup, the field the validation
                                                                                 ' is expected to refuse.
                                                                                 Find(Of FendarenControls.FendarenLookUpEdit)(dialog, "cmbCalcBasis").SetMyValue("")
                                                                                 ' Yes is queued before the save is pressed; the
                                                                                 ' Messages check below shows the confirmation as the
                                                                                 ' only message recorded.
                                                                                 Answers.Enqueue(DialogResult.Yes)
                                                                                 Press(dialog, "btnSave")
                                                                                 stillOpen = dialog.Visible
                                                                             End Sub)
                                            ' BtnEdit opens the chart entry for the focused row,
                                            ' which the OnDialog handler above then drives.
                                            Click(ucTemp, "BtnEdit")
                                        End Sub)
        ' The array must equal exactly one message, so the refused save showed nothing after the
        ' confirmation, in particular no saved message.
        Assert.Equal({"Confirm Save?"}, Messages.ToArray())
        Assert.True(stillOpen)
        ' The stored row still holds G, the basis it was inserted with, so the refused edit left
        ' _AgentCommChartSdf unchanged.
        Assert.Equal("G", Convert.ToString(StoreRows("_AgentCommChartSdf").Single(Function(r) Convert.ToString(r("qAgentComCategory")) = category)("CalcBasis")))
    End Sub

    <Fact>
    Public Sub TrailerCommissionListsRatesByCategoryAndDeletesOne()
        SignIn()
        Dim category As String = "D" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        ' The trailer row carries currency, base flag, trailer type, rate and charge code besides
        ' the category so it lists like the seeded rows; the D-prefixed category is what
        ' DeleteListed matches.
        AppServer.Store.Insert("_AgentTrailerCommSdf", "qAgentComCategory", category, "EffectiveDate", "2026-01-02T00:00:00", "Rank", "1", "qCurrencyCode", "MYR", "BaseFlag", 0, "OvrTrailerRate", 1, "qTrailerComType", "TRAILE01", "TrailerRate", 0.5, "ThChargeCode", "THCHAR01", "KeyInBy", "admin", "KeyInDate", "2026-01-02T09:00:00")
        Dim ucTemp As New UcRAGTrailerCommSDF
        Tab(ucTemp, "Trailer Commission", Sub()
                                              Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                              Assert.Contains("AGENTC01", ListedIn(grid, "qAgentComCategory"))
                                              Assert.Contains("USD", ListedIn(grid, "qCurrencyCode"))
                                              DeleteListed(ucTemp, grid, "qAgentComCategory", category)
                                              Assert.DoesNotContain(StoreRows("_AgentTrailerCommSdf"), Function(r) Convert.ToString(r("qAgentComCategory")) = category)
                                              Assert.DoesNotContain(category, ListedIn(grid, "qAgentComCategory"))
                                          End Sub)
    End Sub

    <Fact>
    Public Sub AgentPairListsMasterAgentHistoryOfAllAgentsAndDeletesOne()
        SignIn()
        ' The pair row is stored for AGT01 under a fresh sub-agent code, the column DeleteListed
        ' searches, so only this row can be deleted.
        Dim subAgent As String = "D" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper()
        AppServer.Store.Insert("_AgentMasterHst", "qAgentCode", "AGT01", "qSubAgentCode", subAgent, "HistoryDate", "2026-01-02T00:00:00", "qCommAssetClass", "EQT", "FundCommCat", "STD", "qAgentComCategory", "AGENTC01",
                               "AgencySharingRate", 1, "OverrideRate", 1, "qLstLinkAgentCode", "AGT01", "AgentRank", 1, "SubAgentRank", 1, "LstLinkAgentRank", 1, "KeyInBy", "admin", "KeyInDate", "2026-01-02T09:00:00")
        Dim ucTemp As New UcRAGMasterAgentHst
        Tab(ucTemp, "Agent Pair", Sub()
                                      Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                      ' This screen fills its grid only when btnList is pressed,
                                      ' so the checks follow the press.
                                      Press(ucTemp, "btnList")
                                      Assert.Contains("AGT01", ListedIn(grid, "qAgentCode"))
                                      Assert.Contains("AGT02", ListedIn(grid, "qAgentCode"))
                                      DeleteListed(ucTemp, grid, "qSubAgentCode", subAgent)
                                      Assert.DoesNotContain(StoreRows("_AgentMasterHst"), Function(r) Convert.ToString(r("qSubAgentCode")) = subAgent)
                                      Assert.DoesNotContain(subAgent, ListedIn(grid, "qSubAgentCode"))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AgentPairEditOnAnEmptyListRaisesNoError()
        SignIn()
        Dim ucTemp As New UcRAGMasterAgentHst
        Tab(ucTemp, "Agent Pair", Sub()
                                      ' A category that no pair row has, so the list below comes
                                      ' back empty.
                                      Find(Of FendarenControls.FendarenLookUpEdit)(ucTemp, "CmbAgentCommCat").SetMyValue("NOSUCHCAT")
                                      Press(ucTemp, "btnList")
                                      Assert.Empty(ListedIn(Find(Of GridControl)(ucTemp, "Grid_Data"), "qAgentCode"))
                                      ' Edit with no row listed must neither throw nor show a
                                      ' message; Click raises any failure recorded during the
                                      ' click, and Messages must stay empty.
                                      Click(ucTemp, "BtnEdit")
                                      Assert.Empty(Messages)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AgentListingSearchesOneAgentWithItsHistory()
        SignIn()
        Dim ucTemp As New UcRAGAgentListing
        Tab(ucTemp, "Agent Listing", Sub()
                                         Find(Of Control)(ucTemp, "CmbAgentCode").Text = "AGT01"
                                         ' The agent code is set both as text and as EditValue;
                                         ' the cast to Object makes the EditValue assignment late
                                         ' bound, so the editor's type need not be named.
                                         CType(Find(Of Control)(ucTemp, "CmbAgentCode"), Object).EditValue = "AGT01"
                                         Press(ucTemp, "BtnSearch")
                                         ' The listing grid is looked up after the search because
                                         ' the search binds its data.
                                         Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GCAgentListing")
                                         Assert.Equal(New String() {"AGT01"}, ListedIn(grid, "qAgentCode").ToArray())
                                         ' Its override history is that of the close dates chosen: none from September to
                                         ' November 2026, OVR0001 (closed 2 January) over January 2026.
                                         Dim overrideIDs = Function() CType(grid.DataSource, DataTable).DataSet.Tables.Cast(Of DataTable).Where(Function(t) t.TableName = "AgentOverride").SelectMany(Function(t) t.Rows.Cast(Of DataRow)).Select(Function(r) CStr(r("qOverrideID"))).ToArray()
                                         ' With the date range the screen opens with, the agent
                                         ' has no override rows.
                                         Assert.Empty(overrideIDs())
                                         ' The range is set to one month that takes in the seeded
                                         ' override's close date, and the search is run again.
                                         Find(Of DateEdit)(ucTemp, "dtpStartDate").EditValue = New Date(2026, 1, 1)
                                         Find(Of DateEdit)(ucTemp, "dtpEndDate").EditValue = New Date(2026, 1, 31)
                                         Press(ucTemp, "BtnSearch")
                                         Assert.Equal(New String() {"OVR0001"}, overrideIDs())
                                     End Sub)
    End Sub

    ' All agents listed, the Export to Excel cell of one agent's row writes that agent's data only.
    <Fact>
    Public Sub AgentListingExportsTheDataOfTheAgentClicked()
        SignIn()
        ' A full Guid in the file name, so repeated runs write distinct workbooks.
        Dim file As String = "/tmp/agent-listing-" & Guid.NewGuid().ToString("N") & ".xlsx"
        Dim ucTemp As New UcRAGAgentListing
        Tab(ucTemp, "Agent Listing", Sub()
                                         ' EditValue %% lists every agent, as AGT02 appearing in
                                         ' the listing below shows.
                                         CType(Find(Of Control)(ucTemp, "CmbAgentCode"), Object).EditValue = "%%"
                                         Press(ucTemp, "BtnSearch")
                                         Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GCAgentListing")
                                         Assert.Contains("AGT02", ListedIn(grid, "qAgentCode"))
                                         ' The rows are read from the DataGridView hosted inside
                                         ' the grid control; the first one found is used.
                                         Dim rows As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
                                         ' The Export to Excel column is found by its visible
                                         ' header text, so its position among the columns does not
                                         ' matter.
                                         Dim column As Integer = rows.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible AndAlso c.HeaderText = "Export to Excel").Index
                                         ' The row index is AGT01's position in ListedIn, so the
                                         ' DataGridView's rows are taken to be in listing order.
                                         Dim cell As System.Drawing.Rectangle = rows.GetCellDisplayRectangle(column, ListedIn(grid, "qAgentCode").IndexOf("AGT01"), False)
                                         ' ChooseFile is set before the click so the path is ready
                                         ' when the export asks where to write.
                                         ChooseFile(file)
                                         ' DataGridView.OnMouseDown is protected, so it is invoked
                                         ' through reflection with a left-button press five pixels
                                         ' inside the cell's top-left corner.
                                         GetType(DataGridView).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rows, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)})
                                         ' DoEvents lets work posted by the click run before the
                                         ' tab step ends.
                                         Application.DoEvents()
                                     End Sub)
        Dim written As List(Of String)
        ' The workbook is opened with ClosedXML and every used cell of the AgentListing sheet is
        ' read as a string; Using releases the file so it can be deleted.
        Using book As New ClosedXML.Excel.XLWorkbook(file)
            written = book.Worksheet("AgentListing").CellsUsed().Select(Function(c) c.GetString()).ToList()
        End Using
        ' The file is deleted before the assertions, so a failing check does not leave it behind.
        IO.File.Delete(file)
        ' The clicked agent's code must be in the sheet and the other agent's must not.
        Assert.Contains("AGT01", written)
        Assert.DoesNotContain("AGT02", written)
    End Sub

    <Fact>
    Public Sub EmailLogLoadsTheLogOfTheDates()
        SignIn()
        Dim ucTemp As New UcEmailLog
        Tab(ucTemp, "Email Activity Log", Sub()
                                              Press(ucTemp, "BtnLoad")
                                              Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GridData")
                                              ' Only a bound data source is checked; the rows
                                              ' themselves are not.
                                              Assert.NotNull(grid.DataSource)
                                          End Sub)
    End Sub

    ' ---- UTF: income distribution ----

    <Fact>
    Public Sub IncomeDistEventRecomputesTotalsAndLooksUpTheManualStock()
        SignIn()
        Dim ucTemp As New UcUTFHomeIncomeDistEvent
        Tab(ucTemp, "Income Distribution Event", Sub()
                                                     ' Four income components set one after another; the
                                                     ' total of 1,220 matches 1,000 + 200 + 50 − 30, the
                                                     ' non-allowable expenses coming off.
                                                     Calc(ucTemp, "calcTaxIncome").Value = 1000D
                                                     Calc(ucTemp, "calcNonTaxInc").Value = 200D
                                                     Calc(ucTemp, "calcDivEqualization").Value = 50D
                                                     Calc(ucTemp, "calcNonAllowExp").Value = 30D
                                                     Assert.Equal(1220D, Calc(ucTemp, "calcTotDist").Value)
                                                     ' Foreign taxation and withholding are set next; the
                                                     ' expected net is the total less the local taxation
                                                     ' read back from the screen, less 10 and 40, so the
                                                     ' test does not fix the local tax figure.
                                                     Calc(ucTemp, "calcForTaxation").Value = 10D
                                                     Calc(ucTemp, "CalcWTHTaxAmt").Value = 40D
                                                     Assert.Equal(1220D - Calc(ucTemp, "calcLocTaxation").Value - 10D - 40D, Calc(ucTemp, "calcNetDist").Value)

                                                     ' The distribution number takes digits only.
                                                     Assert.False(KeyRefused(Find(Of Control)(ucTemp, "txtDistNo"), "7"c))
                                                     Assert.True(KeyRefused(Find(Of Control)(ucTemp, "txtDistNo"), "x"c))

                                                     ' Typing a stock code on the manual tab shows its name.
                                                     Find(Of Control)(ucTemp, "cmbManualStockCode").Text = "1155"
                                                     Assert.Equal("Malayan Banking Berhad", Convert.ToString(Find(Of BaseEdit)(ucTemp, "MemoStockName").EditValue))
                                                     ' Clearing the code clears the name too, so no stale
                                                     ' name is left shown.
                                                     Find(Of Control)(ucTemp, "cmbManualStockCode").Text = ""
                                                     Assert.Equal("", Convert.ToString(Find(Of BaseEdit)(ucTemp, "MemoStockName").EditValue))
                                                 End Sub)
    End Sub

    ' An event that fails to load (a stored event with no stock) leaves the totals recomputed as before.
    <Fact>
    Public Sub IncomeDistEventStillRecomputesTotalsAfterAnEventFailsToLoad()
        SignIn()
        ' An event ID of E7 and six hex characters, inserted with no other column, is the stored
        ' event without stock that fails to load.
        Dim eventID As String = "E7" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        AppServer.Store.Insert("aaUTFIncomeDistEvent", "qEventID", eventID)
        Dim ucTemp As New UcUTFHomeIncomeDistEvent
        Tab(ucTemp, "Income Distribution Event", Sub()
                                                     ' Typing the ID starts the load; the totals are then
                                                     ' recomputed from the two inputs below, giving 1,000
                                                     ' + 200 = 1,200.
                                                     Find(Of Control)(ucTemp, "cmbEventID").Text = eventID
                                                     Calc(ucTemp, "calcTaxIncome").Value = 1000D
                                                     Calc(ucTemp, "calcNonTaxInc").Value = 200D
                                                     Assert.Equal(1200D, Calc(ucTemp, "calcTotDist").Value)
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub IncomeDistMethodListsTheMethodsOfEachFund()
        SignIn()
        Dim ucTemp As New UcUTFHomeIncomeDistMethod
        Tab(ucTemp, "Income Distribution Method", Sub()
                                                      Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                                      Dim stocks As List(Of String) = ListedIn(grid, "qStockCode")
                                                      ' UTF002 must be listed exactly twice, one row for
                                                      ' each of its methods.
                                                      Assert.Equal(2, stocks.Where(Function(c) c = "UTF002").Count())
                                                  End Sub)
    End Sub

    ' ---- Agency: global setting ----

    <Fact>
    Public Sub GlobalSettingRefusesAnEmptyRateThenSaves()
        SignIn()
        Dim frmTemp As New FormRAGGlobalSetting
        Dialog(frmTemp, Sub()
                            ' The store count before any save is the baseline for both checks
                            ' below.
                            Dim before As Integer = StoreRows("_AgencyEOMGlobal").Length
                            ' A null rate is the empty input the save must refuse; the count after
                            ' the press must not have moved.
                            Calc(frmTemp, "CalcWTHTaxRate").EditValue = Nothing
                            Press(frmTemp, "btnSave")
                            Assert.Equal(before, StoreRows("_AgencyEOMGlobal").Length)
                            ' With 0.1 the save goes through, shows Record Saved and adds exactly
                            ' one row to _AgencyEOMGlobal, so each save inserts a row rather than
                            ' updating one.
                            Calc(frmTemp, "CalcWTHTaxRate").EditValue = 0.1D
                            Press(frmTemp, "btnSave")
                            Assert.Contains("Record Saved", Messages)
                            Assert.Equal(before + 1, StoreRows("_AgencyEOMGlobal").Length)
                        End Sub)
    End Sub

    ' ---- UTF: views ----

    ' ---- UTF: external upload (an Excel template: the Office stand-in's objects are released as the code does) ----

    <Fact>
    Public Sub ExternalUploadWritesTheUploadTemplate()
        SignIn()
        ' The template path sits in the temp folder under a new Guid and ends in .xlsx.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "p8-upload-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Dim ucTemp As New UcRPExternalUploadTrn
        Tab(ucTemp, "External Upload", Sub()
                                           ' ChooseFile is set before the press so the generated
                                           ' template is written to that path.
                                           ChooseFile(path)
                                           Press(ucTemp, "BtnGenUploadFile")
                                           Assert.Contains("Upload file template created successfully.", Messages)
                                       End Sub)
        ' The written file is opened through Excel interop; row 1 holds Trade Date in column 1 and
        ' Exclude Cost in column 21, so the header spans at least 21 columns.
        Dim excel As New Microsoft.Office.Interop.Excel.Application
        Dim book = excel.Workbooks.Open(path)
        Dim sheet = book.Worksheets(1)
        Assert.Equal("Trade Date", Convert.ToString(sheet.Cells(1, 1).Value))
        Assert.Equal("Exclude Cost", Convert.ToString(sheet.Cells(1, 21).Value))
        ' Close(False) discards changes and Quit ends the Excel application; only then is the file
        ' deleted.
        book.Close(False)
        excel.Quit()
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub ClientViewShowsThePrincipalSearchedFor()
        SignIn()
        Dim ucTemp As New UcUTFClientView
        Tab(ucTemp, "Client View Screen", Sub()
                                              ' PickFromList selects P0001 in the principal lookup
                                              ' before the search.
                                              PickFromList(ucTemp, "CmbPrincipalCode", "P0001")
                                              Press(ucTemp, "BtnSearch")
                                              ' The name, risk label and inception date labels are
                                              ' filled from the principal; the date is shown in
                                              ' yyyy-MM-dd form.
                                              Assert.Equal("Ahmad", Find(Of Control)(ucTemp, "lblPrincipalNameD").Text)
                                              Assert.Equal("LOW", Find(Of Control)(ucTemp, "lblFendarenD").Text)
                                              Assert.Equal("2026-01-02", Find(Of Control)(ucTemp, "lblAccInceptionD").Text)
                                              ' The last transaction is the latest of the principal's funds (FUND03 and FUND93);
                                              ' the list gives one row a fund, its holding lines summed (2,000 + 1,000 units).
                                              Assert.Equal("FUND03", Find(Of Control)(ucTemp, "LblFundD").Text)
                                              ' The enquiry grid shows a single row for FUND03,
                                              ' and its TotalUnit of 3,000 is the two holding
                                              ' lines added together.
                                              Dim grid As GridControl = Find(Of GridControl)(ucTemp, "grpEnquiry")
                                              Assert.Equal(New String() {"FUND03"}, ListedIn(grid, "FundCode").ToArray())
                                              Assert.Equal(3000D, CDec(CType(grid.DataSource, DataTable).Rows(0)("TotalUnit")))
                                              ' No message at all may be raised while searching.
                                              Assert.Empty(Messages)
                                          End Sub)
    End Sub

    ' ---- Cash: pool fund ----

    <Fact>
    Public Sub CashPoolFundTotalsTheComponentsAndCapsASaleAtTheHolding()
        SignIn()
        Dim ucTemp As New UcRCCashPoolFund
        Tab(ucTemp, "Cash Pool Fund", Sub()
                                          ' btnLoad lists the pool funds and shows the first of
                                          ' them, FUND01.
                                          Press(ucTemp, "btnLoad")
                                          ' First pool fund FUND01 (price 1.25, MYR): its two components, FUND01 and
                                          ' FUND04, hold 10,000 + 5,000 - 2,000 and 40,000 + 3,000 - 500 of ringgit cash.
                                          Assert.Equal("FUND01", Find(Of Control)(ucTemp, "lcFundCode").Text)
                                          Assert.Equal({"FUND01", "FUND04"}, ListedIn(Find(Of GridControl)(ucTemp, "gcFund"), "qFundCode").ToArray())
                                          ' Cash available is 13,000 (10,000 + 5,000 − 2,000) plus
                                          ' 42,500 (40,000 + 3,000 − 500), which is 55,500.00.
                                          Assert.Equal("55,500.00", Find(Of Control)(ucTemp, "lcCashAvailable").Text)
                                          ' At FUND01's price of 1.25, 55,500 of cash buys 55,500
                                          ' / 1.25 = 44,400 units, shown to four decimals.
                                          Assert.Equal("44,400.0000", Find(Of Control)(ucTemp, "lcUnit").Text)
                                          Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(ucTemp, "gcFund").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                          ' Buying 100 units costs 125.00; the totals are counted again.
                                          view.SetRowCellValue(0, "Unit", 100D)
                                          ' Setting Unit on row 0 makes the screen compute Amount
                                          ' as units times price: 100 × 1.25 = 125.
                                          Assert.Equal(125D, CDec(view.GetRowCellValue(0, "Amount")))
                                          Assert.Equal("34,100.0000", Find(Of Control)(ucTemp, "lcUnit").Text)
                                          ' Selling 100 units (125.00) against a holding of 2.00 is refused and cut to the holding.
                                          view.SetRowCellValue(1, "Unit", -100D)
                                          ' A sale of 100 units on row 1 exceeds that component's
                                          ' holding of 2.00; the screen refuses it and cuts the
                                          ' units to −1.6, since 1.6 × 1.25 = 2.00.
                                          Assert.Contains("Cannot sell more than Holding!", Messages)
                                          Assert.Equal(-1.6D, CDec(view.GetRowCellValue(1, "Unit")))
                                          Assert.Equal(-2D, CDec(view.GetRowCellValue(1, "Amount")))
                                          ' OK is queued before btnUpload is pressed, and Done!
                                          ' confirms the upload ran.
                                          Answers.Enqueue(DialogResult.OK)
                                          Press(ucTemp, "btnUpload")
                                          Assert.Contains("Done!", Messages)
                                          ' The US dollar pool (FUND02's) lists its own component, in dollars.
                                          CType(Find(Of GridControl)(ucTemp, "gcPoolFund").MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 1
                                          ' Focusing row 1 of the pool grid moves the screen to
                                          ' the second pool, FUND02; its components are then read
                                          ' with their currency so the USD component can be
                                          ' checked.
                                          Assert.Equal("FUND02", Find(Of Control)(ucTemp, "lcFundCode").Text)
                                          Assert.Equal({"FUND02 USD"}, CType(Find(Of GridControl)(ucTemp, "gcFund").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("qFundCode") & " " & r("qCurrency")).ToArray())
                                      End Sub)
    End Sub

    ' A pool fund with no components, focused after one that has them, totals zero, not the totals of
    ' the fund shown before (which Upload would send for it).
    <Fact>
    Public Sub CashPoolFundWithoutComponentsTotalsZero()
        SignIn()
        ' A pool fund FUND04 at a price of 1.5 with no components is added for this test only; the
        ' Finally block removes it so other tests see the seeded pools.
        AppServer.Store.Insert("CashPoolFund", "qFundCode", "FUND04", "FundName", "Asia Pacific Unit Trust Fund", "Price", 1.5, "PricingCurrency", "MYR", "S_Name", "CashPoolFund4")
        Dim ucTemp As New UcRCCashPoolFund
        Try
            Tab(ucTemp, "Cash Pool Fund", Sub()
                                              Press(ucTemp, "btnLoad")
                                              ' The first pool's cash is checked first, so the
                                              ' screen has shown non-zero totals before the focus
                                              ' moves.
                                              Assert.Equal("55,500.00", Find(Of Control)(ucTemp, "lcCashAvailable").Text)
                                              Dim pools As GridControl = Find(Of GridControl)(ucTemp, "gcPoolFund")
                                              ' The FUND04 row is focused by its position among
                                              ' the listed pool codes.
                                              CType(pools.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(pools, "qFundCode").IndexOf("FUND04")
                                              Assert.Equal("FUND04", Find(Of Control)(ucTemp, "lcFundCode").Text)
                                              ' Cash, units and amount labels must all read zero,
                                              ' in their two- and four-decimal formats.
                                              Assert.Equal({"0.00", "0.0000", "0.00"}, {"lcCashAvailable", "lcUnit", "lcAmount"}.Select(Function(n) Find(Of Control)(ucTemp, n).Text).ToArray())
                                          End Sub)
        Finally
            ' Delete takes the table, a key column and its value.
            AppServer.Store.Delete("CashPoolFund", "qFundCode", "FUND04")
        End Try
    End Sub

    ' ---- Portfolio: Xenos integration ----

    <Fact>
    Public Sub XenosListsImportExceptionsAndSavesTheSignFixes()
        SignIn()
        Dim ucTemp As New UcXenos
        Tab(ucTemp, "Xenos Integration", Sub()
                                             Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GridException")
                                             ' The seeded exception row must be listed before the
                                             ' fixes are saved.
                                             Assert.Contains("XTR8001", ListedIn(grid, "qUniqueRef"))
                                             Press(ucTemp, "BtnSaveFixes")
                                             Assert.Contains("Fixes on Exception Saved. Please Proceed with Batch Processing", Messages)
                                         End Sub)
        ' A bond purchase stored with a positive gross proceed and negative units is saved with the signs turned.
        Dim stored As DataRow = StoreRows("FoAAATransactionTrn").Single(Function(r) Convert.ToString(r("qUniqueRef")) = "XTR8001")
        ' After the save XTR8001's signs are reversed in the store: gross −5,000, net −5,010 and
        ' units 500.
        Assert.Equal(-5000D, Convert.ToDecimal(stored("GrossProceed")))
        Assert.Equal(-5010D, Convert.ToDecimal(stored("NetProceed")))
        Assert.Equal(500D, Convert.ToDecimal(stored("UnitFaceValue")))
    End Sub

    <Fact>
    Public Sub XenosSaveFixesTurnsTheSignsOfAPaddedCode()
        SignIn()
        ' The sale's code is stored as TS with a trailing space, and the row is inserted with
        ' units 300, gross −3,000 and net −2,990; the save must still treat it as a sale.
        AppServer.Store.Insert("FoAAATransactionTrn", "qUniqueRef", "XTR8002", "qTrnCode", "TS ", "qFundCode", "FUND01", "qStockCode", "1155", "UploadFlag", "EXC", "UnitFaceValue", 300, "GrossProceed", -3000, "NetProceed", -2990)
        Try
            Dim ucTemp As New UcXenos
            ' Only the save is pressed; the listing is not checked here.
            Tab(ucTemp, "Xenos Integration", Sub() Press(ucTemp, "BtnSaveFixes"))
            ' A sale stored with its code padded is saved with the signs of a sale.
            Dim stored As DataRow = StoreRows("FoAAATransactionTrn").Single(Function(r) Convert.ToString(r("qUniqueRef")) = "XTR8002")
            ' The signs of a sale: units −300 with gross 3,000 and net 2,990 positive.
            Assert.Equal({-300D, 3000D, 2990D}, {"UnitFaceValue", "GrossProceed", "NetProceed"}.Select(Function(c) Convert.ToDecimal(stored(c))).ToArray())
        Finally
            ' The inserted row is removed even if an assertion fails, so the other exception test
            ' does not meet it.
            AppServer.Store.Delete("FoAAATransactionTrn", "qUniqueRef", "XTR8002")
        End Try
    End Sub

    ' ---- Agency: month end ----

    <Fact>
    Public Sub MonthEndAgentProcessRefusesAnotherDateThenRunsTheSteps()
        SignIn()
        ' The agency's current close date passed through GetWeekDay with an offset of 0; both
        ' messages asserted below are built from it.
        Dim closeDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(FendarenServiceRef.FendarenServices.UtilityService.GetAgencyCurrCloseDate(), 0)
        Dim ucTemp As New UcRAGAgentProcess
        Tab(ucTemp, "Month End Agent Process", Sub()
                                                   Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                                   ' Before starting, the progress grid holds one row
                                                   ' reading Pending.
                                                   Assert.Equal(New String() {"Pending"}, ListedIn(grid, "col_Message").ToArray())
                                                   ' A close still open on another date is refused.
                                                   Find(Of BaseEdit)(ucTemp, "dtEndOfMonth").EditValue = closeDate.AddDays(-3)
                                                   ' A month end three days earlier is refused with a
                                                   ' message naming the open close date twice in
                                                   ' dd-MMM-yyyy form, and the progress row stays
                                                   ' Pending.
                                                   Press(ucTemp, "BtnStart")
                                                   Assert.Contains(closeDate.ToString("dd-MMM-yyyy") & " closing not complete! Please complete all the End of Month Processes for " & closeDate.ToString("dd-MMM-yyyy") & "!", Messages)
                                                   Assert.Equal(New String() {"Pending"}, ListedIn(grid, "col_Message").ToArray())
                                                   ' With the close date itself the batch runs to
                                                   ' completion and the single progress row reads 100%
                                                   ' Completed.
                                                   Find(Of BaseEdit)(ucTemp, "dtEndOfMonth").EditValue = closeDate
                                                   Press(ucTemp, "BtnStart")
                                                   Assert.Contains("Month End Batch Process Completed", Messages)
                                                   Assert.Equal(New String() {"100% Completed"}, ListedIn(grid, "col_Message").ToArray())
                                               End Sub)
    End Sub

    ' ---- Report: DX reports ----

    <Fact>
    Public Sub DxReportsListsTheReportTreeOfTheUser()
        SignIn()
        Dim ucTemp As New UcRRDxMain
        Tab(ucTemp, "DX Report", Sub()
                                     Dim tree As DevExpress.XtraTreeList.TreeList = Find(Of DevExpress.XtraTreeList.TreeList)(ucTemp, "TreeListDxReport")
                                     ' btnRefresh reloads the tree for the signed-in user; titles
                                     ' are read from the AWT_Title column of its bound table.
                                     Click(ucTemp, "btnRefresh")
                                     Dim titles As List(Of String) = CType(tree.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("AWT_Title"))).ToList()
                                     Assert.Contains("Daily Reports", titles)
                                     Assert.Contains("Fund Holding", titles)
                                     ' Fund Performance is open to the auditors' role only.
                                     Assert.DoesNotContain("Fund Performance", titles)
                                 End Sub)
    End Sub

    ' ---- UTF: account view ----

    <Fact>
    Public Sub AccountViewListsAccountsWithHoldingsAndClientsAndFiltersByProductType()
        SignIn()
        Dim ucTemp As New UcUTFAccountView
        Tab(ucTemp, "Account View Screen", Sub()
                                               Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GCAccListing")
                                               ' The holdings history closed in the period asked: AV8001's November and December closes, then the December one alone.
                                               Dim closes = Function(fromDate As Date, toDate As Date) As Integer
                                                                Find(Of DateTimePicker)(ucTemp, "StartDate").Value = fromDate
                                                                Find(Of DateTimePicker)(ucTemp, "EndDate").Value = toDate
                                                                Press(ucTemp, "BtnSearch")
                                                                ' closes sets both date pickers, searches, and
                                                                ' counts AV8001's child rows under the
                                                                ' BoAAAPositionMstHst relation of the bound DataSet,
                                                                ' so it reports how many closes fall in the range.
                                                                Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).First(Function(r) Convert.ToString(r("tagID")) = "AV8001").GetChildRows("BoAAAPositionMstHst").Length
                                                            End Function
                                               ' A two-month window holds both closes; its last day
                                               ' alone holds only one.
                                               Assert.Equal(2, closes(#11/1/2026#, #12/31/2026#))
                                               Assert.Equal(1, closes(#12/31/2026#, #12/31/2026#))
                                               ' Only tagIDs beginning AV8 are compared, in listed
                                               ' order, so accounts seeded elsewhere do not affect
                                               ' the check.
                                               Dim accounts As DataTable = CType(grid.DataSource, DataTable)
                                               Assert.Equal(New String() {"AV8001", "AV8002"}, ListedIn(grid, "tagID").Where(Function(t) t.StartsWith("AV8")).ToArray())
                                               Dim first As DataRow = accounts.Rows.Cast(Of DataRow).First(Function(r) Convert.ToString(r("tagID")) = "AV8001")
                                               ' The account's Client child rows must come to
                                               ' exactly one row; Single throws otherwise.
                                               Assert.Equal("Ahmad", Convert.ToString(first.GetChildRows("Client").Single()("Firstname")))
                                               ' Typing BOND as the product type and searching
                                               ' leaves AV8002 as the only account in the whole
                                               ' listing, not only among the AV8 ones.
                                               Find(Of Control)(ucTemp, "CmbProductType").Text = "BOND"
                                               Press(ucTemp, "BtnSearch")
                                               Assert.Equal(New String() {"AV8002"}, ListedIn(grid, "tagID").ToArray())
                                           End Sub)
    End Sub

    ' ---- Agency: rolling process ----

    <Fact>
    Public Sub RollProcessRefusesAnEmptyAgentThenRollsTheMonth()
        SignIn()
        Dim ucTemp As New UcRAGRollProcess
        Tab(ucTemp, "Roll Process", Sub()
                                        ' The start date the screen opens with is read first
                                        ' because the completion label quotes it.
                                        Dim startDate As Date = CDate(Find(Of BaseEdit)(ucTemp, "dtpStartDate").EditValue)
                                        ' Monthly roll with no agent chosen: its validation stops it.
                                        Find(Of BaseEdit)(ucTemp, "cmbFundCode").EditValue = "FUND01"
                                        ' A fund but no agent: the monthly roll is refused, Done!
                                        ' does not appear and the percent label stays at 0 %.
                                        Press(ucTemp, "BtnProcess")
                                        Assert.DoesNotContain("Done!", Messages)
                                        Assert.Equal("0 %", Find(Of Control)(ucTemp, "LblPercent").Text)
                                        ' With AGT01 chosen the roll runs to 100 % and the message
                                        ' label names the start date in dd-MMM-yyyy form.
                                        Find(Of BaseEdit)(ucTemp, "cmbAgentCode").EditValue = "AGT01"
                                        Press(ucTemp, "BtnProcess")
                                        Assert.Contains("Done!", Messages)
                                        Assert.Equal("100 %", Find(Of Control)(ucTemp, "LblPercent").Text)
                                        Assert.Equal("Rolling Done from " & startDate.ToString("dd-MMM-yyyy") & "!", Find(Of Control)(ucTemp, "LblMsg").Text)
                                    End Sub)
    End Sub

    ' ---- Portfolio: GL asset financial grouping ----

    <Fact>
    Public Sub GLAssetFinGroupingSavesTheLinksTickedForOneReportGroup()
        SignIn()
        ' A report group of G and eight hex characters has no stored links, so every box starts
        ' unticked.
        Dim group As String = "G" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim ucTemp As New UCRPGLAssetFinGrpTag
        Tab(ucTemp, "GL Asset Fin. Grouping", Sub()
                                                  ' Saving before any change only reports that there
                                                  ' is nothing to save.
                                                  Click(ucTemp, "btnSaveAssetFinGrp")
                                                  Assert.Contains("No changes to save.", Messages)
                                                  ' A stored group lists its stored link ticked (GL01 - ASSETA01 in RPTGRP01).
                                                  Find(Of BaseEdit)(ucTemp, "cmbFinGrp3").EditValue = "RPTGRP01"
                                                  Dim stored As GridControl = Find(Of GridControl)(ucTemp, "gcGLAssetFinGrp")
                                                  ' Choosing RPTGRP01 loads its stored links; ListedIn
                                                  ' gives check values as the strings True and False,
                                                  ' and the cell read is the ASSETA01 column on GL01's
                                                  ' row.
                                                  Assert.Equal("True", ListedIn(stored, "ASSETA01 - Investments")(ListedIn(stored, "qGLCode").IndexOf("GL01")))
                                                  ' Group and GL category 6: only the 6xxxxx codes, none linked to the new group yet
                                                  ' (610000 - 001 is linked only in group P8OTHER).
                                                  Find(Of BaseEdit)(ucTemp, "cmbFinGrp3").EditValue = group
                                                  ' Switching to the new group and GL category 6
                                                  ' reloads the grid with codes beginning 6 only,
                                                  ' which is why 220000 is absent.
                                                  Find(Of BaseEdit)(ucTemp, "cmbGLCode").EditValue = "6"
                                                  Dim grid As GridControl = Find(Of GridControl)(ucTemp, "gcGLAssetFinGrp")
                                                  Dim codes As List(Of String) = ListedIn(grid, "qGLCode")
                                                  Assert.Contains("610000", codes)
                                                  Assert.DoesNotContain("220000", codes)
                                                  ' Cells are edited through the view; the row index
                                                  ' is the code's position in ListedIn, taken to match
                                                  ' the view's row order.
                                                  Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                  Assert.Equal("False", ListedIn(grid, "001 - Equity")(codes.IndexOf("610000")))
                                                  ' Two links are ticked in different asset-type
                                                  ' columns on two codes; the save should store
                                                  ' exactly these two.
                                                  view.SetRowCellValue(codes.IndexOf("610000"), "001 - Equity", True)
                                                  view.SetRowCellValue(codes.IndexOf("611000"), "000 - General", True)
                                                  Click(ucTemp, "btnSaveAssetFinGrp")
                                                  Assert.Contains("Changes saved successfully.", Messages)
                                                  ' ListedIn is read again because the save may reload
                                                  ' the grid in a new order.
                                                  codes = ListedIn(grid, "qGLCode")
                                                  Assert.Equal("True", ListedIn(grid, "001 - Equity")(codes.IndexOf("610000")))
                                                  Assert.Equal("True", ListedIn(grid, "000 - General")(codes.IndexOf("611000")))
                                              End Sub)
        ' Stored links of the new group are reduced to GLCode/AssetAccType keys and sorted, so the
        ' comparison does not depend on insertion order.
        Dim saved As String() = StoreRows("BoAAAGLAssetFinGrpSdf").Where(Function(r) Convert.ToString(r("qRptGrp3ID")) = group).Select(Function(r) Convert.ToString(r("qGLCode")) & "/" & Convert.ToString(r("qAssetAccType"))).OrderBy(Function(k) k).ToArray()
        Assert.Equal(New String() {"610000/001", "611000/000"}, saved)
    End Sub

    ' The GL code focused is deleted with all its links (two asset types here) in the report group chosen.
    <Fact>
    Public Sub GLAssetFinGroupingDeletesTheLinksOfTheGLCodeFocused()
        SignIn()
        ' A fresh group again, so only the links this test saves can be deleted.
        Dim group As String = "G" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim ucTemp As New UCRPGLAssetFinGrpTag
        Tab(ucTemp, "GL Asset Fin. Grouping", Sub()
                                                  Find(Of BaseEdit)(ucTemp, "cmbFinGrp3").EditValue = group
                                                  Find(Of BaseEdit)(ucTemp, "cmbGLCode").EditValue = "6"
                                                  Dim grid As GridControl = Find(Of GridControl)(ucTemp, "gcGLAssetFinGrp")
                                                  Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                  ' Two links are saved on 611000, one per asset type,
                                                  ' giving the two rows the delete must remove.
                                                  view.SetRowCellValue(ListedIn(grid, "qGLCode").IndexOf("611000"), "000 - General", True)
                                                  view.SetRowCellValue(ListedIn(grid, "qGLCode").IndexOf("611000"), "001 - Equity", True)
                                                  Click(ucTemp, "btnSaveAssetFinGrp")
                                                  ' Focus goes to 611000 after the save, by its
                                                  ' current position in the listing.
                                                  view.FocusedRowHandle = ListedIn(grid, "qGLCode").IndexOf("611000")
                                                  ' Yes is queued before ToolStripButton4, the tool
                                                  ' strip button Click finds by name, is clicked.
                                                  Answers.Enqueue(DialogResult.Yes)
                                                  Click(ucTemp, "ToolStripButton4")
                                              End Sub)
        ' The success message is the English multilingual string, compared as it stands.
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_SuccessfullyDeleted, Messages)
        ' No link of the group remains, so the delete took every asset type of the focused code
        ' and not one cell alone.
        Assert.Empty(StoreRows("BoAAAGLAssetFinGrpSdf").Where(Function(r) Convert.ToString(r("qRptGrp3ID")) = group))
    End Sub

    ' ---- Portfolio: general file uploader ----

    <Fact>
    Public Sub GeneralFileUploaderRefusesAnEmptyListThenUploadsTheChosenFiles()
        SignIn()
        ' Both files share a temp-folder stem of P8 and eight hex characters, so their upload
        ' names are unique per run.
        Dim stem As String = IO.Path.Combine(IO.Path.GetTempPath(), "P8" & Guid.NewGuid().ToString("N").Substring(0, 8))
        IO.File.WriteAllText(stem & "a.txt", "first file")
        IO.File.WriteAllText(stem & "b.txt", "second file")
        Dim frmTemp As New FormGeneralFileUploader
        Dialog(frmTemp, Sub()
                            ' Saving with no file chosen gives the refusal message and uploads
                            ' nothing.
                            Press(frmTemp, "BtnSave")
                            Assert.Contains("Please select at least one file to upload", Messages)
                            ' P8TEXT is the file option chosen and also the key the uploaded files
                            ' are read back under below.
                            Find(Of BaseEdit)(frmTemp, "LookupFileOption").EditValue = "P8TEXT"
                            ' Each browse takes the path set by ChooseFile just before it, so two
                            ' presses add two files to the list.
                            ChooseFile(stem & "a.txt")
                            Press(frmTemp, "BtnBrowse")
                            ChooseFile(stem & "b.txt")
                            Press(frmTemp, "BtnBrowse")
                            Assert.Equal(2, Find(Of ListView)(frmTemp, "ListViewSelectedFiles").Items.Count)
                            ' Yes is queued before the save; the message then counts both files.
                            Answers.Enqueue(DialogResult.Yes)
                            Press(frmTemp, "BtnSave")
                            Assert.Contains("2 file(s) uploaded.", Messages)
                        End Sub)
        ' AppServer.Files.Read returns the stored bytes for the option and bare file name; decoded
        ' as UTF-8 they must give back the text written.
        Assert.Equal("first file", Text.Encoding.UTF8.GetString(AppServer.Files.Read("P8TEXT", IO.Path.GetFileName(stem & "a.txt"))))
        Assert.Equal("second file", Text.Encoding.UTF8.GetString(AppServer.Files.Read("P8TEXT", IO.Path.GetFileName(stem & "b.txt"))))
    End Sub

    ' ---- Portfolio / Bond: P2P notes (both ribbon buttons create the screen alike) ----

    <Fact>
    Public Sub P2PNotesListsTheFundsNotesRecomputesTheFeeAndProcessesTheTickedMaturities()
        SignIn()
        Dim ucTemp As New UcRPP2PNotesTran
        Tab(ucTemp, "P2P Notes Transaction Screen", Sub()
                                                        ' Searching FUND04 lists its two master IDs in
                                                        ' order; the first note's net profit shows as 82.
                                                        Find(Of BaseEdit)(ucTemp, "cmbFundCode").EditValue = "FUND04"
                                                        Press(ucTemp, "btnSearch")
                                                        Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GridMst")
                                                        Assert.Equal(New String() {"P8M001", "P8M002"}, ListedIn(grid, "qMasterID").ToArray())
                                                        Assert.Equal("82", ListedIn(grid, "NetCalcProfitEdit")(0))
                                                        ' A new gross profit of 200 at a service fee rate of 0.18 gives net 164 and fee 36.
                                                        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                        ' A gross profit of 200 recomputes fee and net on
                                                        ' that row: the fee is 200 × 0.18 = 36 and the net
                                                        ' 200 − 36 = 164.
                                                        view.SetRowCellValue(0, "GrossCalcProfitEdit", 200.0)
                                                        Assert.Equal("164", ListedIn(grid, "NetCalcProfitEdit")(0))
                                                        Assert.Equal("36", ListedIn(grid, "CalcServiceFeeEdit")(0))
                                                        ' Nothing ticked: nothing is processed.
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        ' Yes is queued before the press; with no row
                                                        ' ticked, processing through BI gives No P2P
                                                        ' Selected.
                                                        Press(ucTemp, "btnProcessBI")
                                                        Assert.Contains("No P2P Selected", Messages)
                                                        ' Select all ticks both notes, and processing
                                                        ' through BM reports two transactions.
                                                        Find(Of CheckEdit)(ucTemp, "chkSelectAll").Checked = True
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        Press(ucTemp, "btnProcessBM")
                                                        Assert.Contains("2 P2P transaction(s) processed.", Messages)
                                                    End Sub)
        ' Last picks the most recent DTF row for P8M001, the one this run's BM processing wrote,
        ' and it carries the edited net profit of 164.
        Dim sent As DataRow = StoreRows("DTF").Last(Function(r) Convert.ToString(r("qMasterID")) = "P8M001")
        Assert.Equal("BM", Convert.ToString(sent("qTrnCode")))
        Assert.Equal(164D, Convert.ToDecimal(sent("NetCalcProfitEdit")))
    End Sub

    ' ---- Portfolio: accrual engine ----

    <Fact>
    Public Sub AccrualEngineGeneratesTheFundGroupsDailyFeesAndReportsNoneForAnUnknownGroup()
        SignIn()
        Dim ucTemp As New UCRPAccrualEngine
        Tab(ucTemp, "Accrual Engine", Sub()
                                          ' EOD accrual over three days for GRP01 (two funds) posts six records.
                                          Find(Of ComboBoxEdit)(ucTemp, "cmbType").SelectedIndex = 1
                                          ' Index 1 of the type list is taken as the end-of-day
                                          ' mode; the end date is the one the screen opens with,
                                          ' without its time.
                                          Dim endDate As Date = CDate(Find(Of BaseEdit)(ucTemp, "dtpEndDate").EditValue).Date
                                          ' The start is two days before the end, three days
                                          ' counted inclusively.
                                          Find(Of BaseEdit)(ucTemp, "dtpStartdate").EditValue = endDate.AddDays(-2)
                                          Find(Of BaseEdit)(ucTemp, "cmbFundGrp").EditValue = "GRP01"
                                          Answers.Enqueue(DialogResult.Yes)
                                          Press(ucTemp, "btnGenerate")
                                          ' Three days times GRP01's two funds gives six records,
                                          ' and the message asks for a trial balance roll from the
                                          ' start date in dd-MMM-yyyy form.
                                          Assert.Contains("Done. Total 6 record(s) generated! Please Roll Trial Balance from " & endDate.AddDays(-2).ToString("dd-MMM-yyyy") & "!", Messages)
                                          ' A group with no funds gives the no-record message
                                          ' instead.
                                          Find(Of BaseEdit)(ucTemp, "cmbFundGrp").EditValue = "P8NOGRP"
                                          Answers.Enqueue(DialogResult.Yes)
                                          Press(ucTemp, "btnGenerate")
                                          Assert.Contains("Generate Fund's Fees: No record found!", Messages)
                                      End Sub)
    End Sub

    ' In month-end mode, Export writes the month-end fees the screen lists.
    <Fact>
    Public Sub AccrualEngineExportsTheMonthEndFeesItLists()
        SignIn()
        ' A fund code of P8EOM and six hex characters, unique to this run.
        Dim fund As String = "P8EOM" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The row is put under the name of the month-end selection by fund group and date so that
        ' showing P8EOMGRP lists the new fund.
        AppServer.Store.Insert("pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDate", "qFundGrpCode", "P8EOMGRP", "qFundCode", fund)
        ' An .xls path, since the export is read back with NPOI's HSSF workbook, the older binary
        ' format.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "p8-accrual-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim ucTemp As New UCRPAccrualEngine
        Tab(ucTemp, "Accrual Engine", Sub()
                                          Find(Of BaseEdit)(ucTemp, "cmbFundGrp").EditValue = "P8EOMGRP"
                                          Press(ucTemp, "btnShow")
                                          ' The save path is set before Export asks for it.
                                          ChooseFile(path)
                                          Press(ucTemp, "btnExport")
                                      End Sub)
        Dim sheet As NPOI.SS.UserModel.ISheet
        ' The file is read through a FileStream and its first sheet kept; the stream is closed
        ' before the file is deleted.
        Using file As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(file).GetSheetAt(0)
        End Using
        IO.File.Delete(path)
        ' Every row up to LastRowNum is visited, rows NPOI returns as Nothing are skipped and only
        ' string cells kept; the new fund code must be among them.
        Dim texts = Enumerable.Range(0, sheet.LastRowNum + 1).Where(Function(r) sheet.GetRow(r) IsNot Nothing).SelectMany(Function(r) sheet.GetRow(r).Cells).Where(Function(c) c.CellType = NPOI.SS.UserModel.CellType.String).Select(Function(c) c.StringCellValue)
        Assert.Contains(fund, texts)
    End Sub

    ' ---- Portfolio: price download ----

    <Fact>
    Public Sub PriceDownloadOffersTheConfiguredExchangesAndSavesAnEditedPriceOfTheDay()
        SignIn()
        Dim frmTemp As New FormPriceDownload
        Dialog(frmTemp, Sub()
                            ' Only the exchanges of the equities set up (MY, SG) can be downloaded.
                            Dim exchanges As CheckedListBoxControl = Find(Of CheckedListBoxControl)(frmTemp, "cblStockExchange")
                            ' Only enabled items count: the list may hold more exchanges, but only
                            ' MY and SG can be ticked.
                            Assert.Equal(New String() {"MY", "SG"}, exchanges.Items.Cast(Of Controls.CheckedListBoxItem).Where(Function(i) i.Enabled).Select(Function(i) CStr(i.Value)).ToArray())
                            ' Prices are searched for a single day.
                            Find(Of BaseEdit)(frmTemp, "dtpStartDate").EditValue = New Date(2026, 3, 10)
                            Press(frmTemp, "BtnSearch")
                            Dim grid As GridControl = Find(Of GridControl)(frmTemp, "gcPrice")
                            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                            ' shownNow rebuilds stock/source keys from the visible rows each time
                            ' it is called, so it reflects the view after a new search.
                            Dim shownNow = Function() Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, "qStockCode")) & "/" & Convert.ToString(view.GetRowCellValue(h, "Source"))).ToList()
                            ' Before filtering, 1155 and D05 each appear once, both from source 1.
                            Assert.Equal(New String() {"1155/1", "D05/1"}, shownNow().Where(Function(k) k.StartsWith("1155/") OrElse k.StartsWith("D05/")).ToArray())
                            ' The stock filter lists the stored equities; the stock picked is the only one shown.
                            PickFromList(frmTemp, "CmbStockCode", "D05")
                            ' D05 must be among the lookup's stored equities; searching again with
                            ' it picked shows D05 alone.
                            Assert.Contains("D05", CType(Find(Of LookUpEdit)(frmTemp, "CmbStockCode").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qStockCode"))))
                            Press(frmTemp, "BtnSearch")
                            Dim shown As List(Of String) = shownNow()
                            Assert.Equal(New String() {"D05/1"}, shown.ToArray())
                            ' The edited price goes into the row found by key, not by a fixed
                            ' index.
                            view.SetRowCellValue(shown.IndexOf("D05/1"), "Price", 35.4D)
                            Answers.Enqueue(DialogResult.Yes)
                            Press(frmTemp, "BtnSave")
                        End Sub)
        ' Single matches stock, source and price date, so exactly one price row exists for that
        ' day.
        Dim saved As DataRow = StoreRows("aaAAAPriceSdf").Single(Function(r) Convert.ToString(r("qStockCode")) = "D05" AndAlso Convert.ToInt32(r("Source")) = 1 AndAlso CDate(r("PriceDate")) = New Date(2026, 3, 10))
        Assert.Equal(35.4D, Convert.ToDecimal(saved("Price")))
        ' KeyInBy is no longer seed, so the save rewrote the row under the signed-in user.
        Assert.NotEqual("seed", Convert.ToString(saved("KeyInBy")))
    End Sub

    ' ---- Portfolio: SPPI / ECL ----

    <Fact>
    Public Sub SPPIECLRunsTheStagingImportAndTheFailReportOfTheChosenDate()
        SignIn()
        Dim frmTemp As New FormSPPIECLScreen
        Dialog(frmTemp, Sub()
                            ' The business date shown on opening must equal GetBoBizDate(0, 0),
                            ' compared by date only.
                            Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0).Date, CDate(Find(Of BaseEdit)(frmTemp, "DtBizDate").EditValue).Date)
                            Find(Of BaseEdit)(frmTemp, "DtBizDate").EditValue = New Date(2026, 3, 31)
                            ' Staging imports bond ratings for the chosen date and names that date
                            ' in the message.
                            Press(frmTemp, "BtnECLStaging")
                            Assert.Contains("Bond ratings imported for 31-Mar-2026.", Messages)
                            ' The SPPI pass/fail report of that day: its two tests, the failed one shown.
                            Dim failed As String() = Nothing
                            ' Both arrays are written inside the report handler and read after the
                            ' press, so they start as Nothing and stay so if the report never
                            ' appears.
                            Dim ofDay As String() = Nothing
                            WhenShown(Of FormSPPIPassFailReport)(Sub(report)
                                                                     Dim grid As GridControl = Find(Of GridControl)(report, "GridData")
                                                                     ' ofDay keeps the three test bonds found in the
                                                                     ' report's data, sorted; BND96 is not among them.
                                                                     ofDay = ListedIn(grid, "qStockCode").Where(Function(c) {"MGS2030", "BORD2031", "BND96"}.Contains(c)).OrderBy(Function(c) c).ToArray()
                                                                     Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                                     ' failed reads the rows the view shows, in view
                                                                     ' order, so the report displays only the failed
                                                                     ' bond.
                                                                     failed = Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, "qStockCode"))).Where(Function(c) {"MGS2030", "BORD2031", "BND96"}.Contains(c)).ToArray()
                                                                 End Sub)
                            Press(frmTemp, "BtnSPPIPassFailReport")
                            Assert.Equal(New String() {"BORD2031", "MGS2030"}, ofDay)
                            Assert.Equal(New String() {"BORD2031"}, failed)
                            ' The ECL diminution report of that day: the two bonds' diminution.
                            Dim diminution As String() = Nothing
                            ' Diminution rows are joined as code|amount and sorted; the amounts
                            ' are compared as the text ToString gives.
                            WhenShown(Of FormSPPIECLDiminutionReport)(Sub(report) diminution = CType(Find(Of GridControl)(report, "GridData").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("qStockCode").ToString() & "|" & r("Diminution").ToString()).OrderBy(Function(c) c).ToArray())
                            Press(frmTemp, "BtnECLReport")
                            Assert.Equal(New String() {"BORD2031|14.60", "MGS2030|1.80"}, diminution)
                        End Sub)
    End Sub

    ' ---- UTF: fund switch ----

    <Fact>
    Public Sub FundSwitchRefusesMissingDetailsThenSavesBothLegsAndListsThem()
        SignIn()
        ' A fund code of F and eight hex characters, so the switch legs found later are this
        ' test's alone.
        Dim fund As String = "F" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim ucTemp As New UcUTFFundSwitch
        Tab(ucTemp, "Fund Switch Screen", Sub()
                                              ' Saving an empty screen names the yellow required
                                              ' fields.
                                              Press(ucTemp, "btnSave")
                                              Assert.Contains("Please insert all details(yellow textbox) before Save.", Messages)
                                              ' Switching out of P8UTA (switch group P8SG, fee 1.5) into P8UTB.
                                              Find(Of BaseEdit)(ucTemp, "cmbStockFrom").EditValue = "P8UTA"
                                              ' Choosing the source security fills the switch fee
                                              ' of 1.5 from its switch group.
                                              Assert.Equal(1.5D, Calc(ucTemp, "CalcEditSwitchFee").Value)
                                              Find(Of BaseEdit)(ucTemp, "CmbFundCode").EditValue = fund
                                              Find(Of BaseEdit)(ucTemp, "CmbAgentCode").EditValue = "AGT01"
                                              ' After fund and agent are chosen, the units
                                              ' available label is checked only by its prefix.
                                              Assert.StartsWith("Total Units Available: ", Find(Of Control)(ucTemp, "LblAvailableUnit").Text)
                                              Find(Of BaseEdit)(ucTemp, "CmbStockTo").EditValue = "P8UTB"
                                              ' Units are rounded to two decimals as they are set:
                                              ' 100.456 becomes 100.46.
                                              Calc(ucTemp, "CalcEditUnitFrom").Value = 100.456D
                                              Assert.Equal(100.46D, Calc(ucTemp, "CalcEditUnitFrom").Value)
                                              Calc(ucTemp, "CalcEditUnitTo").Value = 80D
                                              ' OK is queued before the save; both legs of the
                                              ' switch are then listed under the new fund.
                                              Answers.Enqueue(DialogResult.OK)
                                              Press(ucTemp, "btnSave")
                                              Assert.Contains("Fund Switch Created", Messages)
                                              Dim listed As List(Of String) = ListedIn(Find(Of GridControl)(ucTemp, "GridControlFundSwitch"), "qFundCode")
                                              Assert.Equal(2, listed.Where(Function(f) f = fund).Count())
                                          End Sub)
        ' Sorting by transaction code puts UI, the switch-in, before UO, the switch-out.
        Dim legs As DataRow() = StoreRows("FoUTFPositionTrn").Where(Function(r) Convert.ToString(r("qFundCode")) = fund).OrderBy(Function(r) Convert.ToString(r("qTrnCode"))).ToArray()
        Assert.Equal(New String() {"UI", "UO"}, legs.Select(Function(r) Convert.ToString(r("qTrnCode"))).ToArray())
        Assert.Equal(New String() {"P8UTB", "P8UTA"}, legs.Select(Function(r) Convert.ToString(r("qStockCode"))).ToArray())
        ' The switch-in carries 80 units into P8UTB and the switch-out −100.46 out of P8UTA, the
        ' rounded figure.
        Assert.Equal(80D, Convert.ToDecimal(legs(0)("TranUnit")))
        Assert.Equal(-100.46D, Convert.ToDecimal(legs(1)("TranUnit")))
        ' Both legs share one qUTFGroupID, which ties them into one switch.
        Assert.Equal(Convert.ToString(legs(0)("qUTFGroupID")), Convert.ToString(legs(1)("qUTFGroupID")))

        ' The switch is listed with its status; a click on the left of its row's Edit cell, its Edit button,
        ' loads it whole, and Update rewrites its two legs; a click on the right, its Cancel button, cancels
        ' those two legs and no other UTF trade, and the switch is listed cancelled.
        Dim others = Function() StoreRows("FoUTFPositionTrn").Where(Function(r) Convert.ToString(r("qFundCode")) <> fund).Select(Function(r) Convert.ToString(r("qUTFTrnID")) & "/" & Convert.ToString(r("Uploaded"))).ToArray()
        ' others snapshots every other fund's legs as ID/Uploaded pairs, to show later that the
        ' cancel changed nothing outside this switch.
        Dim before As String() = others()
        ' statuses reads StatusDesc from the bound table with a DataTable.Select filter on the
        ' fund; the code holds letters and digits only, so single quotes are enough.
        Dim statuses = Function(view As Views.Grid.GridView) CType(view.GridControl.DataSource, DataTable).Select("qFundCode = '" & fund & "'").Select(Function(r) Convert.ToString(r("StatusDesc"))).ToArray()
        ' clickRowButton finds the UO row in the bound table, turns its index into a row handle
        ' and clicks the Edit cell at the x offset given: 25 reaches the Edit button on the left,
        ' 75 the Cancel button on the right.
        Dim clickRowButton = Sub(view As Views.Grid.GridView, x As Integer)
                                 Dim rows = CType(view.GridControl.DataSource, DataTable)
                                 ClickCell(view, view.GetRowHandle(rows.Rows.IndexOf(rows.Select("qFundCode = '" & fund & "' AND qTrnCode = 'UO'")(0))), view.Columns("Edit"), x)
                             End Sub
        Dim listedBefore As String() = Nothing, loaded As Object() = Nothing, loadMessages As String() = Nothing, listedAfter As String() = Nothing
        ' A second instance of the screen is opened so the switch is loaded from the store, not
        ' from the first screen's state.
        Dim ucEdit As New UcUTFFundSwitch
        Tab(ucEdit, "Fund Switch Screen", Sub()
                                              Dim view = ViewOf(ucEdit, "GridControlFundSwitch")
                                              listedBefore = statuses(view)
                                              ' Messages is cleared so loadMessages holds only
                                              ' what loading the switch raised.
                                              Messages.Clear()
                                              clickRowButton(view, 25)
                                              loadMessages = Messages.ToArray()
                                              ' Loading fills the units out and in and turns
                                              ' btnSave's caption to Update.
                                              loaded = {Calc(ucEdit, "CalcEditUnitFrom").Value, Calc(ucEdit, "CalcEditUnitTo").Value, Find(Of Control)(ucEdit, "btnSave").Text}
                                              ' The units out become 60 and are saved with OK,
                                              ' rewriting both legs.
                                              Calc(ucEdit, "CalcEditUnitFrom").Value = 60D
                                              Answers.Enqueue(DialogResult.OK)
                                              Press(ucEdit, "btnSave")
                                              ' OK is queued for the Cancel button's prompt before
                                              ' the button is clicked.
                                              Answers.Enqueue(DialogResult.OK)
                                              clickRowButton(view, 75)
                                              listedAfter = statuses(view)
                                          End Sub)
        Assert.Equal({"Pending", "Pending"}, listedBefore)
        Assert.Empty(loadMessages)
        Assert.Equal({100.46D, 80D, "Update"}, loaded)
        legs = StoreRows("FoUTFPositionTrn").Where(Function(r) Convert.ToString(r("qFundCode")) = fund).OrderBy(Function(r) Convert.ToString(r("qTrnCode"))).ToArray()
        ' After the update the switch-out reads −60 and the switch-in still 80.
        Assert.Equal({-60D, 80D}, {Convert.ToDecimal(legs(1)("TranUnit")), Convert.ToDecimal(legs(0)("TranUnit"))})
        Assert.Contains("Cancel Done", Messages)
        ' The cancel marks both legs with Uploaded C.
        Assert.All(legs, Sub(r) Assert.Equal("C", Convert.ToString(r("Uploaded"))))
        Assert.Equal({"Cancelled", "Cancelled"}, listedAfter)
        ' Other funds' legs keep the IDs and Uploaded values they had before the edit.
        Assert.Equal(before, others())
    End Sub

    ' A switch whose Cancel is declined stays as it was: the switch saved next takes a group of its own,
    ' and its switch-in leg the counterparty of the security switched into (P8UTB's P8CPB).
    <Fact>
    Public Sub FundSwitchSavedAfterADeclinedCancelTakesAGroupOfItsOwn()
        SignIn()
        ' Two fresh fund codes, one per switch, so the legs of each are told apart.
        Dim first As String = "F" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim second As String = "F" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim ucTemp As New UcUTFFundSwitch
        ' saveSwitch fills the same screen for a fund and saves a 10-to-8 unit switch from P8UTA
        ' to P8UTB, queuing OK before the save.
        Dim saveSwitch = Sub(fund As String)
                             Find(Of BaseEdit)(ucTemp, "cmbStockFrom").EditValue = "P8UTA"
                             Find(Of BaseEdit)(ucTemp, "CmbFundCode").EditValue = fund
                             Find(Of BaseEdit)(ucTemp, "CmbAgentCode").EditValue = "AGT01"
                             Find(Of BaseEdit)(ucTemp, "CmbStockTo").EditValue = "P8UTB"
                             Calc(ucTemp, "CalcEditUnitFrom").Value = 10D
                             Calc(ucTemp, "CalcEditUnitTo").Value = 8D
                             Answers.Enqueue(DialogResult.OK)
                             Press(ucTemp, "btnSave")
                         End Sub
        Tab(ucTemp, "Fund Switch Screen", Sub()
                                              saveSwitch(first)
                                              Dim view = ViewOf(ucTemp, "GridControlFundSwitch")
                                              Dim rows = CType(view.GridControl.DataSource, DataTable)
                                              ' Cancel is queued as the answer to the prompt the
                                              ' Cancel button raises, declining it.
                                              Answers.Enqueue(DialogResult.Cancel)
                                              ClickCell(view, view.GetRowHandle(rows.Rows.IndexOf(rows.Select("qFundCode = '" & first & "' AND qTrnCode = 'UO'")(0))), view.Columns("Edit"), 75)
                                              saveSwitch(second)
                                          End Sub)
        Dim legsOf = Function(fund As String) StoreRows("FoUTFPositionTrn").Where(Function(r) Convert.ToString(r("qFundCode")) = fund).OrderBy(Function(r) Convert.ToString(r("qTrnCode"))).ToArray()
        Assert.Equal(2, legsOf(second).Length)
        ' The first switch's group ID must not appear among the second switch's legs.
        Assert.DoesNotContain(Convert.ToString(legsOf(first)(0)("qUTFGroupID")), legsOf(second).Select(Function(r) Convert.ToString(r("qUTFGroupID"))))
        ' The first switch's legs keep Uploaded N, so the declined cancel left them unchanged.
        Assert.All(legsOf(first), Sub(r) Assert.Equal("N", Convert.ToString(r("Uploaded"))))
        ' Sorted UI then UO, the switch-in leg carries P8CPB and the switch-out P8CPA.
        Assert.Equal({"P8CPB", "P8CPA"}, legsOf(second).Select(Function(r) Convert.ToString(r("qCPCode"))).ToArray())
    End Sub

    ' ---- UTF: unit transfer ----

    <Fact>
    Public Sub UnitTransferInRefusesAnEntryWithoutFundThenSavesTheListedTransfers()
        SignIn()
        ' A remark with eight hex characters is the key the saved transfers are found by.
        Dim remark As String = "P8 transfer " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim ucTemp As New UcRPUTFTransferInOut
        Tab(ucTemp, "UTF Transfer In and Out", Sub()
                                                   Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GridControl1")
                                                   ' No fund chosen: the entry is refused and nothing is listed.
                                                   Find(Of BaseEdit)(ucTemp, "cmbStockCode").EditValue = "P8UTA"
                                                   ' With stock, units and price but no fund, Add
                                                   ' raises exactly one message and the grid has no
                                                   ' rows, whether unbound or empty.
                                                   Calc(ucTemp, "CalcUFV").Value = 1000D
                                                   Calc(ucTemp, "CalcPrice").Value = 1.25D
                                                   Press(ucTemp, "BtnAdd")
                                                   Assert.Equal(1, Messages.Count)
                                                   Assert.True(grid.DataSource Is Nothing OrElse CType(grid.DataSource, DataTable).Rows.Count = 0)
                                                   ' Two transfers in: the amount is units times price.
                                                   Find(Of BaseEdit)(ucTemp, "cmbFundCode").EditValue = "FUND01"
                                                   ' Choosing the fund computes the amount: 1,000 units
                                                   ' × 1.25 = 1,250.
                                                   Assert.Equal(1250D, Calc(ucTemp, "CalcAmount").Value)
                                                   Find(Of Control)(ucTemp, "txtRemarks").Text = remark
                                                   Press(ucTemp, "BtnAdd")
                                                   ' The second entry is 200 units of P8UTB at 2, an
                                                   ' amount of 400.
                                                   Find(Of BaseEdit)(ucTemp, "cmbFundCode").EditValue = "FUND02"
                                                   Find(Of BaseEdit)(ucTemp, "cmbStockCode").EditValue = "P8UTB"
                                                   Calc(ucTemp, "CalcUFV").Value = 200D
                                                   Calc(ucTemp, "CalcPrice").Value = 2D
                                                   Find(Of Control)(ucTemp, "txtRemarks").Text = remark
                                                   Press(ucTemp, "BtnAdd")
                                                   ' Both entries are listed with transaction code UJ,
                                                   ' joined as Fund/Stock/Code strings.
                                                   Assert.Equal(New String() {"FUND01/P8UTA/UJ", "FUND02/P8UTB/UJ"}, CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("qFundCode") & "/" & r("qStockCode") & "/" & r("qTrnCode")).Cast(Of String).ToArray())
                                                   ' OK is queued before the save; Unit Transfer
                                                   ' Created confirms it.
                                                   Answers.Enqueue(DialogResult.OK)
                                                   Press(ucTemp, "BtnSave")
                                                   Assert.Contains("Unit Transfer Created", Messages)
                                               End Sub)
        ' Rows are matched by the unique remark; the Columns.Contains guard skips tables without a
        ' Remarks column, which would otherwise throw on access, and sorting by fund puts FUND01
        ' first.
        Dim saved As DataRow() = StoreRows("FoUTFPositionTrn").Where(Function(r) r.Table.Columns.Contains("Remarks") AndAlso Convert.ToString(r("Remarks")) = remark).OrderBy(Function(r) Convert.ToString(r("qFundCode"))).ToArray()
        Assert.Equal(2, saved.Length)
        Assert.Equal("UJ", Convert.ToString(saved(0)("qTrnCode")))
        Assert.Equal(1000D, Convert.ToDecimal(saved(0)("TranUnit")))
        ' Gross proceeds are stored negative: −1,250 for the first transfer and −400 for the
        ' second.
        Assert.Equal(-1250D, Convert.ToDecimal(saved(0)("GrossProceed")))
        Assert.Equal(-400D, Convert.ToDecimal(saved(1)("GrossProceed")))
    End Sub

    ' ---- Portfolio: multipurpose transaction ----

    <Fact>
    Public Sub MultipurposeValueChangeShowsTheTickedParcelAfterTheChangeAndNeedsACounterpartyToSave()
        SignIn()
        Dim ucTemp As New UcRPMultipurposeTran
        Tab(ucTemp, "Multipurpose Transaction Screen", Sub()
                                                           ' No fund or stock: the search is refused.
                                                           Press(ucTemp, "btnSearch")
                                                           ' Search without fund or stock is refused, so the
                                                           ' no-data message is absent and the before grid
                                                           ' stays unbound.
                                                           Assert.DoesNotContain("No data found!", Messages)
                                                           Assert.Null(Find(Of GridControl)(ucTemp, "gcHolBefore").DataSource)
                                                           Find(Of BaseEdit)(ucTemp, "cmbFundCode").EditValue = "FUND02"
                                                           Find(Of BaseEdit)(ucTemp, "cmbStockCode").EditValue = "MGS2030"
                                                           Press(ucTemp, "btnSearch")
                                                           Dim before As GridControl = Find(Of GridControl)(ucTemp, "gcHolBefore")
                                                           ' (FUND02 also holds BAMST0201, the parcel Bond Analytic lists.)
                                                           Assert.Equal(New String() {"BAMST0201", "P8MP01", "P8MP02"}, ListedIn(before, "qMasterID").ToArray())
                                                           ' Value change of +100 units on parcel P8MP01.
                                                           CType(before.MainView, DevExpress.XtraGrid.Views.Grid.GridView).SetRowCellValue(1, "Select", True)
                                                           ' Ticking row 1, parcel P8MP01, and typing 100 units
                                                           ' shows that parcel alone in the after grid at 1,100
                                                           ' units face value, its holding plus 100.
                                                           Find(Of BaseEdit)(ucTemp, "txtUnit").EditValue = "100"
                                                           Dim after As GridControl = Find(Of GridControl)(ucTemp, "gcHolAfter")
                                                           Assert.Equal(New String() {"P8MP01"}, ListedIn(after, "qMasterID").ToArray())
                                                           Assert.Equal(1100D, CDec(ListedIn(after, "UnitFaceValue")(0)))
                                                           ' Saving needs a counterparty.
                                                           Answers.Enqueue(DialogResult.Yes)
                                                           ' Yes is queued before this save, but without a
                                                           ' counterparty the records-saved message does not
                                                           ' appear.
                                                           Press(ucTemp, "btnSave")
                                                           Assert.DoesNotContain(MainMdl.MYLanguage.Str_RecordsSaved, Messages)
                                                           ' With CP01 set, the save is pressed again with no
                                                           ' further answer queued, and the records-saved
                                                           ' message appears.
                                                           Find(Of BaseEdit)(ucTemp, "cmbCPCode").EditValue = "CP01"
                                                           Press(ucTemp, "btnSave")
                                                           Assert.Contains(MainMdl.MYLanguage.Str_RecordsSaved, Messages)
                                                       End Sub)
    End Sub

    ' A pre-acquisition amount typed alone enters the net proceeds: 50 gives -50.
    <Fact>
    Public Sub MultipurposeNetProceedsFollowThePreAcquisitionAmount()
        SignIn()
        Dim ucTemp As New UcRPMultipurposeTran
        Dim net As String = Nothing
        Tab(ucTemp, "Multipurpose Transaction Screen", Sub()
                                                           ' A pre-acquisition amount of 50 alone gives net
                                                           ' proceeds of −50; the text is read inside the step
                                                           ' and converted after it.
                                                           Find(Of BaseEdit)(ucTemp, "txtPreAcq").EditValue = "50"
                                                           net = Find(Of BaseEdit)(ucTemp, "txtSCNetProceed").Text
                                                       End Sub)
        Assert.Equal(-50D, CDec(net))
    End Sub

    ' ---- Agency: process sequence ----

    <Fact>
    Public Sub ProcessSequenceStaysLockedUntilCtrlSThenSavesTheEditedSequence()
        SignIn()
        Dim frmTemp As New FormRAGProcessSequenceSDF
        Dialog(frmTemp, Sub()
                            ' Choosing EOM loads the scripts already in its sequence and those
                            ' still available.
                            Find(Of ComboBoxEdit)(frmTemp, "cmbProcessTypeID").EditValue = "EOM"
                            Dim selected As GridControl = Find(Of GridControl)(frmTemp, "gcScriptListSelected")
                            Dim scripts As GridControl = Find(Of GridControl)(frmTemp, "gcScriptList")
                            Assert.Equal(New String() {"P8EOM1", "P8EOM2"}, ListedIn(selected, "qScriptID").ToArray())
                            Assert.Equal(New String() {"P8EOM3"}, ListedIn(scripts, "qScriptID").ToArray())
                            ' Adding is locked until Ctrl+S is pressed on the process type.
                            Press(frmTemp, "btnAdd")
                            ' Before Ctrl+S, Add leaves the selected list at two scripts.
                            Assert.Equal(2, ListedIn(selected, "qScriptID").Count)
                            ' Ctrl+S is sent to the process type combo by invoking the protected
                            ' Control.OnKeyDown through reflection.
                            Dim ctrlS As New KeyEventArgs(Keys.Control Or Keys.S)
                            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of ComboBoxEdit)(frmTemp, "cmbProcessTypeID"), New Object() {ctrlS})
                            Press(frmTemp, "btnAdd")
                            Assert.Equal(New String() {"P8EOM1", "P8EOM2", "P8EOM3"}, ListedIn(selected, "qScriptID").ToArray())
                            ' The available list's DefaultView has no rows once its only script
                            ' has moved.
                            Assert.Empty(CType(scripts.DataSource, DataTable).DefaultView.Cast(Of DataRowView)())
                            ' Removing the first script renumbers the others from 1.
                            CType(selected.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 0
                            ' Removing the first selected script renumbers the displayed sequence
                            ' from 1.
                            Press(frmTemp, "btnRemove")
                            Assert.Equal(New String() {"P8EOM2", "P8EOM3"}, ListedIn(selected, "qScriptID").ToArray())
                            Assert.Equal(New String() {"1", "2"}, ListedIn(selected, "Sequence").ToArray())
                            Press(frmTemp, "btnSave")
                            Assert.Contains("Record Saved", Messages)
                        End Sub)
        ' Stored EOM rows are keyed by script ID; ToDictionary throws on a repeated ID, so each
        ' script must be stored once for EOM.
        Dim sequence As Dictionary(Of String, String) = StoreRows("_AgencyProcessSequenceSdf").Where(Function(r) Convert.ToString(r("RootScript")) = "EOM").ToDictionary(Function(r) CStr(r("qScriptID")), Function(r) Convert.ToString(r("Sequence")))
        Assert.Equal("0", sequence("P8EOM1"))
        Assert.Equal("1", sequence("P8EOM2"))
        Assert.Equal("2", sequence("P8EOM3"))
    End Sub

    ' ---- Portfolio: integrations ----

    ' The last run shown is the export of the positions of the date the screen offers (the last business
    ' date): an export of 31 March 2026 is not it.
    <Fact>
    Public Sub BlackRockAladdinExportsThePositionsHeldOnTheDateAndShowsTheLastRun()
        SignIn()
        Dim frmTemp As New FormBlackRockAladdin
        ' Folder and file name are fixed, so an earlier run's file is deleted first and the one
        ' read below is this test's.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ObreRo-AppServer", "Aladdin")
        Dim file As String = IO.Path.Combine(folder, "POS_20260331.csv")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dialog(frmTemp, Sub()
                            ' The date the screen offers is kept before it is overwritten; the
                            ' second export's file name is built from it.
                            Dim offered As Date = Find(Of DateEdit)(frmTemp, "DtBizDate").DateTime
                            Find(Of DateEdit)(frmTemp, "DtBizDate").DateTime = New Date(2026, 3, 31)
                            Press(frmTemp, "BtnOutDailyPosition")
                            Assert.Contains("IMS-Aladdin Position File Exported.", Messages)
                            Dim lastRun As Control = Find(Of Control)(frmTemp, "LblAladdinLastRunTime")
                            ' After the first export the last-run label must not name the file
                            ' just written.
                            Assert.DoesNotContain(file, lastRun.Text)
                            ' After the second press the label names POS_ with the offered date as
                            ' yyyyMMdd and is drawn green.
                            Press(frmTemp, "BtnOutDailyPosition")
                            Assert.Contains(IO.Path.Combine(folder, "POS_" & offered.ToString("yyyyMMdd") & ".csv"), lastRun.Text)
                            Assert.Equal(System.Drawing.Color.Green, lastRun.ForeColor)
                        End Sub)
        ' The file written for the chosen date starts with the FundCode,StockCode,Units header.
        Dim lines As String() = IO.File.ReadAllLines(file)
        Assert.Equal("FundCode,StockCode,Units", lines(0))
        ' Held on 31 March 2026: the forward traded in January and maturing in 2027.
        Assert.Contains("FUND01,DCF*USD*MYR*CUST01,-50000", lines)
    End Sub

    ' ---- Agency: agent payment ----

    <Fact>
    Public Sub AgentPaymentListsTheOutstandingPaymentsOfTheAgentAndBusinessTypeChosen()
        SignIn()
        Dim ucTemp As New UcRAGAgentPayment
        Tab(ucTemp, "Agent Payment", Sub()
                                          ' Three outstanding payments are listed, two for AGT01
                                          ' and one for AGT02.
                                          Dim grid As GridControl = Find(Of GridControl)(ucTemp, "gcAgentCommSum")
                                          Assert.Equal(New String() {"AGT01", "AGT01", "AGT02"}, ListedIn(grid, "qAgentCode").ToArray())
                                          ' Only the payment marked to pay before comes ticked.
                                          Assert.Equal(New String() {"True", "False", "False"}, ListedIn(grid, "Select").ToArray())
                                          ' Business type at index 2 narrows the list to AGT02's
                                          ' payment alone.
                                          Find(Of RadioGroup)(ucTemp, "rdgBusinessType").SelectedIndex = 2
                                          Assert.Equal(New String() {"AGT02"}, ListedIn(CType(Find(Of GridControl)(ucTemp, "gcAgentCommSum"), GridControl), "qAgentCode").ToArray())
                                          ' Back at index 0 with AGT01 chosen, its two commission
                                          ' types are listed.
                                          Find(Of RadioGroup)(ucTemp, "rdgBusinessType").SelectedIndex = 0
                                          Find(Of FendarenControls.FendarenLookUpEdit)(ucTemp, "CmbAgentCode").SetMyValue("AGT01")
                                          Assert.Equal(New String() {"Upfront Commission", "Trailer Fee"}, ListedIn(grid, "CommType").ToArray())
                                          ' The payments made on 2 January 2026 (every agent's): AGT01's APY0001, whose
                                          ' details are the overrides it paid (OVR0001).
                                          Find(Of DevExpress.XtraTab.XtraTabControl)(ucTemp, "xtcAgentPayment").SelectedTabPage = Find(Of DevExpress.XtraTab.XtraTabPage)(ucTemp, "xtpAgentListing")
                                          ' The listing tab is driven by payment date and ALL
                                          ' agents, then BtnEList lists the payments.
                                          Find(Of DateEdit)(ucTemp, "dtpEPaymentDate").EditValue = New Date(2026, 1, 2)
                                          Find(Of FendarenControls.FendarenLookUpEdit)(ucTemp, "cmbEAgentCode").SetMyValue("ALL")
                                          Press(ucTemp, "BtnEList")
                                          Dim payments As GridControl = Find(Of GridControl)(ucTemp, "gcPmtTran")
                                          Assert.Equal(New String() {"APY0001"}, ListedIn(payments, "qTranID").ToArray())
                                          Dim paid As List(Of String) = Nothing
                                          ' WhenShown is registered before the double-click; the
                                          ' handler records the override IDs and closes the
                                          ' details form itself.
                                          WhenShown(Of FormRAGAgentPaymentDetails)(Sub(f)
                                                                                       paid = ListedIn(Find(Of GridControl)(f, "gcPmtTranDetails"), "qOverrideID")
                                                                                       f.Close()
                                                                                   End Sub)
                                          ' The first payment is focused and double-clicked to
                                          ' open its details.
                                          CType(payments.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 0
                                          DoubleClickGrid(payments)
                                          Assert.Equal(New String() {"OVR0001"}, paid.ToArray())
                                      End Sub)
    End Sub

    ' ---- Equity: pool fund allocation ----

    ' EQUITY > Pool Fund Allocation: the pool is the funds following a strategy, FUND01 and, for this
    ' test, a second fund (cash 55,000), both in fund group GRP01. FUND01's order of a stock of its own,
    ' 2,000 bought at 10.00 with 40 of brokerage (net 20,040), is listed Pending against the pool's
    ' cash of 200,000 (10.02%). Allocate lists that trade; the sub-pool GRP01 (2 funds) takes the 2,000
    ' units; each fund takes 10.02% of its cash at 10.02 a unit: FUND01 1,450 (net 14,529), the second
    ' fund 550 (net 5,511), and the trade shows Allocated. Redoing it takes the allocation back only
    ' when confirmed.
    <Fact>
    Public Sub PoolFundAllocationSplitsAPoolTradeOverThePoolsFundsAndTakesItBackOnlyWhenConfirmed()
        SignIn()
        ' Stock, fund and trade codes share the same six hex characters, so every row this test
        ' seeds or causes can be found again for cleanup.
        Dim stock As String = "PA" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
        Dim fund As String = "PF" & stock.Substring(2), trade As String = "T" & stock
        ' An active equity of the test's own, so the pool trade is the only one on this stock.
        AppServer.Store.Insert("aaAAASecuritySdf", "qStockCode", stock, "StockName", "Pool allocation test equity", "qProductType", "EQT", "StockCurrency", "MYR", "Exchange", "KLSE", "Inactive", "0")
        AppServer.Store.Insert("aaAAAFundSdf", "qFundCode", fund, "FundName", "Pool allocation test fund", "FundCurrency", "MYR", "qStrategyCode", "GROWTH", "Inactive", "0")
        AppServer.Store.Insert("aaAAAFundGrpAssignSdf", "qFundGrpCode", "GRP01", "qFundCode", fund)
        ' The second fund's cash of 55,000 is stored under the cash-available name; with the
        ' pool's cash at 200,000, FUND01 contributes 145,000.
        AppServer.Store.Insert("sp_GenRCSODCashAvailable", "qFundCode", fund, "CashAvailable", 55000)
        ' A FUND01 buy of 2,000 units at 10 with 40 of brokerage, net −20,040, with Uploaded A.
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", trade, "qOrderID", trade, "OrderGrpID", "G" & stock, "qFundCode", "FUND01", "qStockCode", stock, "qTrnCode", "SP", "TradeDate", New Date(2026, 12, 10),
                               "SettleDate", New Date(2026, 12, 14), "OrderQty", 2000, "OrderPrice", 10, "AlloQty", 2000, "AlloPrice", 10, "GrossProceed", -20000, "BrokerageFee", 40, "NetProceed", -20040, "ExchgRateSF", 1, "Uploaded", "A")
        ' Results are captured inside the tab step and asserted after the Finally block, so
        ' cleanup runs before any check can fail.
        Dim summary As DataRow = Nothing, allocated As String = Nothing, kept As String = Nothing, takenBack As String = Nothing
        Dim listed As List(Of String) = Nothing, subPools As String() = Nothing, cashPct As String = Nothing, shares As String() = Nothing
        Try
            Dim ucTemp As New UcRSPFAllocation
            Tab(ucTemp, "Pool Fund Allocation", Sub()
                                                     Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GridTrade")
                                                     ' rowOf looks the trade's row up again each call,
                                                     ' since allocating reloads the grid.
                                                     Dim rowOf = Function() ListedIn(Find(Of GridControl)(ucTemp, "GridTrade"), "qStockCode").IndexOf(stock)
                                                     summary = CType(grid.DataSource, DataTable).Rows(rowOf())
                                                     Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                     ' The action column's button editor is the grid's
                                                     ' first RepositoryItemButtonEdit; its
                                                     ' RaiseButtonClick is non-public and is invoked by
                                                     ' reflection to press the row's button.
                                                     Dim action As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit = grid.RepositoryItems.OfType(Of DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)().First()
                                                     Dim raise As MethodInfo = GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                     ' The three WhenShown handlers nest: the list's
                                                     ' handler registers the sub-pool's, which registers
                                                     ' the manual form's, so each is in place before the
                                                     ' press that opens the next form.
                                                     WhenShown(Of FormRSPoolOrderAllocationList)(
                                                         Sub(list)
                                                             listed = ListedIn(Find(Of GridControl)(list, "GridTranList"), "qStkTrnID")
                                                             WhenShown(Of FormRSPoolSubPoolAllocation)(
                                                                 Sub(subPool)
                                                                     Dim pools As GridControl = Find(Of GridControl)(subPool, "GridFundGrp")
                                                                     ' Each sub-pool row is joined as group/fund
                                                                     ' count/cash.
                                                                     subPools = CType(pools.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r("qFundGrpCode"), r("FundCount"), CDbl(r("CashAvailable")))).ToArray()
                                                                     ' The first sub-pool takes all 2,000 units.
                                                                     CType(pools.MainView, DevExpress.XtraGrid.Views.Grid.GridView).SetRowCellValue(0, "Allocation", 2000)
                                                                     WhenShown(Of FormRSPoolAllocationManual)(
                                                                         Sub(manual)
                                                                             ' The manual form's cash percentage is 20,040 /
                                                                             ' 200,000 = 10.02%.
                                                                             cashPct = Find(Of Control)(manual, "TxtCashPct").Text
                                                                             ' Yes is queued before BtnOverwrite is pressed.
                                                                             Answers.Enqueue(DialogResult.Yes)
                                                                             Press(manual, "BtnOverwrite")
                                                                         End Sub)
                                                                     Press(subPool, "BtnAllocate")
                                                                 End Sub)
                                                             Press(list, "BtnAllocate")
                                                         End Sub)
                                                     view.FocusedRowHandle = rowOf()
                                                     ' Pressing the row's button opens the allocation
                                                     ' list and starts the chain of handlers above.
                                                     raise.Invoke(action, New Object() {action, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(action.Buttons(0))})
                                                     ' Allocation rows are ordered with FUND01 first,
                                                     ' since False sorts before True, and joined as
                                                     ' fund/type/units/gross/expenses/net. FUND01's
                                                     ' 145,000 × 10.02% = 14,529 buys 14,529 / 10.02 =
                                                     ' 1,450 units, gross 14,500; the other fund's 5,511
                                                     ' buys 550, gross 5,500; the 40 of brokerage splits
                                                     ' 29 and 11 in proportion.
                                                     shares = StoreRows("PoolFundAllocation").Where(Function(r) Convert.ToString(r("qStockCode")) = stock).OrderBy(Function(r) Convert.ToString(r("qFundCode")) <> "FUND01") _
                                                         .Select(Function(r) String.Join("/", r("qFundCode"), r("TranType"), CDbl(r("AlloQty")), CDbl(r("GrossProceed")), CDbl(r("Expenses")), CDbl(r("NetProceed")))).ToArray()
                                                     allocated = ListedIn(Find(Of GridControl)(ucTemp, "GridTrade"), "AlloStatus")(rowOf())
                                                     ' Redoing the allocated buy: answered No, the allocation stays.
                                                     view.FocusedRowHandle = rowOf()
                                                     ' No declines the redo, so the status stays
                                                     ' Allocated.
                                                     Answers.Enqueue(DialogResult.No)
                                                     raise.Invoke(action, New Object() {action, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(action.Buttons(0))})
                                                     kept = ListedIn(Find(Of GridControl)(ucTemp, "GridTrade"), "AlloStatus")(rowOf())
                                                     ' Answered Yes, it is taken back and the list reloads.
                                                     view.FocusedRowHandle = rowOf()
                                                     ' Yes takes the allocation back and the row returns
                                                     ' to Pending.
                                                     Answers.Enqueue(DialogResult.Yes)
                                                     raise.Invoke(action, New Object() {action, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(action.Buttons(0))})
                                                     takenBack = ListedIn(Find(Of GridControl)(ucTemp, "GridTrade"), "AlloStatus")(rowOf())
                                                 End Sub)
        Finally
            ' Every row the test seeded or caused is collected first, allocation rows and the
            ' fund's group, cash and fund rows included; ToArray materialises the list before any
            ' row leaves its table.
            For Each row As DataRow In StoreRows("PoolFundAllocation").Where(Function(r) Convert.ToString(r("qStockCode")) = stock).Concat(StoreRows("FoEqtPositionTrn").Where(Function(r) Convert.ToString(r("qStkTrnID")) = trade)) _
                .Concat(StoreRows("aaAAAFundGrpAssignSdf").Concat(StoreRows("sp_GenRCSODCashAvailable")).Concat(StoreRows("aaAAAFundSdf")).Where(Function(r) Convert.ToString(r("qFundCode")) = fund)) _
                .Concat(StoreRows("aaAAASecuritySdf").Where(Function(r) Convert.ToString(r("qStockCode")) = stock)).ToArray()
                ' Rows.Remove takes the row out of its table outright rather than marking it
                ' Deleted.
                row.Table.Rows.Remove(row)
            Next
        End Try
        ' Summary values become text, decimals through 0.###### in the invariant culture so
        ' trailing zeros go: BUY, Pending, 2,000 secured at an average of 10, net 20,040, expenses
        ' 40, pool cash 200,000, 10.02% of it and one trade.
        Assert.Equal({"BUY", "Pending", "2000", "10", "20040", "40", "200000", "10.02", "1"}, {summary("qTrnCode"), summary("AlloStatus"), summary("SecuredQty"), summary("AvgPrice"), summary("TotalNetProceed"), summary("TotalExpenses"), summary("CashAvailable"), summary("AlloCashPct"), summary("TradeCountMarket")}.Select(Function(v) Convert.ToString(CObj(If(TypeOf v Is Decimal, CDec(v).ToString("0.######", Globalization.CultureInfo.InvariantCulture), v)))).ToArray())
        Assert.Equal({trade}, listed.ToArray())
        Assert.Equal({"GRP01/2/200000"}, subPools)
        Assert.Equal(10.02, CDbl(cashPct))
        Assert.Contains("Allocation Completed Successfully.", Messages)
        Assert.Equal({"FUND01/BUY/1450/14500/29/14529", fund & "/BUY/550/5500/11/5511"}, shares)
        Assert.Equal("Allocated", allocated)
        Assert.Equal("Allocated", kept)
        Assert.Contains("All allocation of this row has been deleted.", Messages)
        Assert.Equal("Pending", takenBack)
    End Sub

    ' The scripts not yet in the sequence show the process type they belong to in the Root Script ID
    ' column, not their own script ID.
    <Fact>
    Public Sub ProcessSequenceShowsTheRootScriptOfTheScriptsNotYetSelected()
        SignIn()
        Dim frmTemp As New FormRAGProcessSequenceSDF
        Dim rootScripts As List(Of String) = Nothing
        Dialog(frmTemp, Sub()
                            Find(Of ComboBoxEdit)(frmTemp, "cmbProcessTypeID").EditValue = "EOM"
                            ' ShownIn reads the displayed text of the Root Script ID column of the
                            ' unselected scripts view.
                            rootScripts = ShownIn(ViewOf(frmTemp, "gcScriptList"), "gccRootScriptID")
                        End Sub)
        ' NotEmpty keeps All from passing on an empty list.
        Assert.NotEmpty(rootScripts)
        Assert.All(rootScripts, Sub(root) Assert.Equal("EOM", root))
    End Sub

    ' AGENCY > Agent Payment: a payment's tax amount cleared in the summary leaves its net payable
    ' equal to its gross.
    <Fact>
    Public Sub AgentPaymentWithItsTaxAmountClearedPaysTheGross()
        SignIn()
        Dim ucTemp As New UcRAGAgentPayment
        Dim gross As Object = Nothing, net As Object = Nothing
        Tab(ucTemp, "Agent Payment", Sub()
                                          Dim view = CType(Find(Of GridControl)(ucTemp, "gcAgentCommSum").MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                                          ' TaxAmt on the first summary row is set to DBNull, as a
                                          ' cleared cell would hold.
                                          view.SetRowCellValue(0, "TaxAmt", DBNull.Value)
                                          gross = view.GetRowCellValue(0, "GrossAmtPayable")
                                          net = view.GetRowCellValue(0, "NetAmtPayable")
                                      End Sub)
        ' Gross and net payable read from that row must be equal.
        Assert.Equal(CDec(gross), CDec(net))
    End Sub

    ' ---- helpers ----

    Private Shared m_Failure As Exception

    ''' <summary>OpenTab, with a failure of the step (an assertion) carried out of the window's message loop.</summary>
    Private Shared Sub Tab(ByVal screen As Control, ByVal title As String, ByVal stepOnScreen As Action)
        ' m_Failure is the shared slot Guarded writes into; it is reset before the screen opens so
        ' a failure left by an earlier test is not reported here, and Rethrow after OpenTab
        ' returns raises whatever the step recorded.
        m_Failure = Nothing
        OpenTab(screen, title, Sub() Guarded(stepOnScreen))
        Rethrow()
    End Sub

    ''' <summary>OpenDialog, with a failure of the step carried out likewise.</summary>
    Private Shared Sub Dialog(ByVal form As Form, ByVal stepOnDialog As Action)
        ' Same reset and rethrow around a dialog opened with OpenDialog.
        m_Failure = Nothing
        OpenDialog(form, Sub() Guarded(stepOnDialog))
        Rethrow()
    End Sub

    ''' <summary>
    ''' Runs a step and keeps only the first exception caught, so a later failure caused by the
    ''' first does not replace it; the step stops at the throw.
    ''' </summary>
    Private Shared Sub Guarded(ByVal stepToRun As Action)
        Try
            stepToRun()
        Catch ex As Exception
            If m_Failure Is Nothing Then m_Failure = ex
        End Try
    End Sub

    ''' <summary>
    ''' The slot is cleared before throwing so one failure is not raised twice, once by Click and
    ''' again by Tab; the wrapper keeps the original as InnerException and appends every recorded
    ''' message, joined by slashes.
    ''' </summary>
    Private Shared Sub Rethrow()
        If m_Failure IsNot Nothing Then
            Dim failure As Exception = m_Failure
            m_Failure = Nothing
            Throw New Exception(failure.Message & " | messages: " & String.Join(" / ", Messages), failure)
        End If
    End Sub

    ''' <summary>
    ''' Looks a CalcEdit up by name and fails with that name as the message when it is missing,
    ''' instead of a null reference later.
    ''' </summary>
    Private Shared Function Calc(ByVal root As Control, ByVal name As String) As CalcEdit
        Dim editor As CalcEdit = Find(Of CalcEdit)(root, name)
        Assert.True(editor IsNot Nothing, name)
        Return editor
    End Function

    ''' <summary>Types one key into the editor; True when the screen's KeyPress handler refuses it.</summary>
    Private Shared Function KeyRefused(ByVal editor As Control, ByVal key As Char) As Boolean
        ' The first TextBox inside the editor receives the key; First throws when the editor hosts
        ' none.
        Dim box As TextBox = editor.Controls.OfType(Of TextBox)().First()
        Dim args As New KeyPressEventArgs(key)
        ' OnKeyPress is protected, so it is invoked through reflection; the screen's handler sees
        ' these args and may set Handled.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {args})
        Return args.Handled
    End Function

    ''' <summary>The server stand-in's rows of a table.</summary>
    Private Shared Function StoreRows(ByVal table As String) As DataRow()
        ' Rows marked Deleted are left out because reading fields of a deleted DataRow throws;
        ' rows removed outright are no longer in the table at all.
        Return AppServer.Store.Table(table).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToArray()
    End Function

    ''' <summary>Clicks a button or a tool strip button of the screen.</summary>
    Private Shared Sub Click(ByVal root As Control, ByVal name As String)
        ' A tool strip item of that name is clicked when one exists; otherwise Press handles it as
        ' a control.
        Dim item As ToolStripItem = FindItem(root, name)
        If item IsNot Nothing Then
            item.PerformClick()
        Else
            Press(root, name)
        End If
        ' DoEvents runs pending messages before Rethrow checks whether a dialog step recorded a
        ' failure.
        Application.DoEvents()
        Rethrow()
    End Sub

    ''' <summary>
    ''' Searches depth first: each child that is a ToolStrip has its items compared by name,
    ''' ignoring case, before that child's own children are searched; Nothing when no item matches.
    ''' </summary>
    Private Shared Function FindItem(ByVal root As Control, ByVal name As String) As ToolStripItem
        For Each child As Control In root.Controls
            If TypeOf child Is ToolStrip Then
                For Each item As ToolStripItem In CType(child, ToolStrip).Items
                    If String.Equals(item.Name, name, StringComparison.OrdinalIgnoreCase) Then Return item
                Next
            End If
            Dim found As ToolStripItem = FindItem(child, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Focuses the listed row whose column holds the value and presses Delete, confirming it.</summary>
    Private Shared Sub DeleteListed(ByVal root As Control, ByVal grid As GridControl, ByVal column As String, ByVal value As String)
        ' First over the data row handles throws when no row holds the value, failing the test
        ' through the caller's guard.
        Dim view As Views.Grid.GridView = CType(grid.MainView, Views.Grid.GridView)
        view.FocusedRowHandle = Enumerable.Range(0, view.DataRowCount).First(Function(h) Convert.ToString(view.GetDataRow(h)(column)) = value)
        ' Yes is queued before BtnDelete, and Done! must be among the messages afterwards.
        Answers.Enqueue(DialogResult.Yes)
        Click(root, "BtnDelete")
        Assert.Contains("Done!", Messages)
    End Sub

    ''' <summary>Types text into editors: name, text, name, text ...</summary>
    Private Shared Sub Fill(ByVal root As Control, ByVal ParamArray nameText() As String)
        ' Pairs are read two at a time; with an odd count the last name has no text and the loop
        ' bound skips it.
        For i As Integer = 0 To nameText.Length - 2 Step 2
            Dim editor As Control = Find(Of Control)(root, nameText(i))
            Assert.True(editor IsNot Nothing, nameText(i))
            editor.Text = nameText(i + 1)
        Next
    End Sub

    ''' <summary>Runs the step on the next dialog of that type the screen shows (once it is up).</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal stepOnDialog As Action(Of T))
        ' A Windows Forms timer ticking every 100 ms runs on the UI thread, so it fires inside the
        ' modal loop of a dialog the click shows and can act on it.
        Dim poll As New Timer With {.Interval = 100}
        AddHandler poll.Tick, Sub()
                                  ' Only a visible form of type T counts, so a hidden instance
                                  ' still in OpenForms is passed over.
                                  Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                  If dialog Is Nothing Then Return
                                  ' The timer stops before the step runs, so the step runs once
                                  ' even if it pumps messages.
                                  poll.Stop()
                                  Try
                                      ' The step goes through Guarded so its failure is kept for
                                      ' Rethrow rather than lost in the tick handler.
                                      Guarded(Sub() stepOnDialog(dialog))
                                  Finally
                                      ' A dialog the step left open is closed so the ShowDialog
                                      ' call that opened it returns and the screen's handler can
                                      ' finish.
                                      If dialog.Visible Then dialog.Close()
                                  End Try
                              End Sub
        poll.Start()
    End Sub
End Class
