' Each test opens one screen of the cycle, GL code, instruction, setting and AML groups, built the
' way its handler builds it, and drives its controls as a user would. It then checks both what the
' screen shows and what AppServer.Store holds afterwards. Small helpers queue message-box answers,
' read one live store row, open a look-up's list and fetch a grid's main view. Answers are always
' queued before the press that raises the question. Tests that add store rows remove them in a
' Finally block, or clear rows before they start, so the shared store keeps the rows the other
' tests expect.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports ObreRo

' The screens that the ribbon handlers of the main form's files FormOnePortfolioMain.AMLAndPoolFundItems.vb and
' FormOnePortfolioMain.FormEventsAndFXItems.vb open, each created as its handler creates it, and the screens these open.
Public Class ScreensOfAmlCyclesAndGLMapsTests

    ' Under Mono a message box's Yes and OK buttons carry DialogResult.None (their click sets the
    ' result), so "answer Yes/OK" is queued as None: the driver then presses the first such button.
    Private Shared Sub AnswerYes(Optional ByVal times As Integer = 1)
        ' Each call queues one answer per question expected; a save that asks twice needs
        ' AnswerYes(2).
        For i As Integer = 1 To times
            Answers.Enqueue(DialogResult.None)
        Next
    End Sub

    Private Shared Function StoreRow(ByVal table As String, ByVal column As String, ByVal value As String) As DataRow
        ' Deleted rows are skipped, because reading their columns would throw. Values are compared
        ' as strings, so "5" matches a numeric qCycle of 5. Returns Nothing when no row matches,
        ' which the data access test asserts.
        Return AppServer.Store.Table(table).Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r.RowState <> DataRowState.Deleted AndAlso Convert.ToString(r(column)) = value)
    End Function

    ' Opens the list of a look-up with its "..." button, as the user does.
    Private Shared Sub PressEllipsis(ByVal edit As ButtonEdit)
        ' Uses the first ellipsis button and throws if the editor has none. DoEvents lets the list
        ' open before a value is set.
        edit.PerformClick(edit.Properties.Buttons.Cast(Of EditorButton).First(Function(b) b.Kind = ButtonPredefines.Ellipsis))
        Application.DoEvents()
    End Sub

    Private Shared Function View(ByVal root As Control, ByVal gridName As String) As GridView
        ' The cast fails unless the grid's main view is a GridView.
        Return CType(Find(Of GridControl)(root, gridName).MainView, GridView)
    End Function

    ' PORTFOLIO > Transaction > Others > Payment Reference: browse the settlements of an account date,
    ' key in a payment reference, save; the reference reaches the server and the list is read again.
    <Fact>
    Public Sub PaymentReferenceIsKeyedInForTheSettlementsOfADay()
        SignIn()
        Dim uc As New UcRPPaymentReference
        OpenTab(uc, "Payment Reference", Sub()
                                             ' The date is set before btnListTran, which lists
                                             ' that day's settlements.
                                             Find(Of DateEdit)(uc, "dtpSettleDate").DateTime = New Date(2026, 11, 20)
                                             Press(uc, "btnListTran")
                                             Dim gv As GridView = View(uc, "gcSettleTran")
                                             Assert.Equal(2, gv.RowCount)
                                             ' The row is found by its settlement id, since the
                                             ' grid's order is not fixed.
                                             Dim row As Integer = Enumerable.Range(0, gv.RowCount).First(Function(i) CStr(gv.GetRowCellValue(i, "qSettleID")) = "STP10001")
                                             gv.SetRowCellValue(row, "PaymentRef", "TT-99001")
                                             ' Editing the reference sets KeyInBy in the grid to
                                             ' the signed-in user.
                                             Assert.Equal("admin", CStr(gv.GetRowCellValue(row, "KeyInBy")))
                                             ' The save asks two questions, so two Yes answers are
                                             ' queued.
                                             AnswerYes(2)
                                             Press(uc, "btnSaveSett")
                                             ' The grid is fetched again after the save. It still
                                             ' holds both settlements.
                                             Assert.Equal(2, View(uc, "gcSettleTran").RowCount)
                                         End Sub)
        Assert.Equal("TT-99001", CStr(StoreRow("BoAAASettlementTrn", "qSettleID", "STP10001")("PaymentRef")))
        ' The untouched settlement keeps its existing reference, so the save changed only the
        ' edited row.
        Assert.Equal("TT-88120", CStr(StoreRow("BoAAASettlementTrn", "qSettleID", "STP10002")("PaymentRef")))
    End Sub

    ' PORTFOLIO > Setting > Daily Cycle Setting > Cycle Sequence: a cycle picked from its list shows its
    ' dates and sequence (Cycle 1, which stores no dates, those of its business date); the sequence
    ' option, current curStep and end-of-day lock changed are saved.
    <Fact>
    Public Sub CycleSequenceShowsAndSavesACycle()
        SignIn()
        Dim frm As New FormCycleSequence
        Dim bizDate, lstBizDate As Date, sequence As String = Nothing, messagesOnFirst As String() = Nothing
        OpenDialog(frm, Sub()
                            Dim cycle As LookUpEdit = Find(Of LookUpEdit)(frm, "CmbCycle")
                            ' Each cycle is chosen as a user would: focus, open the list, pick,
                            ' close. Focus then moves to the sequence box, and DoEvents lets that
                            ' move load the cycle's values.
                            cycle.Focus()
                            PressEllipsis(cycle)
                            cycle.EditValue = "Cycle 1"
                            cycle.ClosePopup()
                            Find(Of ComboBoxEdit)(frm, "cboSequence").Focus()
                            Application.DoEvents()
                            ' For Cycle 1 the dates shown must equal the calendar's business date
                            ' and the business date before it.
                            bizDate = Find(Of DateEdit)(frm, "dtpBizDate").DateTime
                            lstBizDate = Find(Of DateEdit)(frm, "dtpLstBizDate").DateTime
                            sequence = Find(Of ComboBoxEdit)(frm, "cboSequence").Text
                            messagesOnFirst = Messages.ToArray()
                            cycle.Focus()
                            PressEllipsis(cycle)
                            ' The cycle names shown are one above the stored qCycle keys. Cycle 6
                            ' is row 5, Cycle 12 is row 11 and Cycle 2 is row 1, so the save is
                            ' checked in row 5.
                            cycle.EditValue = "Cycle 6"
                            cycle.ClosePopup()
                            Find(Of ComboBoxEdit)(frm, "cboSequence").Focus()
                            Application.DoEvents()
                            Assert.Equal(New Date(2026, 11, 20), Find(Of DateEdit)(frm, "dtpBizDate").DateTime)
                            Assert.Equal("Sequence 1", Find(Of ComboBoxEdit)(frm, "cboSequence").Text)
                            Dim curStep As LookUpEdit = Find(Of LookUpEdit)(frm, "cmbCurrSequence")
                            ' The current step is read from the look-up's text, which is "2" for
                            ' Cycle 6 before any change.
                            Assert.Equal("2", curStep.Text)
                            Find(Of ComboBoxEdit)(frm, "cboSequence").EditValue = "Sequence 2"
                            Find(Of ComboBoxEdit)(frm, "cboEODLock").EditValue = "True"
                            ' The list is opened before "3" is set, so the look-up has its rows.
                            PressEllipsis(curStep)
                            curStep.EditValue = "3"
                            curStep.ClosePopup()
                            AnswerYes(2)
                            Press(frm, "btnSave")
                        End Sub)
        Assert.Empty(messagesOnFirst)
        Assert.Equal(AppServer.Calendar.BizDate(0, 0), bizDate)
        Assert.Equal(AppServer.Calendar.BizDate(0, -1), lstBizDate)
        Assert.Equal("Sequence 1", sequence)
        Dim saved As DataRow = StoreRow("_aaAAACycleSdf", "qCycle", "5")
        Assert.Equal("Sequence 2", CStr(saved("OptSeq")))
        Assert.Equal("3", Convert.ToString(saved("CurSeq")))
        Assert.True(CBool(saved("EODLock")))
        ' The success text is one of the messages, so other messages may come with it.
        Assert.Contains(Class_EN_US.Str_SuccessfullySaved, Messages)
    End Sub

    ' Cycle Sequence with a two-digit cycle: Cycle 12 (stored as cycle 11) shows its own sequence and
    ' saves into its own row, not into Cycle 2's.
    <Fact>
    Public Sub CycleSequenceShowsAndSavesATwoDigitCycle()
        SignIn()
        ' The inserted Cycle 12 row is removed again in the Finally below, so later tests see only
        ' the usual cycles.
        AppServer.Store.Insert("_aaAAACycleSdf", "qCycle", 11, "Description", "Cycle 12", "BoBizDate", New Date(2026, 10, 15), "BoLstBizDate", New Date(2026, 10, 14), "BoLstLstBizDate", New Date(2026, 10, 13), "OptSeq", "Sequence 1", "CurSeq", 2, "EODLock", False)
        Try
            Dim frm As New FormCycleSequence
            Dim shownDate As Date, sequence As String = Nothing
            OpenDialog(frm, Sub()
                                Dim cycle As LookUpEdit = Find(Of LookUpEdit)(frm, "CmbCycle")
                                cycle.Focus()
                                PressEllipsis(cycle)
                                cycle.EditValue = "Cycle 12"
                                cycle.ClosePopup()
                                Find(Of ComboBoxEdit)(frm, "cboSequence").Focus()
                                Application.DoEvents()
                                shownDate = Find(Of DateEdit)(frm, "dtpBizDate").DateTime
                                sequence = Find(Of ComboBoxEdit)(frm, "cboSequence").Text
                                Find(Of ComboBoxEdit)(frm, "cboEODLock").EditValue = "True"
                                AnswerYes(2)
                                Press(frm, "btnSave")
                            End Sub)
            Assert.Equal(New Date(2026, 10, 15), shownDate)
            Assert.Equal("Sequence 1", sequence)
            ' The lock is set in row 11, Cycle 12's own row.
            Assert.True(CBool(StoreRow("_aaAAACycleSdf", "qCycle", "11")("EODLock")))
            ' Row 1 is Cycle 2's, and it must still be there with its own description.
            Assert.Equal("Cycle 2", CStr(StoreRow("_aaAAACycleSdf", "qCycle", "1")("Description")))
        Finally
            AppServer.Store.Delete("_aaAAACycleSdf", "qCycle", 11)
        End Try
    End Sub

    ' The GL code screen (nothing in the program opens it; held here as a tab would hold it): New opens
    ' the fields, an account type that exists and a product code with a letter are refused, the codes
    ' are built from the map library and the product code, Save adds them to the chart of accounts,
    ' Cancel empties the fields.
    <Fact>
    Public Sub GLCodeScreenBuildsAndSavesTheCodesOfANewAccountType()
        SignIn()
        Dim uc As New UcRPGLCodeSdf
        OpenTab(uc, "GL Code", Sub()
                                   ' New must be pressed before the fields take input.
                                   Press(uc, "btnNew")
                                   Dim accType As TextEdit = Find(Of TextEdit)(uc, "txtAccType")
                                   Dim description As TextEdit = Find(Of TextEdit)(uc, "txtDescription")
                                   ' Moving focus away from the account type, then DoEvents, is
                                   ' what checks the type typed. EQLOCAL already exists and is
                                   ' refused with its name in front of the text.
                                   accType.Focus()
                                   accType.Text = "EQLOCAL"
                                   description.Focus()
                                   Application.DoEvents()
                                   Assert.Contains("EQLOCAL" & Class_EN_US.Str_AlreadyExist, Messages)
                                   accType.Text = "P10ACC"
                                   description.Focus()
                                   Application.DoEvents()
                                   description.Text = "Quoted equities"
                                   Find(Of TextEdit)(uc, "txtInvType").Text = "EQT"
                                   ' A product code that holds a letter is refused at once and the
                                   ' box is emptied.
                                   Find(Of TextEdit)(uc, "txtProdCode").Text = "2a"
                                   Assert.Contains(Class_EN_US.Str_InvalidProductTypeCode, Messages)
                                   Assert.Equal("", Find(Of TextEdit)(uc, "txtProdCode").Text)
                                   ' The product code gives the last two digits of each code: with
                                   ' 25, the cost code is 510 + 25 = 51025 and the unrealised FX
                                   ' code is 531 + 25 = 53125.
                                   Find(Of TextEdit)(uc, "txtProdCode").Text = "25"
                                   Assert.Equal("51025", Find(Of TextEdit)(uc, "txtCost").Text)
                                   Assert.Equal("53125", Find(Of TextEdit)(uc, "txtCTUnFXGnL").Text)
                                   AnswerYes()
                                   ' One Yes confirms the save, and the fields are emptied
                                   ' afterwards.
                                   Press(uc, "btnSave")
                                   Assert.Equal("", accType.Text)
                                   accType.Text = "P10TMP"
                                   ' Cancel also empties a type that was typed but never saved.
                                   Press(uc, "btnCancel")
                                   Assert.Equal("", accType.Text)
                               End Sub)
        Dim chart As DataRow() = AppServer.Store.Table("BoAAAGLChartSdf").Rows.Cast(Of DataRow).Where(Function(r) Convert.ToString(r("Description")) = "Quoted equities").ToArray()
        ' Only the unrealised FX code is marked ValGL; the cost code is not.
        Assert.Contains(chart, Function(r) CStr(r("qGLCode")) = "51025" AndAlso Not CBool(r("ValGL")))
        Assert.Contains(chart, Function(r) CStr(r("qGLCode")) = "53125" AndAlso CBool(r("ValGL")))
    End Sub

    ' PORTFOLIO > Daily Cycle Processes > Check Utilities > Price Change Check: Load lists the price
    ' changes of the dates and counts them against each limit.
    <Fact>
    Public Sub PriceChangeCheckCountsTheChangesOverEachLimit()
        SignIn()
        Dim uc As New UcRPPriceChangeCheck
        OpenTab(uc, "Price Change Check", Sub()
                                              Press(uc, "btnLoad")
                                              Dim changes As GridView = View(uc, "gcPriceChange")
                                              ' Load fills both grids: the two price changes, and
                                              ' the limits with their counts.
                                              Assert.Equal(2, changes.RowCount)
                                              Dim limits As DataTable = CType(Find(Of GridControl)(uc, "gcPriceChgLimit").DataSource, DataTable)
                                              Dim before As DataRow = limits.Rows.Cast(Of DataRow).First(Function(r) CStr(r("ABFCorpEvent")) = "BC")
                                              ' For the BC event, one change falls in its range,
                                              ' the largest being 7.06 and the smallest -1.
                                              Assert.Equal(1D, CDec(before("Counts")))
                                              Assert.Equal(7.06D, CDec(before("Max")))
                                              Assert.Equal(-1D, CDec(before("Min")))
                                          End Sub)
    End Sub
    ''' <summary>
    ''' InlineData can only carry constants, so each test case names its screen by a string and gets
    ''' a new control here. An unknown name throws with that name.
    ''' </summary>
    Private Shared Function CreateListScreen(ByVal screen As String) As Control
        Select Case screen
            Case "UCBankAcc" : Return New UCBankAcc
            Case "UcRAClientStatusList" : Return New UcRAClientStatusList
            Case "UcRARiskyRegionList" : Return New UcRARiskyRegionList
            Case "UcBRILEBEXCuFundSdfList" : Return New UcBRILEBEXCuFundSdfList
            Case "UcBRILEBEXCuFundPoolAssignList" : Return New UcBRILEBEXCuFundPoolAssignList
            Case "UcRAAMLAlgoParam" : Return New UcRAAMLAlgoParam
            Case "UCRAAMLCompositeRule" : Return New UCRAAMLCompositeRule
        End Select
        Throw New ArgumentException(screen)
    End Function

    ' The list screens of the setting and AML groups (Bank Accounts, Client Status, Risky Region,
    ' Umbrella Fund Pool List and Assign, AML Breach Parameter, AML Rules Combination): each lists the
    ' server's rows of its table when its tab opens.
    <Theory>
    <InlineData("UCBankAcc", "Bank Accounts", "qBankAccNo", "BANKAC02")>
    <InlineData("UcRAClientStatusList", "Client Status", "StatusType", "WATCH")>
    <InlineData("UcRARiskyRegionList", "Risky Region", "qCountryID", "KP")>
    <InlineData("UcBRILEBEXCuFundSdfList", "Umbrella Fund Pool List", "uFundCode", "UF02")>
    <InlineData("UcBRILEBEXCuFundPoolAssignList", "Umbrella Fund Pool Assign", "qFundCode", "FUND02")>
    <InlineData("UcRAAMLAlgoParam", "AML Breach Parameter", "qBreachCode", "LARGECASH")>
    <InlineData("UCRAAMLCompositeRule", "AML Rules Combination", "CompositeRuleCode", "CR01")>
    Public Sub ListScreenShowsTheServersRows(ByVal screen As String, ByVal title As String, ByVal column As String, ByVal value As String)
        SignIn()
        Dim uc As Control = CreateListScreen(screen)
        OpenTab(uc, title, Sub()
                               ' Every one of these list screens names its grid "GridData". The
                               ' test only needs the expected value somewhere in the column.
                               Dim gv As GridView = View(uc, "GridData")
                               Assert.Contains(value, Enumerable.Range(0, gv.RowCount).Select(Function(i) Convert.ToString(gv.GetRowCellValue(i, column))))
                           End Sub)
        Assert.Empty(Messages)
    End Sub

    ' The derivative event screen's Set Underlying dialog (FormDevEvtNUnderlyingSdf, opened by
    ' UcRPDEVEventMngt's btnSetUL): a structured product picked shows its details; Add Underlying adds
    ' a tab for each underlying, and closing the last one removes it.
    <Fact>
    Public Sub UnderlyingTabsAreAddedAndClosed()
        SignIn()
        Dim frm As New FormDevEvtNUnderlyingSdf
        OpenDialog(frm, Sub()
                            Dim stock As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(frm, "cmbStockCode1")
                            stock.Focus()
                            ' The product is set and focus moves to Add Underlying; DoEvents lets
                            ' that move fill in the product's details.
                            stock.SetMyValue("P10SP01")
                            Find(Of Button)(frm, "btnAddUL").Focus()
                            Application.DoEvents()
                            Assert.Equal("ELN Banks Oct 2026", Find(Of Control)(frm, "meStockName").Text)
                            Dim tabs As DevExpress.XtraTab.XtraTabControl = Find(Of DevExpress.XtraTab.XtraTabControl)(frm, "xtcUL")
                            ' The dialog opens with two tabs, and each press of Add Underlying
                            ' adds one more and selects it.
                            Assert.Equal(2, tabs.TabPages.Count)
                            Press(frm, "btnAddUL")
                            Press(frm, "btnAddUL")
                            Assert.Equal(4, tabs.TabPages.Count)
                            Assert.Same(tabs.TabPages(3), tabs.SelectedTabPage)
                            ' The fourth tab, at index 3, holds the look-up cmbULCode3.
                            Assert.NotNull(Find(Of FendarenControls.FendarenLookUpEdit)(tabs.TabPages(3), "cmbULCode3"))
                            ' The user closes the last underlying's tab (a middle click on its header).
                            Dim header As System.Drawing.Rectangle = tabs.GetTabRect(3)
                            ' The click point is the centre of the last tab's header, found with
                            ' integer division.
                            Dim click As New MouseEventArgs(MouseButtons.Middle, 1, header.Left + header.Width \ 2, header.Top + header.Height \ 2, 0)
                            ' OnMouseUp is protected, so it is invoked through reflection. The
                            ' call still goes to the tab control's own override.
                            GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tabs, {click})
                            Assert.Equal(3, tabs.TabPages.Count)
                        End Sub)
        Assert.Empty(Messages)
    End Sub

    ' Instruction (ribbon BtnRPInstruction): Cancel on an instruction already cancelled is refused;
    ' on a pending one answered Yes the server marks it cancelled by the user and the list shows it.
    <Fact>
    Public Sub InstructionCancelMarksAPendingInstructionCancelled()
        SignIn()
        ' A fresh id keeps the inserted instruction apart from those of earlier runs.
        Dim id As String = "INS7" & Guid.NewGuid().ToString("N").Substring(0, 5)
        AppServer.Store.Insert("FoAAAInstructionTrn", "qInstructionID", id, "qRepresentativeID", "admin", "qFundCode", "FUND01", "qTrnCode", "BS", "qStockCode", "1155", "qProductType", "EQT", "Status", "PENDING", "Created_User", "admin", "Unit", 1000D, "qCPCode", "BRK01")
        Dim myUc As New UCInstruction
        Dim refused As String() = Nothing, shownStatus As String = Nothing
        OpenTab(myUc, "Instruction", Sub()
                                         Dim gv As GridView = View(myUc, "Grid_Data")
                                         ' The row positions come from this first listing, and the
                                         ' later focus changes reuse them.
                                         Dim ids = Enumerable.Range(0, gv.RowCount).Select(Function(i) CStr(gv.GetRowCellValue(i, "qInstructionID"))).ToList()
                                         ' INSP10002 is already cancelled, so the first Cancel
                                         ' must be refused with exactly one message.
                                         gv.FocusedRowHandle = ids.IndexOf("INSP10002")
                                         Press(myUc, "btnCancel")
                                         refused = Messages.ToArray()
                                         ' The view is fetched again after each Cancel before the
                                         ' next row is focused or read.
                                         gv = View(myUc, "Grid_Data")
                                         gv.FocusedRowHandle = ids.IndexOf(id)
                                         Answers.Enqueue(DialogResult.Yes)
                                         Press(myUc, "btnCancel")
                                         gv = View(myUc, "Grid_Data")
                                         ' Single requires exactly one row with the new id, and
                                         ' returns its status.
                                         shownStatus = Enumerable.Range(0, gv.RowCount).Where(Function(i) CStr(gv.GetRowCellValue(i, "qInstructionID")) = id).Select(Function(i) CStr(gv.GetRowCellValue(i, "Status"))).Single()
                                     End Sub)
        Assert.Equal({Class_EN_US.Str_RecordAlreadyCancelled}, refused)
        Assert.Contains(id & " - " & Class_EN_US.Str_InstructionCancelled, Messages)
        Assert.Equal("CANCELLED", shownStatus)
        Dim saved As DataRow = StoreRow("FoAAAInstructionTrn", "qInstructionID", id)
        Assert.Equal("CANCELLED", CStr(saved("Status")))
        Assert.Equal("admin", CStr(saved("Cancelled_User")))
        ' The cancel also leaves the instruction's mail status as Sent.
        Assert.Equal("Sent", CStr(saved("Email_Status")))
    End Sub

    ' New FX instruction: Save of a bank buy of USD/MYR for FUND01 stores it pending, mail sent, and mails
    ' the representative (AYUSOF) its order once, through the server's mail service.
    <Fact>
    Public Sub FxInstructionSaveStoresTheOrderAndMailsTheRepresentativeOnce()
        SignIn()
        ' The server's mail files are .eml files in this folder. It is created so the snapshot
        ' below works even on the first run.
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath(), "AppServerFiles", "Outbox")
        IO.Directory.CreateDirectory(outbox)
        Dim before As String() = IO.Directory.GetFiles(outbox, "*.eml")
        ' The unique remark is how the stored row is found and later deleted.
        Dim remark As String = "FX" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim f As New FormInstructionFX
        OpenDialog(f, Sub()
                          PickFromList(f, "CmbPCM", "AYUSOF")
                          PickFromList(f, "CmbClientCode", "FUND01")
                          PickFromList(f, "CmbCurrencyPair", "USD/MYR")
                          Find(Of ComboBoxEdit)(f, "CmbTranType1").SelectedIndex = 0
                          Find(Of ComboBoxEdit)(f, "cmbSettleType").SelectedIndex = 2
                          Find(Of TextEdit)(f, "TxtRetailAmt1").EditValue = "1000"
                          Find(Of TextEdit)(f, "TxtRetailAmt2").EditValue = "4250"
                          ' The amounts agree with the rate: 1000 × 4.25 = 4250.
                          Find(Of TextEdit)(f, "TxtRetailExchangeRate").EditValue = "4.25"
                          Find(Of MemoEdit)(f, "mmRemark").Text = remark
                          Press(f, "BtnSave")
                      End Sub)
        Try
            ' Assert.Single also returns the one row whose remark matches.
            Dim saved As DataRow = Assert.Single(AppServer.Store.Table("FoAAAInstructionTrn").Select("Remark = '" & remark & "'"))
            Assert.Equal("PENDING|Sent|USD|MYR", String.Join("|", saved("Status"), saved("Email_Status"), saved("FX_BuyCur"), saved("FX_SellCur")))
            ' mails is a function so each call lists the folder again. It counts only new files
            ' whose subject is the order-received one.
            Dim mails = Function() IO.Directory.GetFiles(outbox, "*.eml").Except(before).Select(AddressOf IO.File.ReadAllText).Where(Function(m) m.Contains("Subject: AYUSOF - FX - Order Received")).ToList()
            ReportScreensTests.WaitUntil(Function() mails().Any())
            ' A second mail, were one sent, would be on its way by now.
            Threading.Thread.Sleep(2000)
            ' Exactly one matching mail must exist, sent to the representative's address.
            Assert.Contains("To: aminah@example.com", Assert.Single(mails()))
        Finally
            ' The other tests' instruction lists don't expect an FX order, which has no security or units.
            AppServer.Store.Delete("FoAAAInstructionTrn", "Remark", remark)
        End Try
    End Sub

    ' PORTFOLIO > BlackOut Veto List Upload: the dialog shows the list's path from the settings;
    ' Upload has the server import it, says so and closes.
    <Fact>
    Public Sub BlackOutUploadShowsThePathAndUploads()
        SignIn()
        Dim f As New FormBlackOutUpload
        Dim shownPath As String = Nothing, closed As Boolean = False
        OpenDialog(f, Sub()
                          ' The path is shown in the label named LblFundCode.
                          shownPath = Find(Of LabelControl)(f, "LblFundCode").Text
                          Press(f, "BtnRun")
                          ' Visibility is read straight after the press, by which time the dialog
                          ' must have closed.
                          closed = Not f.Visible
                      End Sub)
        Assert.Equal("/tmp/ObreRoBlackOut/MIDENO_Veto.xls", shownPath)
        Assert.Equal({"Uploading Done!"}, Messages)
        Assert.True(closed)
    End Sub

    ' PORTFOLIO > Update BPAM Bond Rating: without a business date the update is refused; with one
    ' the server's import result is shown.
    <Fact>
    Public Sub BpamBondRatingAsksForADateThenImports()
        SignIn()
        Dim frm As New FormBPAMBondRating
        Dim refused As String() = Nothing
        OpenDialog(frm, Sub()
                            Dim bizDate As DateEdit = Find(Of DateEdit)(frm, "DtBizDate")
                            ' Setting EditValue to Nothing empties the date, which is the case
                            ' that must be refused.
                            bizDate.EditValue = Nothing
                            Press(frm, "BtnUpdBondRtg")
                            refused = Messages.ToArray()
                            ' Clearing after the refusal leaves only the import's message for the
                            ' last assertion.
                            Messages.Clear()
                            bizDate.DateTime = New Date(2026, 11, 20)
                            Press(frm, "BtnUpdBondRtg")
                        End Sub)
        Assert.Equal({"Please select a Business Date before updating."}, refused)
        Assert.Equal({"Bond ratings imported for 20-Nov-2026."}, Messages)
    End Sub

    ' PORTFOLIO > Data Access Management: New gives a user a fund group (listed after, and offered no
    ' more), Remove takes it off again; ticking Enable stores the DARFundGrp setting.
    <Fact>
    Public Sub DataAccessManagementAssignsAFundGroupToAUser()
        SignIn()
        ' newuser's existing groups are deleted and the deletions accepted, so the rows leave the
        ' table and the test starts with none for that user.
        AppServer.Store.Table("_User_UserFundGrp").Select("U_ID = 'newuser'").ToList().ForEach(Sub(r) r.Delete())
        AppServer.Store.Table("_User_UserFundGrp").AcceptChanges()
        Dim myUc As New UcUserFundGrpList
        Dim listed As List(Of String) = Nothing, selectedInForm As List(Of String) = Nothing, afterRemove As List(Of String) = Nothing
        Dim offeredBefore As List(Of String) = Nothing, offeredAfter As List(Of String) = Nothing
        Dim enabled As String = Nothing, disabled As String = Nothing
        OpenTab(myUc, "Data Access Management", Sub()
                                                   Dim grid = Find(Of GridControl)(myUc, "GridData")
                                                   ' Each form step is registered before BtnNew is
                                                   ' clicked, the click that opens the form.
                                                   WhenShown(Of FormUserFundGrp)(Sub(f)
                                                                                     Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbUser").SetMyValue("newuser")
                                                                                     Dim groups = Find(Of GridControl)(f, "GridFundGrp")
                                                                                     offeredBefore = ListedIn(groups, "qFundGrpCode")
                                                                                     ' GRP02 is focused by its position in the offered
                                                                                     ' list before it is added.
                                                                                     CType(groups.MainView, GridView).FocusedRowHandle = ListedIn(groups, "qFundGrpCode").IndexOf("GRP02")
                                                                                     Press(f, "BtnAdd")
                                                                                     selectedInForm = ListedIn(Find(Of GridControl)(f, "GridFundGrpSelected"), "qFundGrpCode")
                                                                                     offeredAfter = ListedIn(groups, "qFundGrpCode")
                                                                                 End Sub)
                                                   Find(Of ToolStrip)(myUc, "ToolStripMain").Items("BtnNew").PerformClick()
                                                   ' The list screen's rows are read for newuser after
                                                   ' the form closes.
                                                   listed = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) CStr(r("U_ID")) = "newuser").Select(Function(r) CStr(r("qFundGrpCode"))).ToList()
                                                   WhenShown(Of FormUserFundGrp)(Sub(f)
                                                                                     Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbUser").SetMyValue("newuser")
                                                                                     ' Remove is pressed without choosing a row, so the
                                                                                     ' single group given earlier is the one removed.
                                                                                     Press(f, "BtnRemove")
                                                                                     afterRemove = ListedIn(Find(Of GridControl)(f, "GridFundGrpSelected"), "qFundGrpCode")
                                                                                 End Sub)
                                                   Find(Of ToolStrip)(myUc, "ToolStripMain").Items("BtnNew").PerformClick()
                                                   Dim chk = Find(Of CheckEdit)(myUc, "ChkEnable")
                                                   ' The setting is read from the store after each
                                                   ' change of the tick, so each change must be stored
                                                   ' at once.
                                                   chk.Checked = True
                                                   enabled = CStr(StoreRow("_Setting", "S_Name", "DARFundGrp")("S_Value"))
                                                   chk.Checked = False
                                                   disabled = CStr(StoreRow("_Setting", "S_Name", "DARFundGrp")("S_Value"))
                                               End Sub)
        Assert.Empty(Messages)
        Assert.Equal({"GRP02"}, selectedInForm)
        ' The groups offered are those the user is not given yet.
        Assert.Contains("GRP02", offeredBefore)
        Assert.DoesNotContain("GRP02", offeredAfter)
        ' The groups still offered keep their order, with only GRP02 gone.
        Assert.Equal(offeredBefore.Where(Function(g) g <> "GRP02"), offeredAfter)
        Assert.Equal({"GRP02"}, listed)
        Assert.Empty(afterRemove)
        ' StoreRow returns Nothing once no row is left for newuser.
        Assert.Null(StoreRow("_User_UserFundGrp", "U_ID", "newuser"))
        Assert.Equal("True", enabled)
        Assert.Equal("False", disabled)
    End Sub

    ' PORTFOLIO > Margin Category Wizard: New with the category left blank saves nothing and keeps the
    ' wizard open; filled in, the security's margin category is saved on the server under the user.
    <Fact>
    Public Sub MarginCategoryWizardSavesANewCategoryOfAStock()
        SignIn()
        ' A fresh category keeps this row apart from the rows of other runs.
        Dim category As String = "M" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim uc As New UCSecurityMarginCatList
        Dim stayedOpen As Boolean = False, closed As Boolean = False
        OpenTab(uc, "Margin Category", Sub()
                                           Dim grid = Find(Of GridUC)(uc, "GridUC1")
                                           WhenShown(Of FormSecurityMarginCat)(Sub(f)
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbStockCode").SetMyValue("1155")
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbCurrency").SetMyValue("MYR")
                                                                                   ' With no category the save keeps the form visible.
                                                                                   ' The form is then left open, and the next step
                                                                                   ' opens a new one.
                                                                                   Press(f, "BtnSave")
                                                                                   stayedOpen = f.Visible
                                                                               End Sub)
                                           ' The second step is registered only after the first
                                           ' press returns, so each form opened gets the step
                                           ' meant for it.
                                           grid._ToolBar.Items("BtnNew1").PerformClick()
                                           WhenShown(Of FormSecurityMarginCat)(Sub(f)
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbStockCode").SetMyValue("1155")
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbCategory").SetMyValue(category)
                                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbCurrency").SetMyValue("MYR")
                                                                                   Find(Of CalcEdit)(f, "calcLimit").EditValue = 250000D
                                                                                   Press(f, "BtnSave")
                                                                                   closed = Not f.Visible
                                                                               End Sub)
                                           grid._ToolBar.Items("BtnNew1").PerformClick()
                                       End Sub)
        Assert.True(stayedOpen)
        Assert.True(closed)
        Dim saved As DataRow = StoreRow("aaAAASecurityMarginCatSdf", "StockCategory", category)
        Assert.Equal("1155", CStr(saved("qStockCode")))
        Assert.Equal("MYR", CStr(saved("Currency")))
        Assert.Equal(250000D, CDec(saved("Limit")))
        Assert.Equal("admin", CStr(saved("KeyInBy")))
        ' HistoryDate is the current business date.
        Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), CDate(saved("HistoryDate")))
    End Sub

    ' COMPLIANCE > AML Transaction Monitoring: for a user given the AMLMaker role the Generate button and
    ' the Close Case column show; the open cases are listed numbered within their fund, and a case
    ' closed (answered Yes) is archived on the server with the business date.
    <Fact>
    Public Sub AmlMonitoringClosesACaseForAnAmlMaker()
        SignIn()
        ' A fresh serial code keeps this case apart from the cases of other runs.
        Dim code As String = "BS7" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Random.Next leaves out its upper bound, so the action id falls between 700000 and
        ' 799998.
        AppServer.Store.Insert("AML_BreachAction", "qActionID", New Random().Next(700000, 799999), "BreachSerialCode", code, "ResolutionNumber", "1", "qFundCode", "FUND01", "qStockCode", "1155", "ArchiveFlag", False)
        AppServer.Store.Insert("AML_BreachWork", "BreachSerialCode", code, "ArchiveFlag", False)
        AppServer.Store.Insert("_User_UserRole", "U_ID", "admin", "qRoleID", "AMLMaker")
        ' The role row is kept so the Finally block can delete exactly that row.
        Dim role As DataRow = AppServer.Store.Table("_User_UserRole").Select("U_ID = 'admin' AND qRoleID = 'AMLMaker'")(0)
        Dim generateShown As Boolean = False, closeShown As Boolean = False, listed As List(Of String) = Nothing
        Try
            Dim uc As New UcRAAMLTransactionMonitoring
            OpenTab(uc, "AML Transaction Monitoring", Sub()
                                                          Dim gv As GridView = View(uc, "gcAMLTrnMonitoring")
                                                          generateShown = Find(Of Control)(uc, "btnGenerate").Visible
                                                          ' The Close Case column is visible only because
                                                          ' admin holds the AMLMaker role inserted above.
                                                          closeShown = gv.Columns.ColumnByName("gcCloseCase").Visible
                                                          ' The list is best fitted: the View Breached Trn column is as wide as its button's caption.
                                                          Assert.True(gv.Columns.ColumnByName("gcBreachTrn").Width >= TextRenderer.MeasureText("View Breached Trn", Find(Of GridControl)(uc, "gcAMLTrnMonitoring").Font).Width)
                                                          listed = ListedIn(Find(Of GridControl)(uc, "gcAMLTrnMonitoring"), "BreachSerialCode")
                                                          gv.FocusedRowHandle = listed.IndexOf(code)
                                                          ' The column's editor is a button editor, and
                                                          ' closing a case goes through its first button.
                                                          Dim closeCase As Repository.RepositoryItemButtonEdit = CType(gv.Columns.ColumnByName("gcCloseCase").ColumnEdit, Repository.RepositoryItemButtonEdit)
                                                          Answers.Enqueue(DialogResult.Yes)
                                                          ' RaiseButtonClick is not public, so it is invoked
                                                          ' through reflection. It runs what a press on the
                                                          ' button would, and the queued Yes answers the
                                                          ' confirmation.
                                                          GetType(Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(closeCase, New Object() {closeCase, New ButtonPressedEventArgs(closeCase.Buttons(0))})
                                                      End Sub)
        Finally
            role.Delete()
            ' Accepting the deletion removes the role for good, so later tests see admin without
            ' AMLMaker.
            role.Table.AcceptChanges()
        End Try
        Assert.True(generateShown)
        Assert.True(closeShown)
        Assert.Contains(code, listed)
        Assert.Contains(String.Format("Case {0} has been successfully closed and archived.", code), Messages)
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' Both tables must hold exactly one row for the case, archived with the business date.
        For Each table As String In {"AML_BreachAction", "AML_BreachWork"}
            Dim rows = AppServer.Store.Table(table).Select("BreachSerialCode = '" & code & "'")
            Assert.Single(rows)
            Assert.True(CBool(rows(0)("ArchiveFlag")))
            Assert.Equal(bizDate, CDate(rows(0)("ArchiveDate")))
        Next
    End Sub
End Class
