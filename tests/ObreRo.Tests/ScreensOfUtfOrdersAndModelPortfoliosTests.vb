' Drives the UTF price, order, grouping, booking and corporate event screens, along with the
' counter party, covenant, agent share, model portfolio, commission, principal and control person
' screens. Each test signs in and opens one screen in a tab or dialog. It fills the editors,
' presses buttons or invokes handlers, then checks the messages shown and the rows read back
' through FendarenServices or directly from AppServer.Store tables. Values seen while the screen
' is open are captured into locals inside the OpenTab or OpenDialog action and asserted only after
' that action returns. A form opened by a press is handled by a WhenShown callback registered
' before that press, and confirmations are answered by DialogResults queued on Answers first.
' Tests that insert their own rows delete them in a Finally block, while the others keep runs
' apart with dates or codes made unique per run; the shared "_Setting" row EODCompleted_OP_UW is
' switched only for the duration of a step and then put back.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

' The screens opened by the ribbon handlers of FormOnePortfolioMain.UTFAndUploadItems.vb, each created as its handler
' creates it, driven through its own editors and buttons against the application server stand-in.
Public Class ScreensOfUtfOrdersAndModelPortfoliosTests

    ' A value date of its own per run, so rows saved by one run are not met by the next.
    Private Shared Function UniqueDate() As Date
        ' Random.Next excludes its upper bound, so the result lies 0 to 2999 days after the fixed
        ' base date, a spread of a little over eight years; two runs only meet on the same date
        ' when both draws happen to be equal.
        Return New Date(2030, 1, 1).AddDays(New Random().Next(0, 3000))
    End Function

    ''' <summary>
    ''' Looks the strip up by control name under root and the button by its key in Items;
    ''' PerformClick raises the button's Click as a user click would. A button name that is not in
    ''' Items yields Nothing from the key lookup, so the click throws and the test fails at this
    ''' point.
    ''' </summary>
    Private Shared Sub PressTool(ByVal root As Control, ByVal stripName As String, ByVal buttonName As String)
        Find(Of ToolStrip)(root, stripName).Items(buttonName).PerformClick()
    End Sub

    ''' <summary>
    ''' Covers the new-row guard, the rows created for every fund house, the save of one price pair
    ''' per row, the per-fund-house row lists, the search by fund house and the enquiry by date
    ''' range.
    ''' </summary>
    <Fact>
    Public Sub UtfStockPriceAddsRowsForEachFundSavesThePricesAndListsThemAgain()
        ' SignIn comes first in every test, before any screen is constructed or opened.
        SignIn()
        Dim oUC As New ObreRo.UcUTFStockPrice
        Dim valueDate As Date = UniqueDate()
        ' These locals are written inside the OpenTab action and asserted after it returns; each
        ' starts as Nothing, so an assertion on one fails with a null reference if the step that
        ' fills it never ran.
        Dim listed As DataTable = Nothing, fundHouseRows As List(Of String) = Nothing
        Dim savedCodes As New List(Of String), listedFH5R As List(Of String) = Nothing, enquiryFH5 As List(Of String) = Nothing
        OpenTab(oUC, "UTF Stock Price", Sub()
                                            ' The value date is set before any rows are created,
                                            ' because the rows saved below are looked up again by
                                            ' this same date at the end of the test.
                                            Find(Of DateEdit)(oUC, "dtpValueDate").EditValue = valueDate
                                            ' A new row needs a fund house.
                                            Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbIFundHouse").SetMyValue("")
                                            ' With the fund house blank, btnNew adds no rows and
                                            ' only shows the guard message asserted on the next
                                            ' line.
                                            Press(oUC, "btnNew")
                                            Assert.Contains("Please select Fund House before add new row.", Messages)
                                            Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbIFundHouse").SetMyValue("ALL")
                                            ' With "ALL" chosen, btnNew fills the grid with one
                                            ' row per UTF of every fund house, which is why at
                                            ' least two rows are required before the prices are
                                            ' typed in.
                                            Press(oUC, "btnNew")
                                            Dim rows As DataTable = CType(Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gcFundPrice").DataSource, DataTable)
                                            Assert.True(rows.Rows.Count >= 2)
                                            ' Row i gets a buy price of 1.25 + i and a redeem
                                            ' price of 1.2 + i, so row 0 holds 1.25/1.2 and row 1
                                            ' holds 2.25/2.2. The stock codes are kept in row
                                            ' order so that index i still matches its price when
                                            ' the stored rows are checked after the tab closes.
                                            For i As Integer = 0 To rows.Rows.Count - 1
                                                rows.Rows(i)("BuyPrice") = 1.25 + i
                                                rows.Rows(i)("RedeemPrice") = 1.2 + i
                                                savedCodes.Add(CStr(rows.Rows(i)("qStockCode")))
                                            Next
                                            ' After btnSave the grid's DataSource is read again;
                                            ' the assertions further down expect this table to be
                                            ' the prices of the date as listed back from the
                                            ' server, not the rows that were typed in.
                                            Press(oUC, "btnSave")
                                            listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gcFundPrice").DataSource, DataTable)
                                            ' One fund house's UTFs only: FHL01's UTF001 and UTF002; FH5's UTF5GRW, UTF5INC and UTF5MMF.
                                            Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbIFundHouse").SetMyValue("FHL01")
                                            Press(oUC, "btnNew")
                                            ' Each fund house's codes are sorted on their own and
                                            ' FH5's are appended after FHL01's, so the combined
                                            ' list must be exactly FHL01's two codes followed by
                                            ' FH5's three codes.
                                            fundHouseRows = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gcFundPrice"), "qStockCode").OrderBy(Function(c) c).ToList()
                                            Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbIFundHouse").SetMyValue("FH5")
                                            Press(oUC, "btnNew")
                                            fundHouseRows.AddRange(ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gcFundPrice"), "qStockCode").OrderBy(Function(c) c))
                                            ' Listed for one fund house, the prices of its UTFs only; the Enquiry, those of the dates asked too.
                                            Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbIFundHouse").SetMyValue("FH5R")
                                            ' In the default mode, a search on FH5R lists only
                                            ' that fund house's UTF, checked below as the single
                                            ' code UTF5RET.
                                            Press(oUC, "btnSearch")
                                            listedFH5R = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gcFundPrice"), "qStockCode")
                                            ' Index 1 of RGMode is the enquiry mode. Its start and
                                            ' end dates are both the run's value date, and it has
                                            ' its own fund house editor, cmbFundHouse, separate
                                            ' from cmbIFundHouse used above.
                                            Find(Of RadioGroup)(oUC, "RGMode").SelectedIndex = 1
                                            Find(Of DateEdit)(oUC, "dtpStartDate").EditValue = valueDate
                                            Find(Of DateEdit)(oUC, "dtpEndDate").EditValue = valueDate
                                            Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbFundHouse").SetMyValue("FH5")
                                            Press(oUC, "btnSearch")
                                            enquiryFH5 = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(oUC, "gcFundPrice"), "qStockCode").OrderBy(Function(c) c).ToList()
                                        End Sub)
        ' The single FH5R code is compared unsorted because exactly one row is expected.
        Assert.Equal({"UTF5RET"}, listedFH5R.ToArray())
        Assert.Equal({"UTF5GRW", "UTF5INC", "UTF5MMF"}, enquiryFH5.ToArray())
        ' No search in this test may have reported that no stock code was found.
        Assert.DoesNotContain("No Stock Code can be found.", Messages)
        Assert.Equal({"UTF001", "UTF002", "UTF5GRW", "UTF5INC", "UTF5MMF"}, fundHouseRows.ToArray())
        Assert.Contains("Saved!", Messages)
        ' Each saved code must now have exactly one stored price row for the value date. Its buy
        ' price must equal 1.25 + i, compared to six decimal places, because Assert.Equal for
        ' doubles with a precision rounds both values before comparing.
        For i As Integer = 0 To savedCodes.Count - 1
            Dim stored = FendarenServices.RadarUTFService.GetUnitPricesTrnbyStockValuedate(savedCodes(i), valueDate)
            Assert.Equal(1, stored.Rows.Count)
            Assert.Equal(1.25 + i, CDbl(stored(0).BuyPrice), 6)
        Next
        ' After saving, the screen lists the prices of that date again from the server.
        Assert.Equal(savedCodes.Count, listed.Rows.Count)
        Assert.Equal(1.25, CDbl(listed.Select("qStockCode = '" & savedCodes(0) & "'")(0)("BuyPrice")), 6)
    End Sub

    ''' <summary>
    ''' The entry form refuses a counter party with no name, then saves one with a name and TIN.
    ''' BRK01 is then duplicated through the wizard, and the list is refreshed to show both new
    ''' codes.
    ''' </summary>
    <Fact>
    Public Sub EInvoiceCounterPartyListAddsACounterPartyThroughItsEntryFormAndListsIt()
        SignIn()
        Dim UCCouterParty As ObreRo.UCEInvoiceCPList
        UCCouterParty = New ObreRo.UCEInvoiceCPList
        ' The code is "CP" followed by the last eight digits of the 18-digit tick count. Those
        ' digits run through a full cycle every ten seconds of clock time, which is enough to keep
        ' this code apart from earlier runs' rows.
        Dim code As String = "CP" & DateTime.Now.Ticks.ToString().Substring(10)
        ' -1 is a marker value: if the entry handler never runs, the count stays -1 and the later
        ' Assert.Equal(0, ...) fails instead of passing by default.
        Dim blockedMessages As Integer = -1
        Dim listed As DataTable = Nothing
        OpenTab(UCCouterParty, "E-Invoice Counter Party Screen",
                Sub()
                    ' This callback handles the entry form that the BtnNew1 press further down
                    ' shows; registering it first is what lets the test reach the form's editors.
                    WhenShown(Of ObreRo.FormEInvoiceCP)(
                        Sub(entry)
                            Find(Of TextEdit)(entry, "txtCPCode").Text = code
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CmbMSIC").SetMyValue("01111")
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CmbIdentity").SetMyValue("BRN")
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CmbCountryCode").SetMyValue("MYS")
                            ' The name is required: nothing is saved without it.
                            Press(entry, "BtnSave")
                            blockedMessages = Messages.Count
                            Assert.True(entry.Visible)
                            Find(Of MemoEdit)(entry, "txtCPName").Text = "Counter Party " & code
                            Find(Of TextEdit)(entry, "TxtTINNo").Text = "C2584563200"
                            Press(entry, "BtnSave")
                        End Sub)
                    ' BtnNew1 sits on the ToolStripMain of the GridUC inside the list screen, not
                    ' directly on the screen itself, so the press goes through the grid control.
                    PressTool(Find(Of ObreRo.GridUC)(UCCouterParty, "GridUC1"), "ToolStripMain", "BtnNew1")
                    ' The sample counter party BRK01 duplicates under a new code, every field copied.
                    Dim grid = Find(Of ObreRo.GridUC)(UCCouterParty, "GridUC1")
                    ' The row handle used is BRK01's position among the values ListedIn returns
                    ' for the column. This only works while those positions line up with the
                    ' view's row handles, as they do when the view is neither sorted nor grouped.
                    grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "CounterPartyCode").IndexOf("BRK01")
                    WhenShown(Of ObreRo.FormEInvoiceCounterPartyDuplicate)(
                        Sub(dup)
                            Find(Of TextEdit)(dup, "TxtDupNewCode").Text = "D" & code
                            Find(Of TextEdit)(dup, "TxtDupNewName").Text = "Beta Securities Duplicate"
                            Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(dup, "Wizard")
                            ' Next has to be pressed before Finish so that the wizard moves from
                            ' the page holding the new code and name to its final page.
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            WizardButton(wizard, wizard.FinishText).PerformClick()
                        End Sub)
                    ' ToolStripButton1 is the press that shows the duplicate wizard registered
                    ' above. Once it returns, the grid's DataSource is taken as the refreshed
                    ' list, which is expected to include both new codes.
                    PressTool(grid, "ToolStripMain", "ToolStripButton1")
                    listed = CType(grid._Grid.DataSource, DataTable)
                End Sub)
        ' The duplicate's first address line equals the sample BRK01's, which shows that fields
        ' not typed into the wizard were copied from the source.
        Assert.Equal("Jalan Raja Chulan", FendarenServices.RadarPortFolioService.GetEInvoiceCPByCPCode("D" & code)(0).Address1)
        Assert.Single(listed.Select("CounterPartyCode = 'D" & code & "'"))
        ' A zero here confirms that the blocked save shown earlier produced no message at all.
        Assert.Equal(0, blockedMessages)
        Dim stored = FendarenServices.RadarPortFolioService.GetEInvoiceCPByCPCode(code)
        Assert.Equal(1, stored.Rows.Count)
        Assert.Equal("Counter Party " & code, stored(0).CounterPartyName)
        Assert.Equal("C2584563200", stored(0).TIN)
        ' The stored key-in user is the one the test signed in as.
        Assert.Equal("admin", stored(0).KeyInBy)
        Assert.Single(listed.Select("CounterPartyCode = '" & code & "'"))
    End Sub

    ''' <summary>
    ''' An enquiry over a two-day range lists both orders with their Select box cleared; narrowing
    ''' the transaction type to "Purchase" lists only the first order.
    ''' </summary>
    <Fact>
    Public Sub UtfDealEntryEnquiryListsTheOrdersOfTheDatesAndTransactionType()
        SignIn()
        Dim uc As New ObreRo.UCRPUTFDealEntryScr
        Dim all As DataTable = Nothing
        Dim purchases As DataTable = Nothing
        OpenTab(uc, "UTF Deal Entry Screen",
                Sub()
                    Find(Of DateEdit)(uc, "dtpEStartDate").EditValue = New Date(2026, 2, 16)
                    Find(Of DateEdit)(uc, "dtpEEndDate").EditValue = New Date(2026, 2, 17)
                    ' btnEnquiry rebuilds the grid's DataSource, so each table is read straight
                    ' after its own press and before the next filter is changed.
                    Press(uc, "btnEnquiry")
                    all = CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcOrderList").DataSource, DataTable)
                    Find(Of ComboBoxEdit)(uc, "cmbETrnCode").Text = "Purchase"
                    Press(uc, "btnEnquiry")
                    purchases = CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcOrderList").DataSource, DataTable)
                End Sub)
        ' Neither enquiry may show any message, including one about an empty result.
        Assert.Empty(Messages)
        Assert.Equal({"UTFTRNP901", "UTFTRNP902"}, all.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qUTFTrnID"))).OrderBy(Function(id) id).ToArray())
        ' Every listed row comes back with its Select column false, so no order is ticked when an
        ' enquiry loads.
        Assert.All(all.Rows.Cast(Of DataRow), Sub(r) Assert.False(CBool(r("Select"))))
        Assert.Equal({"UTFTRNP901"}, purchases.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qUTFTrnID"))).ToArray())
    End Sub

    ''' <summary>
    ''' Adding a rate with no benchmark puts nothing on the grid. With a benchmark chosen, the rate
    ''' is added and saved, and then only the value date's rate can be read back.
    ''' </summary>
    <Fact>
    Public Sub SpecialIndexRateAddsRatesSavesThemAndListsTheDateAgain()
        SignIn()
        Dim UCRSPSetting As New ObreRo.UCSpIndexIntRate
        Dim valueDate As Date = UniqueDate()
        ' The benchmark code ends in the unique date's yyMMdd digits, so each run saves under a
        ' benchmark code of its own.
        Dim benchmark As String = "KLIBOR" & valueDate.ToString("yyMMdd")
        ' The text "not read" is a marker: Assert.Null below passes only if this variable was
        ' really overwritten by a null DataSource, not merely left unread.
        Dim blocked As Object = "not read"
        Dim listed As DataTable = Nothing
        OpenTab(UCRSPSetting, "Special Index Rate",
                Sub()
                    Find(Of DateEdit)(UCRSPSetting, "dtpStartDate").EditValue = valueDate
                    Find(Of DateEdit)(UCRSPSetting, "dtpEndDate").EditValue = valueDate
                    ' A rate needs its benchmark.
                    Find(Of FendarenControls.FendarenLookUpEdit)(UCRSPSetting, "cmbBenchmark").SetMyValue("")
                    Find(Of TextEdit)(UCRSPSetting, "txtRate").Text = "3.15"
                    ' With a blank benchmark, BtnAdd leaves the grid without a DataSource, which
                    ' is exactly what the Assert.Null below checks.
                    Press(UCRSPSetting, "BtnAdd")
                    blocked = Find(Of DevExpress.XtraGrid.GridControl)(UCRSPSetting, "gcSPRate").DataSource
                    Find(Of FendarenControls.FendarenLookUpEdit)(UCRSPSetting, "cmbBenchmark").SetMyValue(benchmark)
                    Press(UCRSPSetting, "BtnAdd")
                    ' Only the rate added on the line above is on the grid when this save runs;
                    ' the later assertions rely on that, expecting exactly one stored row.
                    Press(UCRSPSetting, "btnSave")
                    listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(UCRSPSetting, "gcSPRate").DataSource, DataTable)
                End Sub)
        Assert.Null(blocked)
        Assert.Contains("Saved!", Messages)
        ' Start and end dates are both the value date, so the query covers that single day and
        ' must return the one rate, 3.15, compared to six decimals.
        Dim stored = FendarenServices.CALSAVORateRefService.GetSpIndexRate(benchmark, valueDate, valueDate)
        Assert.Equal(1, stored.Rows.Count)
        Assert.Equal(3.15, CDbl(stored(0)("Rate")), 6)
        ' After saving, the screen lists the rates of the dates and benchmark chosen again.
        Assert.Single(listed.Select("qIndexBenchmark = '" & benchmark & "'"))
        ' A window from the next day to nine days later returns nothing, so the rate was stored
        ' for the value date alone and not spread across a date range.
        Assert.Empty(FendarenServices.CALSAVORateRefService.GetSpIndexRate(benchmark, valueDate.AddDays(1), valueDate.AddDays(9)).Rows)
    End Sub

    ''' <summary>
    ''' Refresh lists the transactions and exactly one of them is ticked. A save with no batch ID is
    ''' refused; after the ID is typed, only the ticked transaction gets it as its contract note.
    ''' </summary>
    <Fact>
    Public Sub BatchNoAllocationListsTransactionsAndGivesTheTickedOnesTheBatchId()
        SignIn()
        Dim ucBatchNoAlloc As New ObreRo.UCRPBatchNoAllocation
        ' "B9-" plus the last eight tick digits keeps this batch ID apart from batch IDs saved by
        ' earlier runs.
        Dim batchID As String = "B9-" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim tranID As String = Nothing
        Dim listedCount As Integer = 0
        Dim relisted As DataTable = Nothing
        OpenTab(ucBatchNoAlloc, "Batch No. Allocation",
                Sub()
                    Press(ucBatchNoAlloc, "btnRefresh")
                    Dim listed As DataTable = CType(Find(Of DevExpress.XtraGrid.GridControl)(ucBatchNoAlloc, "GridControlEdit").DataSource, DataTable)
                    listedCount = listed.Rows.Count
                    ' Picks the first non-empty transaction ID that occurs on exactly one row, so
                    ' that ticking it ticks one row only and the Assert.Single on the batch ID
                    ' below can hold. First throws, failing the test, if every ID is empty or
                    ' appears more than once.
                    tranID = listed.Rows.Cast(Of DataRow).Select(Function(r) r("qEventTrxID").ToString()).Where(Function(id) id <> "").GroupBy(Function(id) id).First(Function(g) g.Count() = 1).Key
                    ' The tick is written straight into the bound table's Select column rather
                    ' than clicked in the grid.
                    listed.Select("qEventTrxID = '" & tranID & "'")(0)("Select") = True
                    ' A batch ID is asked for unless it is assigned automatically.
                    Press(ucBatchNoAlloc, "BtnSave")
                    Find(Of TextEdit)(ucBatchNoAlloc, "txtBatchID").Text = batchID
                    Press(ucBatchNoAlloc, "BtnSave")
                    relisted = CType(Find(Of DevExpress.XtraGrid.GridControl)(ucBatchNoAlloc, "GridControlEdit").DataSource, DataTable)
                End Sub)
        Assert.True(listedCount >= 2)
        ' Exactly two messages, in order: the refusal, then the confirmation that names the typed
        ' batch ID.
        Assert.Equal({"Please insert self define Batch ID before save or check auto assign batch id.", "Transaction batch id updated as " & batchID}, Messages.ToArray())
        ' Only the ticked transaction takes the batch ID, and the screen lists it so.
        Assert.Equal(batchID, CStr(relisted.Select("qEventTrxID = '" & tranID & "'")(0)("ContractNote")))
        Assert.Single(relisted.Select("ContractNote = '" & batchID & "'"))
        ' Every row of the relisted table has its Select column false again, so the ticks are
        ' cleared by the save and relist.
        Assert.All(relisted.Rows.Cast(Of DataRow), Sub(r) Assert.False(CBool(r("Select"))))
    End Sub

    ''' <summary>
    ''' Saving a covenant without a code is refused; one with a code and branch is saved. The list
    ''' then shows every covenant, the new one among them.
    ''' </summary>
    <Fact>
    Public Sub CovenantListAddsACovenantThroughItsDetailsFormAndListsIt()
        SignIn()
        Dim ucLodCovenant As ObreRo.UcRAGLodCovenant
        ucLodCovenant = New ObreRo.UcRAGLodCovenant
        ' "COV" plus eight tick digits gives a covenant code that differs from run to run.
        Dim code As String = "COV" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim detailMessages As String() = Nothing
        Dim listed As DataTable = Nothing
        OpenTab(ucLodCovenant, "Agent's Covenant",
                Sub()
                    WhenShown(Of ObreRo.FormRAGLodCovenantDetails)(
                        Sub(details)
                            ' A covenant needs its code.
                            Press(details, "btnSave")
                            Find(Of TextEdit)(details, "txtCovenantCode").Text = code
                            Find(Of TextEdit)(details, "txtBranch").Text = "Kuala Lumpur"
                            Press(details, "btnSave")
                            ' The messages are copied while the details form is still open, so the
                            ' array holds exactly the refusal and the save confirmation.
                            detailMessages = Messages.ToArray()
                            ' The test closes the form itself after saving; the list grid below is
                            ' read once the BtnNew press that showed the form has returned.
                            details.Close()
                        End Sub)
                    PressTool(ucLodCovenant, "ToolStrip1", "BtnNew")
                    listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(ucLodCovenant, "Grid_Data").DataSource, DataTable)
                End Sub)
        Assert.Equal({"Please enter Covenant Code", "Data Save successfully"}, detailMessages)
        ' The filter is the new code with an empty second argument and must return exactly one
        ' stored covenant.
        Dim stored = FendarenServices.LodgementService.Lod_Covenants_GetByFilter(code, "")
        Assert.Equal(1, stored.Rows.Count)
        Assert.Equal("Kuala Lumpur", stored(0).Branch)
        Assert.Equal("admin", stored(0).LastKeyInBy)
        ' Back on the list, every covenant is listed, the new one among them.
        Assert.Single(listed.Select("CovenantCode = '" & code & "'"))
        ' Passing empty strings for both filters is taken as the full covenant list, so the list
        ' screen's row count must equal it.
        Assert.Equal(FendarenServices.LodgementService.Lod_Covenants_GetByFilter("", "").Rows.Count, listed.Rows.Count)
    End Sub

    ''' <summary>
    ''' A service call with no fund chosen is not recorded and shows nothing. With FUND01 chosen it
    ''' is saved with its caller, type and action flag, and the caller box is emptied afterwards.
    ''' </summary>
    <Fact>
    Public Sub ClientViewRecordsAServiceCallForTheFundAndClearsTheEntry()
        SignIn()
        Dim ucClientView As New ObreRo.UcUTFClientView
        ' The caller text is made unique per run and is later used as the key for finding the
        ' stored service row.
        Dim caller As String = "Caller " & DateTime.Now.Ticks.ToString().Substring(10)
        Dim blockedMessages As Integer = -1
        Dim callerAfter As String = Nothing
        OpenTab(ucClientView, "Client View Screen",
                Sub()
                    Find(Of TextEdit)(ucClientView, "txtCaller").Text = caller
                    Find(Of ComboBoxEdit)(ucClientView, "cmbType").Text = "Tel"
                    ' Choosing the first item of the action combo is what the final assertion
                    ' reads back as ActionRequired = True.
                    Find(Of ComboBoxEdit)(ucClientView, "cmbActionRequired").SelectedIndex = 0
                    Find(Of MemoEdit)(ucClientView, "txtRemarks").Text = "Asked for the redemption proceeds"
                    ' With no fund chosen nothing is recorded.
                    Find(Of FendarenControls.FendarenLookUpEdit)(ucClientView, "CmbFundCode").SetMyValue("")
                    Press(ucClientView, "btnSave")
                    ' Zero messages here means the save pressed without a fund was refused without
                    ' any prompt.
                    blockedMessages = Messages.Count
                    Find(Of FendarenControls.FendarenLookUpEdit)(ucClientView, "CmbFundCode").SetMyValue("FUND01")
                    Press(ucClientView, "btnSave")
                    ' The caller box is read after the successful save and must be empty, which
                    ' shows the entry was cleared.
                    callerAfter = Find(Of TextEdit)(ucClientView, "txtCaller").Text
                End Sub)
        Assert.Equal(0, blockedMessages)
        Assert.Equal({"Service Saved"}, Messages.ToArray())
        Assert.Equal("", callerAfter)
        ' The row is read straight from the aaServiceView table in AppServer.Store, filtered on
        ' the unique caller, so exactly one match is expected.
        Dim stored As DataRow() = AppServer.Store.Table("aaServiceView").Select("Caller = '" & caller & "'")
        Assert.Single(stored)
        Assert.Equal("FUND01", CStr(stored(0)("qFundCode")))
        Assert.Equal("Tel", CStr(stored(0)("Type")))
        Assert.True(CBool(stored(0)("ActionRequired")))
    End Sub

    ''' <summary>
    ''' Shares of 0.6 and 0.3 total 0.9, so the first save is refused. Adding 0.1 brings the total
    ''' to 1.0 and the second save stores three rows under the new category.
    ''' </summary>
    <Fact>
    Public Sub AgentPairSpecialSavesEntitledAgentsOnlyWhenTheirSharesMakeAHundredPercentAndListsThem()
        SignIn()
        Dim UCRMpairSpecial As ObreRo.UcRAGAgentMasterSpecialSdf
        UCRMpairSpecial = New ObreRo.UcRAGAgentMasterSpecialSdf
        ' "C9" plus eight tick digits gives a commission category of its own for each run, so the
        ' stored rows and list rows can be counted exactly.
        Dim category As String = "C9" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim entryMessages As String() = Nothing
        Dim listed As DataTable = Nothing
        OpenTab(UCRMpairSpecial, "Agent Pair Special",
                Sub()
                    WhenShown(Of ObreRo.FormRAGAgentMasterSpecialSdf)(
                        Sub(entry)
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbCommAssetClass").SetMyValue("UTF")
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbFundCommCat").SetMyValue(category)
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbBaseAgent").SetMyValue("AGT01")
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbCalcBasis").SetMyValue("NAV")
                            Find(Of CalcEdit)(entry, "calcAgencyRate").EditValue = 0.35
                            ' Each pair is an entitled agent and its override rate, and each is
                            ' entered through the editors and added with btnAdd.
                            For Each share In {Tuple.Create("AGT01", 0.6), Tuple.Create("AGT02", 0.3)}
                                Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbEntitledAgent").SetMyValue(share.Item1)
                                Find(Of CalcEdit)(entry, "CalcOvrRate").EditValue = share.Item2
                                Press(entry, "btnAdd")
                            Next
                            ' 90% shared out: nothing is saved.
                            Press(entry, "btnSave")
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbEntitledAgent").SetMyValue("AGT91")
                            Find(Of CalcEdit)(entry, "CalcOvrRate").EditValue = 0.1
                            ' 0.6 + 0.3 + 0.1 = 1.0, so this save meets the 100% rule that refused
                            ' the earlier one.
                            Press(entry, "btnAdd")
                            Press(entry, "btnSave")
                            entryMessages = Messages.ToArray()
                        End Sub)
                    PressTool(UCRMpairSpecial, "ToolStrip1", "BtnNew")
                    listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(UCRMpairSpecial, "Grid_Data").DataSource, DataTable)
                End Sub)
        ' Two messages in total: the refusal at 90%, and one from the successful save whose text
        ' is not checked.
        Assert.Equal(2, entryMessages.Length)
        Assert.Equal("Total Agent's Sharing Rate NOT EQUAL to 100%. Please Check!", entryMessages(0))
        Dim stored = FendarenServices.SDFCPService.GetMasterAgentSpecialByBaseAgent("AGT01", "UTF", category)
        Assert.Equal({"AGT01", "AGT02", "AGT91"}, stored.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qAgentCode"))).OrderBy(Function(c) c).ToArray())
        ' Summed as Decimal, 0.6 + 0.3 + 0.1 is exactly 1, so an exact comparison with 1D is valid
        ' here.
        Assert.Equal(1D, stored.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("OverrideRate"))))
        Assert.All(stored.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(0.35D, CDec(r("AgencySharingRate"))))
        ' Each stored share carries the base agent AGT01 as its sub-agent code, whichever agent
        ' the share is for.
        Assert.All(stored.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("AGT01", CStr(r("qSubAgentCode"))))
        ' Back on the list, the three shares are listed.
        Assert.Equal(3, listed.Select("FundCommCat = '" & category & "'").Length)
    End Sub

    ' A share taken back into the editors and changed keeps the change when another row is
    ' double-clicked before Add: both changed shares are saved.
    <Fact>
    Public Sub AgentPairSpecialKeepsAShareBeingEditedWhenAnotherRowIsDoubleClicked()
        ' Two shares start at 0.5 each. AGT01 is double-clicked and changed to 0.7, then AGT02 is
        ' double-clicked before Add. AGT02 is then reset to 0.3, and the saved pair must be 0.7
        ' and 0.3.
        SignIn()
        Dim UCRMpairSpecial As New ObreRo.UcRAGAgentMasterSpecialSdf
        ' "E9" plus tick digits keeps this run's category apart from both other runs and the
        ' previous test.
        Dim category As String = "E9" & DateTime.Now.Ticks.ToString().Substring(10)
        OpenTab(UCRMpairSpecial, "Agent Pair Special",
                Sub()
                    WhenShown(Of ObreRo.FormRAGAgentMasterSpecialSdf)(
                        Sub(entry)
                            Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(entry, "gcAgentMstSpecial")
                            Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                            ' Focuses the row whose qAgentCode matches by scanning handles 0 to
                            ' RowCount - 1, then double-clicks the grid; First throws if the agent
                            ' is not listed.
                            Dim doubleClickShare = Sub(agent As String)
                                                       view.FocusedRowHandle = Enumerable.Range(0, view.RowCount).First(Function(h) CStr(view.GetRowCellValue(h, "qAgentCode")) = agent)
                                                       DoubleClickGrid(grid)
                                                   End Sub
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbCommAssetClass").SetMyValue("UTF")
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbFundCommCat").SetMyValue(category)
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbBaseAgent").SetMyValue("AGT01")
                            Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbCalcBasis").SetMyValue("NAV")
                            Find(Of CalcEdit)(entry, "calcAgencyRate").EditValue = 0.35
                            ' Both agents are added at 0.5, so the starting total is already 1.0.
                            For Each agent In {"AGT01", "AGT02"}
                                Find(Of FendarenControls.FendarenLookUpEdit)(entry, "cmbEntitledAgent").SetMyValue(agent)
                                Find(Of CalcEdit)(entry, "CalcOvrRate").EditValue = 0.5
                                Press(entry, "btnAdd")
                            Next
                            doubleClickShare("AGT01")
                            ' AGT01's rate is changed in the editors but btnAdd is not pressed
                            ' before the next double-click; the final assertion expects 0.7 for
                            ' AGT01 all the same.
                            Find(Of CalcEdit)(entry, "CalcOvrRate").EditValue = 0.7
                            doubleClickShare("AGT02")
                            ' Adds AGT02 back as it was loaded by the double-click, and the next
                            ' double-click loads it into the editors again for its change to 0.3.
                            Press(entry, "btnAdd")
                            doubleClickShare("AGT02")
                            Find(Of CalcEdit)(entry, "CalcOvrRate").EditValue = 0.3
                            Press(entry, "btnAdd")
                            ' 0.7 + 0.3 = 1.0, so the save passes the 100% check and stores both
                            ' shares.
                            Press(entry, "btnSave")
                        End Sub)
                    PressTool(UCRMpairSpecial, "ToolStrip1", "BtnNew")
                End Sub)
        Dim stored = FendarenServices.SDFCPService.GetMasterAgentSpecialByBaseAgent("AGT01", "UTF", category)
        ' The rates are formatted with "0.0###" in the invariant culture, so 0.7 prints as "0.7"
        ' whatever the machine's decimal separator is.
        Assert.Equal({"AGT01:0.7", "AGT02:0.3"}, stored.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qAgentCode")) & ":" & CDec(r("OverrideRate")).ToString("0.0###", Globalization.CultureInfo.InvariantCulture)).OrderBy(Function(c) c).ToArray())
    End Sub

    ' With the agent comm category at its opening "ALL", a base agent typed is looked up among the
    ' agents of every category.
    <Fact>
    Public Sub AgentPairSpecialLooksUpABaseAgentTypedAmongAllCategories()
        ' Typing part of a base agent code and leaving the box loads matching agents from every
        ' category into the lookup, because the category is still at its opening value.
        SignIn()
        Dim UCRMpairSpecial As New ObreRo.UcRAGAgentMasterSpecialSdf
        Dim offered As DataTable = Nothing
        OpenTab(UCRMpairSpecial, "Agent Pair Special",
                Sub()
                    ' This is the screen's own CmbBaseAgent (with a capital C), not the
                    ' cmbBaseAgent on the entry form used in the tests above.
                    Dim baseAgent As LookUpEdit = Find(Of LookUpEdit)(UCRMpairSpecial, "CmbBaseAgent")
                    baseAgent.Focus()
                    baseAgent.Text = "AGT0"
                    ' Moving focus to TxtSearch makes the base agent box lose focus, and DoEvents
                    ' processes the queued focus messages so the lookup's data is loaded before
                    ' DataSource is read.
                    Find(Of Control)(UCRMpairSpecial, "TxtSearch").Focus()
                    Application.DoEvents()
                    offered = CType(baseAgent.Properties.DataSource, DataTable)
                End Sub)
        ' The partial text "AGT0" must bring AGT01 into the list offered by the lookup.
        Assert.Contains("AGT01", offered.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qAgentCode"))))
    End Sub

    ''' <summary>
    ''' The model overview lists both sample strategies. Double-clicking STRG91 opens its fund list,
    ''' titled with its code and name, which shows FUND01 and FUND02.
    ''' </summary>
    <Fact>
    Public Sub ModelPortfolioListsTheModelsAndOpensTheFundsOfTheOneDoubleClicked()
        SignIn()
        Dim UCModelPortfolio As New ObreRo.UcUTFModelPortfolioMain
        Dim overview As DataTable = Nothing
        Dim title As String = Nothing
        Dim funds As DataTable = Nothing
        OpenTab(UCModelPortfolio, "Model Portfolio",
                Sub()
                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(UCModelPortfolio, "GridOrderSummary")
                    overview = CType(grid.DataSource, DataTable)
                    Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                    ' GetRowHandle turns STRG91's index in the bound table into the view's row
                    ' handle, so the focus lands on the right row even if the view orders its rows
                    ' differently.
                    view.FocusedRowHandle = view.GetRowHandle(overview.Rows.IndexOf(overview.Select("qStrategyCode = 'STRG91'")(0)))
                    ' Registered before the double-click below, which is the action that shows the
                    ' fund list form.
                    WhenShown(Of ObreRo.FormUTFMPFundList)(
                        Sub(fundList)
                            title = Find(Of LabelControl)(fundList, "LblMP").Text
                            funds = CType(Find(Of DevExpress.XtraGrid.GridControl)(fundList, "GridMPFundList").DataSource, DataTable)
                        End Sub)
                    DoubleClickGrid(grid)
                End Sub)
        ' Loading the overview and opening the fund list must show no messages at all.
        Assert.Empty(Messages)
        Assert.Equal("Balanced Growth", CStr(overview.Select("qStrategyCode = 'STRG91'")(0)("StrategyName")))
        Assert.Equal(1, overview.Select("qStrategyCode = 'STRG92'").Length)
        ' The title label reads "Model: ", then the code, " - ", and the strategy name.
        Assert.Equal("Model: STRG91 - Balanced Growth", title)
        Assert.Equal({"FUND01", "FUND02"}, funds.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).OrderBy(Function(c) c).ToArray())
    End Sub

    ''' <summary>
    ''' Covers the refused reversed date range and the month's listing of CM901 and CM902. It then
    ''' saves a changed amount, deletes a row added behind the screen, and adds a new transaction
    ''' through the entry form after its empty date is refused.
    ''' </summary>
    <Fact>
    Public Sub CommissionEntryListsTheSourcesTransactionsOfTheDatesAndSavesAnAmountChanged()
        SignIn()
        Dim UCComEntry As New ObreRo.UcRAGCommissionEntry
        Dim refusedMessages As String() = Nothing
        Dim listed As DataTable = Nothing
        Dim relisted As DataTable = Nothing
        Dim afterDelete As DataTable = Nothing
        Dim sources As String() = Nothing
        Dim refusedEntry As String = Nothing
        ' "CMD" plus six upper-case hex digits of a new GUID names the row inserted below; the
        ' same text is later given as the Contract of the new entry.
        Dim trnId As String = "CMD" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        OpenTab(UCComEntry, "Commission Entry Screen",
                Sub()
                    ' The source is set through EditValue directly rather than SetMyValue.
                    Find(Of FendarenControls.FendarenLookUpEdit)(UCComEntry, "CmbSource").EditValue = "ADHOC9"
                    ' The start date may not be after the end date.
                    Find(Of DateEdit)(UCComEntry, "StartDateEdit").EditValue = New Date(2031, 3, 31)
                    Find(Of DateEdit)(UCComEntry, "EndDateEdit").EditValue = New Date(2031, 3, 1)
                    ' With the start date after the end date, the search is refused with only the
                    ' message that the first assertion expects.
                    Press(UCComEntry, "SearchBtn")
                    refusedMessages = Messages.ToArray()
                    Find(Of DateEdit)(UCComEntry, "StartDateEdit").EditValue = New Date(2031, 3, 1)
                    Find(Of DateEdit)(UCComEntry, "EndDateEdit").EditValue = New Date(2031, 3, 31)
                    Press(UCComEntry, "SearchBtn")
                    listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(UCComEntry, "AgentMiscCommTrnGridControl").DataSource, DataTable)
                    ' The amount is changed in the bound table, as an edit in the grid would do,
                    ' before BtnSave is pressed.
                    listed.Select("TrnID = 'CM902'")(0)("CommAmt") = 95.5
                    ' The row is inserted into the store after the listing, so it is missing from
                    ' the grid until the save relists from the server; that is why the relisted
                    ' IDs include it.
                    AppServer.Store.Insert("_AgentMiscCommTrn", "TrnID", trnId, "Source", "ADHOC9", "Contract", trnId, "TrnDate", "2031-03-20T00:00:00", "qAgentCode", "AGT01", "Description", "To delete",
                                           "CommAmt", 1, "MCommAmt", 1, "Currency", "MYR", "Status", 0, "KeyInDate", "2031-03-20T09:00:00", "KeyInBy", "admin")
                    ' A Yes is queued before each confirming press; here it answers the
                    ' confirmation that BtnSave asks for.
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UCComEntry, "BtnSave")
                    relisted = CType(Find(Of DevExpress.XtraGrid.GridControl)(UCComEntry, "AgentMiscCommTrnGridControl").DataSource, DataTable)
                    ' The row's delete button, confirmed, removes that transaction.
                    Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(UCComEntry, "AgentMiscCommTrnGridControl").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    ' The focused handle is found by scanning the data rows for the inserted
                    ' TrnID, because the delete handler acts on the focused row.
                    view.FocusedRowHandle = Enumerable.Range(0, view.DataRowCount).First(Function(h) CStr(view.GetDataRow(h)("TrnID")) = trnId)
                    Answers.Enqueue(DialogResult.Yes)
                    ' The private DeleteButton_ButtonClick handler is called through reflection
                    ' with both arguments Nothing, so it has to work from the focused row alone.
                    ' GetMethod returns Nothing if that handler is not found, and the Invoke then
                    ' throws.
                    UCComEntry.GetType().GetMethod("DeleteButton_ButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(UCComEntry, {Nothing, Nothing})
                    afterDelete = CType(Find(Of DevExpress.XtraGrid.GridControl)(UCComEntry, "AgentMiscCommTrnGridControl").DataSource, DataTable)
                    ' Add Record saves a new transaction, numbered by the server; its sources are the ad hoc
                    ' commission sources, and a transaction date left empty is refused by the form's checks.
                    WhenShown(Of ObreRo.FormRAGCommissionNewEntry)(Sub(entry)
                                                                        ' The source lookup's DataSource is read before any
                                                                        ' value is set, so the sources array records what
                                                                        ' the form offers when it opens.
                                                                        Dim sourceCombo = Find(Of FendarenControls.FendarenLookUpEdit)(entry, "SourceCombox")
                                                                        sources = CType(sourceCombo.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("AgentAttribute"))).ToArray()
                                                                        sourceCombo.EditValue = "ADHOC9"
                                                                        Find(Of TextEdit)(entry, "ContractEdit").Text = trnId
                                                                        Find(Of FendarenControls.FendarenLookUpEdit)(entry, "qAgentCodeCombox").EditValue = "AGT01"
                                                                        Find(Of TextEdit)(entry, "CommAmtEdit").Text = "12.5"
                                                                        Find(Of TextEdit)(entry, "MCommAmtEdit").Text = "12.5"
                                                                        Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CurrencyCombox").EditValue = "MYR"
                                                                        ' This save has every field except the transaction
                                                                        ' date and must leave the form's validation error as
                                                                        ' the latest message.
                                                                        Press(entry, "BtnSave")
                                                                        refusedEntry = Messages.Last()
                                                                        Find(Of DateEdit)(entry, "TrnDateEdit").EditValue = New Date(2031, 3, 20)
                                                                        Press(entry, "BtnSave")
                                                                    End Sub)
                    ' AddRecordBtn is on the screen's ToolStrip and shows the entry form handled
                    ' above.
                    Find(Of ToolStrip)(UCComEntry, "ToolStrip").Items("AddRecordBtn").PerformClick()
                End Sub)
        Assert.Equal({"Start date cannot be later than the end date."}, refusedMessages)
        Assert.Equal({"CM901", "CM902"}, listed.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TrnID"))).OrderBy(Function(id) id).ToArray())
        Assert.Contains("Changes Saved.", Messages)
        ' CM902 was stored with the amount changed in the grid, while CM901 keeps its 150.
        Assert.Equal(95.5D, CDec(AppServer.Store.Table("_AgentMiscCommTrn").Select("TrnID = 'CM902'")(0)("CommAmt")))
        Assert.Equal(150D, CDec(AppServer.Store.Table("_AgentMiscCommTrn").Select("TrnID = 'CM901'")(0)("CommAmt")))
        ' After saving, the screen lists the transactions again from the server, the new amount among them.
        Assert.Equal(95.5D, CDec(relisted.Select("TrnID = 'CM902'")(0)("CommAmt")))
        ' The relisted IDs include the inserted row, which shows the save relisted from the store
        ' instead of reusing the grid's old rows.
        Assert.Equal({"CM901", "CM902", trnId}, relisted.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TrnID"))).OrderBy(Function(id) id).ToArray())
        Assert.Contains("Selected row have been deleted.", Messages)
        Assert.Empty(AppServer.Store.Table("_AgentMiscCommTrn").Select("TrnID = '" & trnId & "'"))
        ' The offered sources must match, in the same order, the AgentAttribute values of the
        ' MiscCommSource rows in _AgentAttributeSdf.
        Assert.Equal(AppServer.Store.Table("_AgentAttributeSdf").Select("AgentAttributeCode = 'MiscCommSource'").Select(Function(r) CStr(r("AgentAttribute"))).ToArray(), sources)
        Assert.Contains("ADHOC9", sources)
        Assert.Equal("Please correct the errors before saving.", refusedEntry)
        Assert.Contains("New record added successfully.", Messages)
        ' The inserted row sharing this Contract value was deleted earlier, so Single finds only
        ' the row created by the entry form.
        Dim added As DataRow = AppServer.Store.Table("_AgentMiscCommTrn").Select("Contract = '" & trnId & "'").Single()
        Assert.Equal(New Date(2031, 3, 20), CDate(AppServer.Store.ToType(added("TrnDate"), GetType(Date))))
        ' The new TrnID comes from the server, starts with "CM" and occurs in exactly one row.
        Assert.StartsWith("CM", CStr(added("TrnID")))
        Assert.Equal(1, AppServer.Store.Table("_AgentMiscCommTrn").Select("TrnID = '" & CStr(added("TrnID")) & "'").Length)
        Assert.Equal({"CM901", "CM902"}, afterDelete.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TrnID"))).OrderBy(Function(id) id).ToArray())
    End Sub

    ''' <summary>
    ''' Every principal is listed. P0901 opens with its own code and surname, and Cancel discards a
    ''' mobile typed into it. P0001 is then amended through the wizard and saved after a
    ''' confirmation.
    ''' </summary>
    <Fact>
    Public Sub PrincipalWizardListsThePrincipalsAndOpensTheOneChosenForEditing()
        SignIn()
        Dim pcWizard As New ObreRo.UCPrincipalList
        Dim listed As DataTable = Nothing
        Dim principalShown As String = Nothing
        Dim surnameShown As String = Nothing
        Dim cancelled As DialogResult = DialogResult.None
        OpenTab(pcWizard, "Principal Wizard",
                Sub()
                    Dim grid = Find(Of ObreRo.GridUC)(pcWizard, "GridUC1")
                    listed = CType(grid._Grid.DataSource, DataTable)
                    ' GetRowHandle turns P0901's index in the bound table into a view handle
                    ' before the edit button opens it.
                    grid._GridView.FocusedRowHandle = grid._GridView.GetRowHandle(listed.Rows.IndexOf(listed.Select("Principal = 'P0901'")(0)))
                    WhenShown(Of ObreRo.FormFundPrincipal)(
                        Sub(principal)
                            principalShown = Find(Of TextEdit)(principal, "TxtPrincipal").Text
                            surnameShown = Find(Of TextEdit)(principal, "TxtSurname").Text
                            ' Cancel closes the wizard, the mobile typed in it not saved.
                            Find(Of TextEdit)(principal, "TxtMobile").Text = "019-9999999"
                            Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(principal, "WizardControl1")
                            WizardButton(wizard, wizard.CancelText).PerformClick()
                            ' The form's DialogResult is read inside the handler, immediately
                            ' after the wizard's Cancel button is clicked.
                            cancelled = principal.DialogResult
                        End Sub)
                    ' ToolStripButton3 is the grid's button that shows the principal form
                    ' registered just above.
                    PressTool(grid, "ToolStripMain", "ToolStripButton3")
                    ' The sample principal P0001 opens too, and an amendment of it is saved (its capital boxes blank).
                    grid._GridView.FocusedRowHandle = grid._GridView.GetRowHandle(listed.Rows.IndexOf(listed.Select("Principal = 'P0001'")(0)))
                    WhenShown(Of ObreRo.FormFundPrincipal)(
                        Sub(principal)
                            Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(principal, "WizardControl1")
                            ' The first Next leaves the opening page, the mobile is changed on the
                            ' page reached, and the second Next moves on to where Finish saves.
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            Find(Of TextEdit)(principal, "TxtMobile").Text = "012-7778888"
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            ' The queued Yes answers "Confirm Save Amla?", which is the first of
                            ' the two messages the assertions expect.
                            Answers.Enqueue(DialogResult.Yes)
                            WizardButton(wizard, wizard.FinishText).PerformClick()
                        End Sub)
                    PressTool(grid, "ToolStripMain", "ToolStripButton3")
                End Sub)
        ' The list's row count equals the whole principal table in the store.
        Assert.Equal(AppServer.Store.Table("aaAAAAmlaPrincipalSdf").Rows.Count, listed.Rows.Count)
        Assert.Equal("Individual", CStr(listed.Select("Principal = 'P0901'")(0)("PrincipalType")))
        ' Exactly these two messages, in order, so the cancelled edit of P0901 showed nothing.
        Assert.Equal({"Confirm Save Amla?", "Amla's Changes Saved."}, Messages.ToArray())
        Assert.Equal("P0901", principalShown)
        Assert.Equal("Wong", surnameShown)
        Assert.Equal(DialogResult.Cancel, cancelled)
        ' P0901 still has its stored mobile rather than the one typed before Cancel, while P0001
        ' now holds the mobile saved through Finish.
        Assert.Equal("012-3456789", FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal("P0901")(0).Mobile)
        Assert.Equal("012-7778888", FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal("P0001")(0).Mobile)
    End Sub

    ' PORTFOLIO > Wizards > General SDF Wizard > Fund Control Person: Edit opens P0001's control person CP0001
    ' with no box; Cancel stores nothing; a mobile changed and saved with Finish (its address and tag under its
    ' fund FUND03) shows on reopening; New sends the user to the Fund Wizard.
    <Fact>
    Public Sub FundControlPersonWizardEditsTheControlPersonUnderItsFund()
        SignIn()
        Dim oUC As New ObreRo.UC_SDF
        Dim cancelled As DialogResult = DialogResult.None
        Dim mobileAfterCancel As String = Nothing, mobileAfterFinish As String = Nothing
        OpenTab(oUC, "General SDF Wizard",
                Sub()
                    Dim tree As TreeView = Find(Of TreeView)(oUC, "TreeSDF")
                    ' The "Fund Control Person" node is looked for among the children of the
                    ' tree's first root; double-clicking it puts an SDFGrid on the screen, and
                    ' Single requires there to be exactly one.
                    DoubleClickNode(tree, tree.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Fund Control Person"))
                    Dim wizard As ObreRo.SDFGrid = AllControls(oUC).OfType(Of ObreRo.SDFGrid).Single()
                    ' CP0001 is focused by its position among the ControlPerson values, which is
                    ' the row the next BtnEdit opens.
                    wizard.BandedGridView1.FocusedRowHandle = ListedIn(wizard.GridMain, "ControlPerson").IndexOf("CP0001")
                    WhenShown(Of ObreRo.FormFundControlPerson)(
                        Sub(person)
                            Find(Of TextEdit)(person, "TxtMobile").Text = "019-9999999"
                            Dim wz = Find(Of DevExpress.XtraWizard.WizardControl)(person, "WizardControl1")
                            WizardButton(wz, wz.CancelText).PerformClick()
                            cancelled = person.DialogResult
                        End Sub)
                    ' The first edit is cancelled; the reopen after it reads the mobile to prove
                    ' that nothing was stored.
                    wizard.BtnEdit.PerformClick()
                    WhenShown(Of ObreRo.FormFundControlPerson)(
                        Sub(person)
                            mobileAfterCancel = Find(Of TextEdit)(person, "TxtMobile").Text
                            Find(Of TextEdit)(person, "TxtMobile").Text = "012-5556666"
                            Dim wz = Find(Of DevExpress.XtraWizard.WizardControl)(person, "WizardControl1")
                            ' Two Next presses reach the page where Finish saves; Finish gives the
                            ' "Successfully Saved" message.
                            WizardButton(wz, wz.NextText).PerformClick()
                            WizardButton(wz, wz.NextText).PerformClick()
                            WizardButton(wz, wz.FinishText).PerformClick()
                        End Sub)
                    wizard.BtnEdit.PerformClick()
                    ' The third open only reads the mobile and must show the value saved by
                    ' Finish.
                    WhenShown(Of ObreRo.FormFundControlPerson)(Sub(person) mobileAfterFinish = Find(Of TextEdit)(person, "TxtMobile").Text)
                    wizard.BtnEdit.PerformClick()
                    ' BtnNew does not open a form here: it shows the message sending the user to
                    ' the Fund Wizard, which is the second message expected.
                    wizard.BtnNew.PerformClick()
                End Sub)
        Assert.Equal({"Successfully Saved", "Kindly Setup Fund Amla first in Fund Wizard"}, Messages.ToArray())
        Assert.Equal(DialogResult.Cancel, cancelled)
        Assert.Equal("012-3334444", mobileAfterCancel)
        Assert.Equal("012-5556666", mobileAfterFinish)
        Assert.Equal("012-5556666", FendarenServices.SDFTranService.GetAmlaControlPersonByPrincipalAndControlPerson("P0001", "CP0001")(0).Mobile)
        ' Finish also leaves exactly one tag under FUND03 for this principal and control person,
        ' with the address stored under the same fund.
        Assert.Equal(1, FendarenServices.SDFTranService.GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson("FUND03", "P0001", "CP0001").Rows.Count)
        Assert.Equal("3 Jalan Contoh", FendarenServices.SDFTranService.GetAddressByFundCodeAndPrincipal("FUND03", "CP0001")(0).Address)
    End Sub

    <Fact>
    Public Sub UtfAdHocProcessReportsTheReimportPeriodAndTheReUnitisedStock()
        SignIn()
        Dim UCRSPSetting As New ObreRo.UcUTFAdHocProcess
        ' The business date from GetBoBizDate(0, 0) is the base that both processing dates and
        ' both expected label texts are worked out from.
        Dim bizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Dim reimported As String = Nothing
        Dim reUnitised As String = Nothing
        OpenTab(UCRSPSetting, "UTF Ad Hoc Process",
                Sub()
                    ' Index 0 of CmbTranType selects the reimport; no stock code is set for it.
                    Find(Of ComboBoxEdit)(UCRSPSetting, "CmbTranType").SelectedIndex = 0
                    Find(Of DateEdit)(UCRSPSetting, "dtpAccDate").EditValue = bizDate.AddDays(-3)
                    Press(UCRSPSetting, "BtnProcess")
                    ' The label is read straight after the press, before the next transaction type
                    ' changes it.
                    reimported = Find(Of LabelControl)(UCRSPSetting, "LblMsg").Text
                    ' Index 1 selects re-unitisation, which needs the stock code and a single
                    ' accounting date.
                    Find(Of ComboBoxEdit)(UCRSPSetting, "CmbTranType").SelectedIndex = 1
                    Find(Of FendarenControls.FendarenLookUpEdit)(UCRSPSetting, "cmbStockCode").SetMyValue("UTF001")
                    Find(Of DateEdit)(UCRSPSetting, "dtpAccDate").EditValue = bizDate.AddDays(-1)
                    Press(UCRSPSetting, "BtnProcess")
                    reUnitised = Find(Of LabelControl)(UCRSPSetting, "LblMsg").Text
                End Sub)
        Assert.Equal({"Done", "Done"}, Messages.ToArray())
        ' With the business date as B, the label reads "Import Done from " + (B - 3 days) + " to "
        ' + B + "!", with both dates in dd-MMM-yyyy format.
        Assert.Equal("Import Done from " & bizDate.AddDays(-3).ToString("dd-MMM-yyyy") & " to " & bizDate.ToString("dd-MMM-yyyy") & "!", reimported)
        Assert.Equal("Re-Unitisatin Process Done for UTF Stock Code: UTF001 on " & bizDate.AddDays(-1).ToString("dd-MMM-yyyy") & "!", reUnitised)
    End Sub

    ' Re-Unitisation picked after Change Agent (which locks the stock code) takes a stock code again.
    <Fact>
    Public Sub UtfAdHocProcessTakesAStockCodeForReUnitisationAfterChangeAgent()
        SignIn()
        Dim UCAdHoc As New ObreRo.UcUTFAdHocProcess
        Dim stockEnabled As Boolean = False
        OpenTab(UCAdHoc, "UTF Ad Hoc Process",
                Sub()
                    ' Order matters: index 2 is selected first, which locks the stock code, so the
                    ' check is that choosing index 1 afterwards enables it again.
                    Find(Of ComboBoxEdit)(UCAdHoc, "CmbTranType").SelectedIndex = 2
                    Find(Of ComboBoxEdit)(UCAdHoc, "CmbTranType").SelectedIndex = 1
                    stockEnabled = Find(Of FendarenControls.FendarenLookUpEdit)(UCAdHoc, "cmbStockCode").Enabled
                End Sub)
        Assert.True(stockEnabled)
    End Sub

    ''' <summary>
    ''' Funds of principal P0901 are listed by account type, joint first and then single. A save
    ''' with no new agent is refused silently. With AGT91 and an effective date set, only the single
    ''' funds move to the new agent.
    ''' </summary>
    <Fact>
    Public Sub ChangeAgentByPortfolioGivesThePrincipalsSingleFundsTheNewAgentFromTheEffectiveDate()
        SignIn()
        Dim FrmRuTransfer As New ObreRo.FormFundChangeAgent
        ' A unique date is used as the effective date so this run's agent rows are dated apart
        ' from other runs.
        Dim effective As Date = UniqueDate()
        Dim joint As DataTable = Nothing
        Dim singles As DataTable = Nothing
        Dim blockedMessages As Integer = -1
        Dim afterSave As Object = "not read"
        Dim relisted As DataTable = Nothing
        OpenDialog(FrmRuTransfer,
                   Sub()
                       Find(Of FendarenControls.FendarenLookUpEdit)(FrmRuTransfer, "cmbPrincipalCode").SetMyValue("P0901")
                       Find(Of RadioGroup)(FrmRuTransfer, "rgAccType").SelectedIndex = 1
                       Press(FrmRuTransfer, "btnSearch")
                       joint = CType(Find(Of DevExpress.XtraGrid.GridControl)(FrmRuTransfer, "gcFundList").DataSource, DataTable)
                       ' Single accounts are searched last, so the grid holds FUND91 and FUND92
                       ' when the process runs.
                       Find(Of RadioGroup)(FrmRuTransfer, "rgAccType").SelectedIndex = 0
                       Press(FrmRuTransfer, "btnSearch")
                       singles = CType(Find(Of DevExpress.XtraGrid.GridControl)(FrmRuTransfer, "gcFundList").DataSource, DataTable)
                       ' The new agent is required: nothing is processed without it.
                       Press(FrmRuTransfer, "BtnSave")
                       ' The count is taken right after the save with no agent and must still be
                       ' zero.
                       blockedMessages = Messages.Count
                       Find(Of FendarenControls.FendarenLookUpEdit)(FrmRuTransfer, "cmbAgentTo").SetMyValue("AGT91")
                       Find(Of DateEdit)(FrmRuTransfer, "dtpEffectiveDate").EditValue = effective
                       Press(FrmRuTransfer, "BtnSave")
                       ' Read straight after the process; the assertion below expects Nothing,
                       ' i.e. the fund grid is cleared.
                       afterSave = Find(Of DevExpress.XtraGrid.GridControl)(FrmRuTransfer, "gcFundList").DataSource
                       ' The principal is chosen again because the entry was cleared, and
                       ' searching again shows the funds with their new agent.
                       Find(Of FendarenControls.FendarenLookUpEdit)(FrmRuTransfer, "cmbPrincipalCode").SetMyValue("P0901")
                       Press(FrmRuTransfer, "btnSearch")
                       relisted = CType(Find(Of DevExpress.XtraGrid.GridControl)(FrmRuTransfer, "gcFundList").DataSource, DataTable)
                   End Sub)
        Assert.Equal({"FUND93"}, joint.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).ToArray())
        Assert.Equal({"FUND91", "FUND92"}, singles.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).OrderBy(Function(c) c).ToArray())
        Assert.Equal(0, blockedMessages)
        Assert.Equal({"Process Done!"}, Messages.ToArray())
        ' After the process the entry is cleared; searching again lists the funds with their new agent.
        Assert.Null(afterSave)
        Assert.All(relisted.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("AGT91", CStr(r("AgentCode"))))
        Assert.All(relisted.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("Nurul Huda", CStr(r("AgentName"))))
        ' Exactly one agent row for FUND91 is dated after the day before the effective date, which
        ' shows the new agent starts on the effective date.
        Assert.Equal(1, FendarenServices.SDFCPService.GetAgentFundDataByDateGreaterNFund("FUND91", effective.AddDays(-1)).Rows.Count)
        ' The joint fund keeps AGT02, so only the single funds listed at save time were changed.
        Assert.Equal("AGT02", FendarenServices.SDFTranService.GetFundListByPrincipalNType("P0901", "JOINT")(0).AgentCode)
    End Sub

    <Fact>
    Public Sub UtfBookingProcessListsTheOrdersOfTheValueDateAndBooksThePendingOrdersOfTheModeOnlyAfterEndOfDay()
        SignIn()
        Dim UCBook As New ObreRo.UcUTFBookingProcess
        Dim listedBefore As String = Nothing
        Dim refused As String() = Nothing
        Dim warnings As String() = Nothing
        Dim processed As String = Nothing
        Dim pending As String = Nothing
        OpenTab(UCBook, "UTF Booking Process Screen",
                Sub()
                    Find(Of ComboBoxEdit)(UCBook, "CmbTranMode").Text = "Order"
                    Find(Of DateEdit)(UCBook, "dtpValueDate").EditValue = New Date(2031, 6, 10)
                    ' The two labels are read before any processing so the opening counts can be
                    ' compared with the counts afterwards.
                    listedBefore = Find(Of LabelControl)(UCBook, "LblProceesed").Text & " " & Find(Of LabelControl)(UCBook, "LblUnprocessed").Text
                    ' While the end of day integration runs, nothing is booked.
                    Dim setting As DataRow = AppServer.Store.Table("_Setting").Select("S_Name = 'EODCompleted_OP_UW'")(0)
                    Dim before As Object = setting("S_Value")
                    setting("S_Value") = "False"
                    Try
                        Press(UCBook, "BtnProcess")
                    Finally
                        setting("S_Value") = before
                    End Try
                    refused = Messages.ToArray()
                    WithEndOfDayCompleted(Sub()
                                              ' The queued Yes answers the confirmation that
                                              ' BtnProcess asks before it books.
                                              Answers.Enqueue(DialogResult.Yes)
                                              Press(UCBook, "BtnProcess")
                                          End Sub)
                    warnings = Find(Of ListBoxControl)(UCBook, "ListWarning").Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()
                    processed = Find(Of LabelControl)(UCBook, "LblProceesed").Text
                    pending = Find(Of LabelControl)(UCBook, "LblUnprocessed").Text
                End Sub)
        Assert.Equal("1 processed record(s) 2 record(s) pending process.", listedBefore)
        Assert.Equal({"End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time."}, refused)
        Assert.Equal("Process Done.", Messages.Last())
        ' The last warning line ends with the count of orders booked, which is one.
        Assert.EndsWith(" 1 UTF order(s) booked.", warnings.Last())
        ' The redemption is booked; the switch-in is no order of the mode "Order" and stays pending.
        Assert.Equal("2 processed record(s)", processed)
        Assert.Equal("1 record(s) pending process.", pending)
        ' The booked redemption is marked "T" in FoUTFPositionTrn, while the switch-in keeps "A".
        Assert.Equal("T", CStr(AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFTrnID = 'UTFBK9102'")(0)("Uploaded")))
        Assert.Equal("A", CStr(AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFTrnID = 'UTFBK9103'")(0)("Uploaded")))
    End Sub

    <Fact>
    Public Sub UtfOrderUnGroupReleasesTheTickedSwitchPairFromItsOrdersAndRefusesOrdersNotGrouped()
        SignIn()
        Dim UCUnGroupOrder As New ObreRo.UcUTFUnGroupOrder
        Dim listed As DataTable = Nothing
        Dim ticked As String = Nothing
        Dim noneMessages As String() = Nothing
        Dim relisted As DataTable = Nothing
        OpenTab(UCUnGroupOrder, "UTF Order - UnGroup",
                Sub()
                    Find(Of FendarenControls.FendarenLookUpEdit)(UCUnGroupOrder, "cmbCPCode").SetMyValue("FH91")
                    Find(Of DateEdit)(UCUnGroupOrder, "dtpTradeDate").EditValue = New Date(2031, 6, 11)
                    Press(UCUnGroupOrder, "btnSearch")
                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(UCUnGroupOrder, "Grid_Data")
                    listed = CType(grid.DataSource, DataTable)
                    WithEndOfDayCompleted(Sub()
                                              ' Pressed before any row is ticked; the messages
                                              ' captured next must be the refusal alone.
                                              Press(UCUnGroupOrder, "BtnUnGroup")
                                              noneMessages = Messages.ToArray()
                                              ' An order not grouped can't be ticked; ticking one side of a switch ticks the other.
                                              TickOrders(grid, "UTFUG9103", "UTFUG9101")
                                              ticked = Find(Of LabelControl)(UCUnGroupOrder, "lblRemarks").Text
                                              Press(UCUnGroupOrder, "BtnUnGroup")
                                          End Sub)
                    ' The same grid is read again after the ungroup, since the press relists it
                    ' with the changed orders.
                    relisted = CType(grid.DataSource, DataTable)
                End Sub)
        Assert.Equal({"UTFUG9101", "UTFUG9102", "UTFUG9103"}, listed.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qUTFTrnID"))).OrderBy(Function(id) id).ToArray())
        Assert.Equal({"No UTF order selected."}, noneMessages)
        Assert.Equal("2 Record(s) Selected", ticked)
        Assert.Equal("2 UTF order(s) ungrouped.", Messages.Last())
        ' Listed again: the pair has left its orders, the other order is as it was.
        Assert.Equal("", CStr(relisted.Select("qUTFTrnID = 'UTFUG9101'")(0)("qUTFOrderID")))
        Assert.Equal("", CStr(relisted.Select("qUTFTrnID = 'UTFUG9102'")(0)("qUTFOrderID")))
        Assert.Equal("UTFORDUG93", CStr(relisted.Select("qUTFTrnID = 'UTFUG9103'")(0)("qUTFOrderID")))
    End Sub

    <Fact>
    Public Sub UtfOrderUnGroupBeforeAnySearchLeavesTheScreenClearable()
        SignIn()
        Dim UCUnGroupOrder As New ObreRo.UcUTFUnGroupOrder
        OpenTab(UCUnGroupOrder, "UTF Order - UnGroup",
                Sub()
                    WithEndOfDayCompleted(Sub() Press(UCUnGroupOrder, "BtnUnGroup"))
                    Press(UCUnGroupOrder, "BtnClear")
                End Sub)
        Assert.Equal({"No UTF order selected."}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub UtfOrderGroupingGroupsTheTickedPendingOrdersIntoOneOrderAndListsTheRestStillPending()
        SignIn()
        Dim UCHis As New ObreRo.UcUTFGroupOrder
        Dim pendingBefore As String() = Nothing
        Dim ticked As String = Nothing
        Dim pendingAfter As String() = Nothing
        OpenTab(UCHis, "UTF Order - Grouping",
                Sub()
                    Find(Of FendarenControls.FendarenLookUpEdit)(UCHis, "cmbCPCode").SetMyValue("FH92")
                    Find(Of DateEdit)(UCHis, "dtpTradeDate").EditValue = New Date(2031, 6, 12)
                    Find(Of DateEdit)(UCHis, "dtpValueDate").EditValue = New Date(2031, 6, 13)
                    Press(UCHis, "btnSearch")
                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(UCHis, "Grid_Data")
                    ' PendingIDs reads the ids through the table's DefaultView, sorted, so the
                    ' before and after lists can be compared directly.
                    pendingBefore = PendingIDs(grid)
                    TickOrders(grid, "UTFGR9201", "UTFGR9202", "UTFGR9203")
                    ticked = Find(Of LabelControl)(UCHis, "lblRemarks").Text
                    ' Grouping is saved with the end-of-day setting switched on for this press
                    ' only.
                    WithEndOfDayCompleted(Sub() Press(UCHis, "BtnSave"))
                    pendingAfter = PendingIDs(grid)
                End Sub)
        Assert.Equal({"UTFGR9201", "UTFGR9202", "UTFGR9203"}, pendingBefore)
        ' The order that may not be grouped (grouping flag 0) is not ticked.
        Assert.Equal("2 Record(s) Selected", ticked)
        Assert.Equal("2 UTF order(s) grouped into 1 order(s).", Messages.Last())
        Assert.Equal({"UTFGR9203"}, pendingAfter)
        Dim stored = AppServer.Store.Table("FoUTFPositionTrn")
        ' Both grouped rows now carry the same non-empty order ID in the store.
        Dim orderID As String = CStr(stored.Select("qUTFTrnID = 'UTFGR9201'")(0)("qUTFOrderID"))
        Assert.NotEqual("", orderID)
        Assert.Equal(orderID, CStr(stored.Select("qUTFTrnID = 'UTFGR9202'")(0)("qUTFOrderID")))
    End Sub

    <Fact>
    Public Sub UtfOrderGroupingAndUnGroupSearchedWithNoFundHouseListEveryFundHousesOrders()
        SignIn()
        ' The fund house is left empty, as each screen opens.
        Dim grouping As New ObreRo.UcUTFGroupOrder, unGroup As New ObreRo.UcUTFUnGroupOrder
        Dim groupListed As String() = Nothing, unGroupListed As String() = Nothing
        ' Reads the qUTFTrnID column of a screen's Grid_Data table in its stored row order.
        Dim listed = Function(screen As Control) CType(Find(Of DevExpress.XtraGrid.GridControl)(screen, "Grid_Data").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qUTFTrnID"))).ToArray()
        OpenTab(grouping, "UTF Order - Grouping", Sub()
                                                      Find(Of DateEdit)(grouping, "dtpTradeDate").EditValue = New Date(2031, 6, 12)
                                                      Press(grouping, "btnSearch")
                                                      groupListed = listed(grouping)
                                                  End Sub)
        OpenTab(unGroup, "UTF Order - UnGroup", Sub()
                                                    Find(Of DateEdit)(unGroup, "dtpTradeDate").EditValue = New Date(2031, 6, 11)
                                                    Press(unGroup, "btnSearch")
                                                    unGroupListed = listed(unGroup)
                                                End Sub)
        Assert.Contains("UTFGR9204", groupListed)
        Assert.Contains("UTFUG9103", unGroupListed)
    End Sub

    <Fact>
    Public Sub UtfCorporateEventLoadsTheDeclaredEventChosenPreviewsTheHoldingsAfterItAndBooksThem()
        SignIn()
        Dim ucUTFCorpEvt As New ObreRo.UcUTFCorporateEvt
        Dim openMessages As String() = Nothing
        Dim stock As Object = Nothing
        Dim remarks As String = Nothing
        Dim tranDesc As String = Nothing
        Dim saveEnabled As Boolean = False
        Dim ratio As String = Nothing, held As String() = Nothing, after As String() = Nothing
        Dim previewMessages As String() = Nothing, resetTo As String() = Nothing
        ' Calls Control.OnValidated through reflection to raise the Validated event, so a box
        ' behaves as if the user had left it.
        Dim validated = Sub(c As Control) GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        ' Joins the chosen columns of each row with spaces, formatting Decimals with "0.##" in the
        ' invariant culture (15000.00 becomes "15000", 2666.66 stays "2666.66"), then sorts the
        ' lines so the comparison does not depend on row order.
        Dim shown = Function(grid As String, columns As String()) CType(Find(Of DevExpress.XtraGrid.GridControl)(ucUTFCorpEvt, grid).DataSource, DataTable).Rows.Cast(Of DataRow) _
                        .Select(Function(r) String.Join(" ", columns.Select(Function(c) If(TypeOf r(c) Is Decimal, CDec(r(c)).ToString("0.##", Globalization.CultureInfo.InvariantCulture), CStr(r(c)))))).OrderBy(Function(x) x).ToArray()
        OpenTab(ucUTFCorpEvt, "UTF Corporate Event",
                Sub()
                    openMessages = Messages.ToArray()
                    Dim declareID = Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFCorpEvt, "CmbEvtDeclareID")
                    declareID.SetMyValue("UTFDEC91")
                    ' Validating the event ID is what loads the event; the stock, remarks,
                    ' description and Save button state are read straight after.
                    validated(declareID)
                    stock = Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFCorpEvt, "CmbStock").EditValue
                    remarks = Find(Of MemoEdit)(ucUTFCorpEvt, "MemoEditRemarks").Text
                    tranDesc = Find(Of TextEdit)(ucUTFCorpEvt, "txtTranDesc").Text
                    saveEnabled = Find(Of Button)(ucUTFCorpEvt, "BtnCorpSave").Enabled
                    ' 1 bonus unit for 3 held instead, rounded down to 0.01: the ratio is worked out as the
                    ' old units are left, and the preview lists the holdings of T-1 (6 June 2031) before and
                    ' after the event.
                    Dim oldUnits = Find(Of TextEdit)(ucUTFCorpEvt, "txtOldUnit")
                    ' the user moves from the event ID (left, it loads its event) into the old units
                    ucUTFCorpEvt.ActiveControl = oldUnits
                    oldUnits.Text = "3"
                    ' With 3 old units, the ratio box holds the full decimal quotient 1/3, which
                    ' the assertion compares with 1D / 3D.
                    validated(oldUnits)
                    ratio = Find(Of TextEdit)(ucUTFCorpEvt, "txtRatio").Text
                    ' Index 1 of cboRoundingOpt rounds down to 0.01, so 8000 / 3 = 2666.666...
                    ' gives 2666.66 bonus units.
                    Find(Of ComboBoxEdit)(ucUTFCorpEvt, "cboRoundingOpt").SelectedIndex = 1
                    ' The preview grids are read after the Preview tab is selected, while the
                    ' Entry tab is selected again before saving.
                    ucUTFCorpEvt.XtraTabCorpEvt.SelectedTabPage = ucUTFCorpEvt.XtraTabPageCorpEvtPreview
                    held = shown("GridControlCurrent", {"qFundCode", "UnitFaceValue"})
                    after = shown("GridControlCorp", {"qFundCode", "PrevUFV", "TranUFV", "Holding", "CostSC"})
                    previewMessages = Messages.ToArray()
                    ' Saved, and its transactions generated when asked: the screen is then reset.
                    ucUTFCorpEvt.XtraTabCorpEvt.SelectedTabPage = ucUTFCorpEvt.XtraTabPageCorpEvtEntry
                    ' The queued Yes answers "Wish To Gen Corp Evt", so the transactions are
                    ' generated after the save.
                    Answers.Enqueue(DialogResult.Yes)
                    Press(ucUTFCorpEvt, "BtnCorpSave")
                    ' Three values are captured after the save: the event ID text, the stock value
                    ' and the ratio text, which the assertion expects to be "N", empty and "0".
                    resetTo = {declareID.Text, CStr(Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFCorpEvt, "CmbStock").EditValue), Find(Of TextEdit)(ucUTFCorpEvt, "txtRatio").Text}
                End Sub)
        Assert.Empty(openMessages)
        Assert.Empty(previewMessages)
        Assert.Equal("UTF001", CStr(stock))
        Assert.Equal("Bonus 1 for 10", remarks)
        Assert.Equal("UTF Bonus Issue", tranDesc)
        ' An event not yet uploaded may still be changed.
        Assert.True(saveEnabled)
        Assert.Equal(1D / 3D, CDec(ratio))
        Assert.Equal({"FUND01 15000", "FUND02 8000", "FUND04 5000"}, held)
        ' For FUND02, 8000 held gives 2666.66 bonus units and 10666.66 after the event; FUND01's
        ' 15000 gives exactly 5000 and 20000.
        Assert.Equal({"FUND01 15000 5000 20000 16650", "FUND02 8000 2666.66 10666.66 8800", "FUND04 5000 1666.66 6666.66 5400"}, after)
        ' "3 of Corporate Event Transaction Generate" matches the three holdings in the preview,
        ' one transaction per fund.
        Assert.Equal({"Record UTFDEC91 Has Been Suc Saved", "Wish To Gen Corp Evt", "3 of Corporate Event Transaction Generate"}, Messages.ToArray())
        Assert.Equal({"N", "", "0"}, resetTo)
        ' The bonus units of each holding are booked as the event's transactions (UB) on the ex-date.
        Dim booked = AppServer.Store.Table("BoAAAPositionTrn").Select("qUTFDeclareID = 'UTFDEC91'")
        ' The units booked per fund equal the preview's bonus units, and each booked row carries
        ' trade code UB on the event's ex-date.
        Assert.Equal({"FUND01 5000", "FUND02 2666.66", "FUND04 1666.66"}, booked.Select(Function(r) CStr(r("qFundCode")) & " " & CDec(r("UnitFaceValue")).ToString("0.##", Globalization.CultureInfo.InvariantCulture)).OrderBy(Function(x) x).ToArray())
        Assert.All(booked, Sub(r) Assert.Equal("UB 2031-06-09", CStr(r("qTrnCode")) & " " & CDate(r("TradeDate")).ToString("yyyy-MM-dd")))
    End Sub

    ' E-Invoice Counter Party list, Duplicate: a counter party whose optional fields (second and third
    ' address lines, SST number, bank account) are stored empty as null is duplicated under a new code,
    ' its other fields copied and those left empty.
    <Fact>
    Public Sub EInvoiceCounterPartyWithEmptyOptionalFieldsIsDuplicated()
        ' The tick digits give one stamp shared by the source code and the copy code, so both can
        ' be found and deleted together.
        SignIn()
        Dim stamp As String = DateTime.Now.Ticks.ToString().Substring(10)
        Dim source As String = "NUL" & stamp, copy As String = "DUP" & stamp
        ' The inserted row has no second or third address line, SST number or bank account, so
        ' those columns are stored as null.
        AppServer.Store.Insert("aaAAAEInvoiceCounterPartySdf", "CounterPartyCode", source, "CounterPartyName", "Gamma Trading", "TIN", "C5550001110",
                               "RegistrationNo", "200201000003", "Address", "Lot 5, Jalan Gamma", "City", "Kuala Lumpur", "Country", "MY", "MSICCode", "64190",
                               "IdentityType", "BRN", "EinvoiceFlag", 1, "KeyInBy", "admin", "KeyInDate", New Date(2026, 12, 7))
        ' Both rows are deleted in Finally, so the inserted source and any copy made are removed
        ' even when an assertion fails.
        Try
            Dim list As New ObreRo.UCEInvoiceCPList
            OpenTab(list, "E-Invoice Counter Party Screen",
                    Sub()
                        Dim grid = Find(Of ObreRo.GridUC)(list, "GridUC1")
                        grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "CounterPartyCode").IndexOf(source)
                        WhenShown(Of ObreRo.FormEInvoiceCounterPartyDuplicate)(
                            Sub(dup)
                                Find(Of TextEdit)(dup, "TxtDupNewCode").Text = copy
                                Find(Of TextEdit)(dup, "TxtDupNewName").Text = "Gamma Trading Duplicate"
                                Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(dup, "Wizard")
                                WizardButton(wizard, wizard.NextText).PerformClick()
                                WizardButton(wizard, wizard.FinishText).PerformClick()
                            End Sub)
                        ' ToolStripButton1 is the press that shows the duplicate wizard registered
                        ' above.
                        Find(Of ToolStrip)(grid, "ToolStripMain").Items("ToolStripButton1").PerformClick()
                    End Sub)
            Dim stored = FendarenServices.RadarPortFolioService.GetEInvoiceCPByCPCode(copy)
            Assert.Equal(1, stored.Rows.Count)
            Assert.Equal({"Gamma Trading Duplicate", "C5550001110", "Lot 5, Jalan Gamma", "64190"}, {stored(0).CounterPartyName, stored(0).TIN, stored(0).Address, stored(0).MSICCode})
            ' Address1 is null on the copy as well, so an empty optional field is copied as empty
            ' rather than failing the duplicate.
            Assert.True(stored(0).IsNull("Address1"))
        Finally
            AppServer.Store.Delete("aaAAAEInvoiceCounterPartySdf", "CounterPartyCode", source)
            AppServer.Store.Delete("aaAAAEInvoiceCounterPartySdf", "CounterPartyCode", copy)
        End Try
    End Sub

    ' UTF Order, Order List: the order picked in the listing opens in the screen, with its order ID,
    ' stock, counterparty, dates, price and its fund's units.
    <Fact>
    Public Sub UtfOrderListOpensTheOrderPickedInTheListing()
        ' An order is inserted as pending. The listing is used to pick it, and the screen then
        ' shows its ID, stock, counterparty, value date, remarks and its fund's units.
        SignIn()
        ' "UTO" plus eight tick digits gives an order ID of its own; the transaction row's ID is
        ' that order ID with "T1" added.
        Dim orderID As String = "UTO" & DateTime.Now.Ticks.ToString().Substring(10)
        AppServer.Store.Insert("FoUTFPositionTrn", "qUTFTrnID", orderID & "T1", "qUTFOrderID", orderID, "qCPCode", "FHL01", "qStockCode", "UTF001", "qFundCode", "FUND01", "qTrnCode", "UP",
                               "TradeDate", #6/12/2031#, "ValueDate", #6/13/2031#, "OrderUnit", 1000D, "OrderProceed", 0D, "TranPrice", 1.5, "Remarks", "Month end top up", "Uploaded", "N")
        Dim uc As New ObreRo.UcUTOrder
        Dim shownID As String = Nothing, stock As Object = Nothing, counterParty As Object = Nothing, valueDate As Object = Nothing, remarks As String = Nothing
        Dim loaded As DataTable = Nothing
        Try
            OpenTab(uc, "UTF Order",
                    Sub()
                        WhenShown(Of ObreRo.FormUTFFoTrnListing)(
                            Sub(f)
                                Dim rows = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcUTFFO")
                                Dim view = CType(rows.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                ' The focused handle comes from the order ID's position among the
                                ' listing's qUTFOrderID values, passed through GetRowHandle.
                                view.FocusedRowHandle = view.GetRowHandle(ListedIn(rows, "qUTFOrderID").IndexOf(orderID))
                                ' The listing offers the pending orders (N); the screen opens an order held as open (O).
                                AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFOrderID = '" & orderID & "'")(0)("Uploaded") = "O"
                                Press(f, "btnEdit")
                            End Sub)
                        ' btnList shows the listing handled above; the screen's editors are read
                        ' only after it returns.
                        Press(uc, "btnList")
                        shownID = Find(Of LabelControl)(uc, "lblOrderIDText").Text
                        stock = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").EditValue
                        counterParty = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCPCode").EditValue
                        valueDate = Find(Of DateEdit)(uc, "dtpValDate").EditValue
                        remarks = Find(Of MemoEdit)(uc, "mmRemarks").Text
                        loaded = CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcUTFOrder").DataSource, DataTable)
                    End Sub)
        Finally
            ' The inserted order is removed by its order ID even if an assertion or press fails.
            AppServer.Store.Delete("FoUTFPositionTrn", "qUTFOrderID", orderID)
        End Try
        Assert.Equal(orderID, shownID)
        Assert.Equal("UTF001", Convert.ToString(stock))
        Assert.Equal("FHL01", Convert.ToString(counterParty))
        Assert.Equal(#6/13/2031#, CDate(valueDate))
        Assert.Equal("Month end top up", remarks)
        ' The order grid holds one line, FUND01 with 1000 units, the units formatted without
        ' decimals.
        Assert.Equal({"FUND01 1000"}, loaded.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode")) & " " & CDec(r("OrderUnit")).ToString("0")).ToArray())
    End Sub

    ' UTF Order, Save: a new buy order keeps what the screen gathered for it, its stock, counterparty, buy code,
    ' dates, price and remarks, on its fund's row.
    <Fact>
    Public Sub UtfOrderSavesTheStockCounterpartyCodeDatesAndPriceOfANewOrder()
        ' The new order's stock, counterparty, dates, price, remarks and one fund line are saved,
        ' and the stored row is found again by its unique remarks.
        SignIn()
        ' The remarks text carries eight hex digits of a new GUID; it is the key for finding the
        ' saved row and for deleting it in Finally.
        Dim remarks As String = "UTF order " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim uc As New ObreRo.UcUTOrder
        Dim saved As String() = Nothing
        Try
            OpenTab(uc, "UTF Order",
                    Sub()
                        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").SetMyValue("UTF001")
                        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCPCode").SetMyValue("FHL01")
                        Find(Of DateEdit)(uc, "dtpOrderDate").EditValue = #6/12/2031#
                        Find(Of DateEdit)(uc, "dtpValDate").EditValue = #6/13/2031#
                        Find(Of TextEdit)(uc, "txtPrice").Text = "1.5"
                        Find(Of MemoEdit)(uc, "mmRemarks").Text = remarks
                        Dim view = ViewOf(uc, "gcUTFOrder")
                        ' Fund and units are set on row 0 of the order grid's view, which the
                        ' screen is expected to offer empty when it opens.
                        view.SetRowCellValue(0, "qFundCode", "FUND01")
                        view.SetRowCellValue(0, "OrderUnit", 1000D)
                        Press(uc, "btnSave")
                    End Sub)
            ' Each stored row is flattened into one line of fund, stock, counterparty, trade code,
            ' both dates, price and units, for a single comparison.
            saved = AppServer.Store.Table("FoUTFPositionTrn").Select("Remarks = '" & remarks & "'").Select(
                Function(r) String.Join(" ", r("qFundCode"), r("qStockCode"), r("qCPCode"), r("qTrnCode"), CDate(r("TradeDate")).ToString("yyyy-MM-dd"),
                                        CDate(r("ValueDate")).ToString("yyyy-MM-dd"), CDec(r("TranPrice")).ToString("0.##"), CDec(r("OrderUnit")).ToString("0"))).ToArray()
        Finally
            ' All rows with these remarks are deleted, whether or not the save and the assertions
            ' succeeded.
            AppServer.Store.Delete("FoUTFPositionTrn", "Remarks", remarks)
        End Try
        ' A new buy order is stored with trade code "UP", and its price 1.5 is formatted by "0.##"
        ' to "1.5".
        Assert.Equal({"FUND01 UTF001 FHL01 UP 2031-06-12 2031-06-13 1.5 1000"}, saved)
    End Sub

    ''' <summary>Runs the step with the end of day integration marked completed (the company setting the
    ''' UTF order screens check), then marks it as before.</summary>
    Private Shared Sub WithEndOfDayCompleted(ByVal stepToRun As Action)
        ' The setting row is read from AppServer.Store; if there is no EODCompleted_OP_UW row, the
        ' (0) index throws before the step runs.
        Dim setting As DataRow = AppServer.Store.Table("_Setting").Select("S_Name = 'EODCompleted_OP_UW'")(0)
        ' The previous value is kept as an Object so it is put back exactly as it was, whatever
        ' its type.
        Dim before As Object = setting("S_Value")
        ' Stored as the text "True", the same form the booking test writes as "False".
        setting("S_Value") = "True"
        ' The Finally restores the setting even when the step throws, so a failing assertion
        ' inside the step does not leave end of day marked completed for later tests.
        Try
            stepToRun()
        Finally
            setting("S_Value") = before
        End Try
    End Sub

    ''' <summary>Ticks the orders' rows in the grid, one after the other, as the user would.</summary>
    Private Shared Sub TickOrders(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal ParamArray trnIDs() As String)
        ' Ticking uses view selection (SelectRow), and the screens' lblRemarks count reflects the
        ' rows the screen accepts as selected.
        Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim rows As DataTable = CType(grid.DataSource, DataTable)
        For Each id As String In trnIDs
            ' Each ID is mapped from its index in the bound table to a view handle. Select(...)(0)
            ' throws if the ID is not listed, failing the test at that point.
            view.SelectRow(view.GetRowHandle(rows.Rows.IndexOf(rows.Select("qUTFTrnID = '" & id & "'")(0))))
        Next
    End Sub

    ''' <summary>The order IDs the grid shows (its filter applied), in order.</summary>
    Private Shared Function PendingIDs(ByVal grid As DevExpress.XtraGrid.GridControl) As String()
        ' Reads through the table's DefaultView, so a RowFilter set on it narrows the IDs; they
        ' are sorted so the comparison does not depend on row order.
        Return CType(grid.DataSource, DataTable).DefaultView.Cast(Of DataRowView).Select(Function(r) CStr(r("qUTFTrnID"))).OrderBy(Function(id) id).ToArray()
    End Function
End Class
