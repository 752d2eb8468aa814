' Drives the unit trust screens end to end: each test signs in, opens a screen with OpenTab or
' OpenDialog and a body that sets its controls and presses its buttons, then asserts on what that
' body captured, on the Messages the screen raised and on the rows left in AppServer.Store.
' Captured values live in locals declared before the body and are checked only after it returns.
' Messages keeps growing across presses until a test clears it, and Answers holds queued dialog
' results for the confirmations a press raises. Tests that change shared orders build their own
' rows with a fresh Guid suffix, so they do not depend on which test ran first. ClosedXML writes
' the workbooks the upload tests read.
Imports ClosedXML.Excel

' The UTF screens opened by the ribbon handlers of FormOnePortfolioMain.CashBondAndReportItems.vb and FormOnePortfolioMain.UTFAndUploadItems.vb, created as
' those handlers create them, against the application server stand-in.
Public Class UtfScreensTests

    ''' <summary>
    ''' Reads rows straight from the store's table with DataTable.Select filter syntax, so text
    ''' values must sit in single quotes and LIKE patterns end in *; no match gives an empty array,
    ''' which makes the (0) and Single() calls made on the result throw rather than fail an
    ''' assertion.
    ''' </summary>
    Private Shared Function StoreRows(ByVal table As String, ByVal filter As String) As DataRow()
        Return AppServer.Store.Table(table).Select(filter)
    End Function

    ' UTF > UT Order Confirmation: the report opens on load, with the company, the user and the
    ' signatories as its positional parameters.
    <Fact>
    Public Sub OrderConfirmationShowsItsReportForTheLastUser()
        SignIn()
        Dim UC As New ObreRo.UcUTOrderConfirmation()
        Dim shown As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        ' The body runs once the tab is open; the viewer is found by name among all nested
        ' controls, and its ReportSource is cast to a ReportDocument so its file path and
        ' parameters can be read.
        OpenTab(UC, "UT Order Confirmation", Sub()
                                                 shown = CType(CType(AllControls(UC).First(Function(c) c.Name = "CrystalReportViewer"), Object).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                             End Sub)
        ' No message at all means the report loaded on opening without any error prompt.
        Assert.Empty(Messages)
        Assert.EndsWith("CrUTOrderConfirmation.rpt", shown.FilePath)
        ' Each parameter's first current value is read as a discrete value and turned to text;
        ' only positions 1, 2, 5, 6 and 10 are then compared, so the report needs at least eleven
        ' parameters or the index throws.
        Dim values = Enumerable.Range(0, shown.ParameterFields.Count).Select(Function(i) CStr(CType(shown.ParameterFields(i).CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value)).ToArray()
        Assert.Equal({"%%", "admin", "admin", "Prepare Title", "Authorised Department"}, {values(1), values(2), values(5), values(6), values(10)})
    End Sub

    ' UTF > Batch Process: a group whose process date is past the business date stops with a
    ' message and runs nothing; the next group runs the scripts of the UTF sequence and, confirmed,
    ' moves on to the next working day.
    <Fact>
    Public Sub BatchProcessRunsTheScriptsAndMovesTheGroupToTheNextDay()
        SignIn()
        Dim ucUTFBatch As New ObreRo.UcUTFBatchProcess
        ' The -1 starting value makes the pending count fail the at-least-three check if the body
        ' never reaches it.
        Dim stopped As String() = Nothing, pendingAfterStop As Integer = -1, shownDate As String = Nothing
        Dim confirmed As String() = Nothing, dateAfter As String = Nothing
        OpenTab(ucUTFBatch, "UTF Batch Processing", Sub()
                                                        Dim grp = Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFBatch, "CmbUTFProcessGrp")
                                                        ' The group whose process date is past the business
                                                        ' date is run first, so the stop is seen before any
                                                        ' script runs.
                                                        grp.SetMyValue("UTFG5B")
                                                        Press(ucUTFBatch, "BtnRun")
                                                        stopped = Messages.ToArray()
                                                        ' Counts the sequence rows whose completed column
                                                        ' reads "False"; three or more still pending shows
                                                        ' the stopped run marked no script as done.
                                                        pendingAfterStop = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(ucUTFBatch, "GridSeq"), "Col_Completed").Where(Function(v) v = "False").Count()
                                                        grp.SetMyValue("UTFG5A")
                                                        ' The date label is read before the run, so the
                                                        ' later read shows the move to the next day.
                                                        shownDate = Find(Of Control)(ucUTFBatch, "lblProcessDate").Text
                                                        ' The Yes is queued ahead of the press so the
                                                        ' completion confirmation the run raises is answered
                                                        ' and the group's date moves on.
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        Press(ucUTFBatch, "BtnRun")
                                                        ' Messages is not cleared after the stopped run, so
                                                        ' this array holds the stop message first and the
                                                        ' confirmation second; that is why two entries are
                                                        ' expected and index 1 is read.
                                                        confirmed = Messages.ToArray()
                                                        dateAfter = Find(Of Control)(ucUTFBatch, "lblProcessDate").Text
                                                    End Sub)
        Assert.Single(stopped)
        Assert.StartsWith("UTF Process Date is Greater", stopped(0))
        Assert.True(pendingAfterStop >= 3)
        Assert.Equal("19-Nov-2026", shownDate)
        Assert.Equal(2, confirmed.Length)
        Assert.StartsWith("Confirm UTF Process Completed for UTF Process Group : UTFG5A (19-Nov-2026)?", confirmed(1))
        Assert.Equal("20-Nov-2026", dateAfter)
        ' The stored dates show the move was written for the group that ran, while the stopped
        ' group's date is left untouched.
        Assert.Equal(New Date(2026, 11, 20), CDate(StoreRows("BoUTFProcessGrpSdf", "qUTFProcessGrpID = 'UTFG5A'")(0)("ProcessDate")))
        Assert.Equal(New Date(2027, 3, 1), CDate(StoreRows("BoUTFProcessGrpSdf", "qUTFProcessGrpID = 'UTFG5B'")(0)("ProcessDate")))
    End Sub

    ' UTF > Batch Process: a group at its second script (FEEDER, cycle 1) shows its cycle and the
    ' share of the UTF sequence already done.
    <Fact>
    Public Sub BatchProcessShowsTheCycleAndProgressOfTheGroupChosen()
        SignIn()
        Dim ucUTFBatch As New ObreRo.UcUTFBatchProcess
        Dim cycle As String = Nothing, position As Integer = -1, scripts As Integer = 0
        OpenTab(ucUTFBatch, "UTF Batch Processing", Sub()
                                                        ' The script count of the UTF sequence is read from
                                                        ' the service before a group is chosen and becomes
                                                        ' the denominator of the expected progress.
                                                        scripts = FendarenServiceRef.FendarenServices.RadarUTFService.GetProcessSequecebyRootScript("UTF").Rows.Count
                                                        Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFBatch, "CmbUTFProcessGrp").SetMyValue("FEEDER")
                                                        cycle = Find(Of Control)(ucUTFBatch, "lblCycle").Text
                                                        ' Position is read right after the group is chosen,
                                                        ' since choosing it is what fills the cycle label
                                                        ' and progress bar.
                                                        position = Find(Of DevExpress.XtraEditors.ProgressBarControl)(ucUTFBatch, "PBarCycle").Position
                                                    End Sub)
        Assert.Equal("1", cycle)
        ' At the second script one script is done, so progress is 100 divided by the script count,
        ' rounded to a whole number; with 8 scripts 100 / 8 = 12.5, and Math.Round's default
        ' rounding to even gives 12.
        Assert.Equal(CInt(Math.Round(100 / scripts, 0)), position)
    End Sub

    ' UTF > Integration Process: List without a process group loads nothing; with one it lists the
    ' group's creations and redemptions of the value dates chosen, which Send uploads.
    <Fact>
    Public Sub IntegrationProcessListsTheGroupsCreationsAndRedemptionsAndSendsThem()
        SignIn()
        Dim UCStockPrice As New ObreRo.UcUTFIntegrationProcess
        ' "unset" is kept apart from Nothing so Assert.Null later proves the first List left the
        ' grid's DataSource empty.
        Dim withoutGroup As Object = "unset", listed As List(Of String) = Nothing, sent As String() = Nothing
        OpenTab(UCStockPrice, "UTF Integration Process Screen", Sub()
                                                                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(UCStockPrice, "gcOP")
                                                                    ' The value date range is set before either List
                                                                    ' press, so both presses use the same dates.
                                                                    Find(Of DevExpress.XtraEditors.DateEdit)(UCStockPrice, "dtpStartDate").DateTime = New Date(2026, 11, 16)
                                                                    Find(Of DevExpress.XtraEditors.DateEdit)(UCStockPrice, "dtpEndDate").DateTime = New Date(2026, 11, 18)
                                                                    Press(UCStockPrice, "btnList")
                                                                    ' Captured before a group is chosen, this is the
                                                                    ' no-group case.
                                                                    withoutGroup = grid.DataSource
                                                                    Find(Of FendarenControls.FendarenLookUpEdit)(UCStockPrice, "CmbUTFProcessGrp").SetMyValue("UTFG5A")
                                                                    Press(UCStockPrice, "btnList")
                                                                    listed = ListedIn(grid, "AltUTFCode")
                                                                    ' Cleared so the array read after Send holds only
                                                                    ' the upload's messages.
                                                                    Messages.Clear()
                                                                    Press(UCStockPrice, "BtnSend")
                                                                    sent = Messages.ToArray()
                                                                End Sub)
        Assert.Null(withoutGroup)
        ' Sorted before comparing because the grid's row order is not part of what is checked.
        Assert.Equal({"GRW5", "INC5"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal({"Data Uploaded to OnePortfolio!"}, sent)
    End Sub

    ' UTF > Process Sequence: the scripts can't be changed until Ctrl+S unlocks them; then a script
    ' added and moved up one place is saved as the UTF sequence.
    <Fact>
    Public Sub ProcessSequenceAddsAScriptMovesItUpAndSavesTheOrder()
        SignIn()
        Dim frmSeq As New ObreRo.FormSDFProcessSequence
        Dim lockedCount As Integer = -1, addedCount As Integer = -1
        Dim rootShown As String = Nothing, processType As String = Nothing
        OpenDialog(frmSeq, Sub()
                               Dim cmb = Find(Of DevExpress.XtraEditors.ComboBoxEdit)(frmSeq, "cmbProcessTypeID")
                               ' The first process type is chosen, and its value is kept to
                               ' compare with the root script column.
                               cmb.SelectedIndex = 0
                               processType = CStr(cmb.EditValue)
                               ' Display text of the first row's root script column, checked
                               ' against the chosen process type after the dialog closes.
                               rootShown = frmSeq.gvScriptList.GetRowCellDisplayText(0, frmSeq.gccRootScriptID)
                               Dim selected = Find(Of DevExpress.XtraGrid.GridControl)(frmSeq, "gcScriptListSelected")
                               ' Add is pressed while the lists are still locked; the count taken
                               ' afterwards is the baseline that shows the press added nothing.
                               Press(frmSeq, "btnAdd")
                               lockedCount = ListedIn(selected, "qScriptID").Count
                               ' OnKeyDown is protected on Control, so it is invoked through
                               ' reflection with Ctrl+S on the combo box to reach the form's key
                               ' handling that unlocks the lists.
                               GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cmb, {New KeyEventArgs(Keys.Control Or Keys.S)})
                               ' The same press, now unlocked, adds one script.
                               Press(frmSeq, "btnAdd")
                               addedCount = ListedIn(selected, "qScriptID").Count
                               Dim gv = CType(selected.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                               ' Row handles are zero based, so addedCount - 1 focuses the script
                               ' just added at the bottom.
                               gv.FocusedRowHandle = addedCount - 1
                               Press(frmSeq, "btnUp")
                               Press(frmSeq, "btnSave")
                           End Sub)
        Assert.Equal({"Record Saved"}, Messages.ToArray())
        ' the script list's root script column shows the scripts' root script, the process type
        Assert.Equal(processType, rootShown)
        ' Exactly one script more than the locked baseline shows the unlocked Add worked once.
        Assert.Equal(lockedCount + 1, addedCount)
        ' Reads the stored Sequence of one script of the UTF sequence; a script that was not
        ' stored makes the (0) throw.
        Dim seqOf = Function(id As String) CInt(StoreRows("BoUTFProcessSequenceSdf", "qScriptID = '" & id & "'")(0)("Sequence"))
        ' The added script lands last and Up swaps it with the one above: with five scripts locked
        ' and six after the add, it moves from 6 to 5 and the old last script from 5 to 6; here
        ' UTFDISTRIBUTION is the one moved up and UTFBATCHPROCESSING the one it passed.
        Assert.Equal(addedCount - 1, seqOf("UTFDISTRIBUTION"))
        Assert.Equal(addedCount, seqOf("UTFBATCHPROCESSING"))
        ' The first script keeps sequence 1, so saving renumbers only the rows that moved.
        Assert.Equal(1, seqOf("UTFROLLTB"))
    End Sub

    ' PORTFOLIO > Generate RSP: the IMER sheet's rows are uploaded once each (a repeated payment
    ' reference and a row with no batch are left out); a sheet with no rows uploads nothing.
    <Fact>
    Public Sub RspUploadsTheImerSheetsRowsOnceEach()
        ' A fresh temp folder each run keeps the two workbooks apart from other runs.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "s5g-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        ' The random reference prefix lets the rows of this run be found by a LIKE filter and kept
        ' apart from rows left by earlier runs.
        Dim refNo As String = "PR5" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim emptyFile As String = IO.Path.Combine(folder, "empty.xlsx"), goodFile As String = IO.Path.Combine(folder, "imer.xlsx")
        ' Both files get the same sheet name and the two header cells in column H of rows 1 and 2;
        ' only the good file gets data rows.
        For Each file As String In {emptyFile, goodFile}
            Using book As New XLWorkbook()
                Dim sheet = book.AddWorksheet("eMandate Report Template")
                sheet.Cell(1, 8).Value = "eMandate report"
                sheet.Cell(2, 8).Value = "Date Scanned"
                If file = goodFile Then
                    ' Four rows of thirteen columns: rows one and three repeat reference suffix 1,
                    ' row four has an empty batch, and row one keys its batch in lower case.
                    Dim rows = {({"b5a", "S01", "Seller", "Bank A", refNo & "1", "Tan Ah Kow", "1234", "2026-11-02", "2026-11-03", "2026-11-04", "Approved", "00", "2"}),
                                ({"B5A", "S01", "Seller", "Bank A", refNo & "2", "Siti Aminah", "5678", "2026-11-03", "2026-11-04", "2026-11-05", "Approved", "00", "2"}),
                                ({"B5A", "S01", "Seller", "Bank A", refNo & "1", "Tan Ah Kow", "1234", "2026-11-04", "2026-11-05", "2026-11-06", "Approved", "00", "2"}),
                                ({"", "S01", "Seller", "Bank A", refNo & "3", "No Batch", "9999", "2026-11-05", "2026-11-06", "2026-11-09", "Rejected", "51", "2"})}
                    For r As Integer = 0 To rows.Length - 1
                        For c As Integer = 0 To 12
                            ' r and c are zero based, so data starts on sheet row 3 under the two
                            ' header rows, in column A.
                            sheet.Cell(r + 3, c + 1).Value = rows(r)(c)
                        Next
                    Next
                End If
                ' Saved inside the Using block, before the workbook is disposed.
                book.SaveAs(file)
            End Using
        Next
        SignIn()
        Dim ucRSPSdf As New ObreRo.UcUTFRSPSdf
        Dim first As String() = Nothing
        OpenTab(ucRSPSdf, "Generate RSP", Sub()
                                              ' The path is set ahead of each upload press, the
                                              ' empty workbook first.
                                              ChooseFile(emptyFile)
                                              Press(ucRSPSdf, "btnBatchUpload")
                                              first = Messages.ToArray()
                                              ' Cleared so the second upload's message is read on
                                              ' its own after the body.
                                              Messages.Clear()
                                              ChooseFile(goodFile)
                                              Press(ucRSPSdf, "btnBatchUpload")
                                          End Sub)
        Assert.Equal({"No valid records found in Excel file."}, first)
        ' Four rows go in and two are uploaded: the repeat of reference 1 and the row with no
        ' batch are dropped.
        Assert.Equal({"2 records uploaded."}, Messages.ToArray())
        Dim saved = StoreRows("dtIMERUpload", "PaymentRefNo LIKE '" & refNo & "*'")
        ' Sorted holder names show each of the two kept rows was stored exactly once.
        Assert.Equal({"Siti Aminah", "Tan Ah Kow"}, saved.Select(Function(r) CStr(r("AccHolderName"))).OrderBy(Function(x) x).ToArray())
        ' Every stored row carries the upper-case batch, though the first sheet row keyed it in
        ' lower case.
        Assert.All(saved, Sub(r) Assert.Equal("B5A", CStr(r("BatchID"))))
    End Sub

    ' PORTFOLIO > Generate RSP: a row with no scanned date (column H) does not cut off the rows after it.
    <Fact>
    Public Sub RspUploadsTheRowsAfterOneWithNoScannedDate()
        ' A Guid in the name keeps the file apart from other runs.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "s5h-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Dim refNo As String = "PR6" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Using book As New XLWorkbook()
            Dim sheet = book.AddWorksheet("eMandate Report Template")
            sheet.Cell(1, 8).Value = "eMandate report"
            sheet.Cell(2, 8).Value = "Date Scanned"
            For r As Integer = 1 To 3
                ' Only row 2 has its scanned date, column H at index 7, left empty.
                Dim cells = {"B6A", "S01", "Seller", "Bank A", refNo & r, "Holder " & r, "1234", If(r = 2, "", "2026-11-02"), "2026-11-03", "2026-11-04", "Approved", "00", "2"}
                For c As Integer = 0 To 12
                    ' Empty values are skipped so the cell is truly blank rather than holding
                    ' empty text, which is the case the upload must read past.
                    If cells(c) <> "" Then sheet.Cell(r + 2, c + 1).Value = cells(c)
                Next
            Next
            book.SaveAs(file)
        End Using
        SignIn()
        Dim ucRSPSdf As New ObreRo.UcUTFRSPSdf
        OpenTab(ucRSPSdf, "Generate RSP", Sub()
                                              ChooseFile(file)
                                              Press(ucRSPSdf, "btnBatchUpload")
                                          End Sub)
        ' All three rows count, both the one with no scanned date and the one after it.
        Assert.Equal({"3 records uploaded."}, Messages.ToArray())
        Assert.Equal(3, StoreRows("dtIMERUpload", "PaymentRefNo LIKE '" & refNo & "*'").Length)
    End Sub

    ' UTF > UTF Entry: the fund chosen fills its agent, bank account and the agent's running campaign;
    ' the charges are worked out from the agent's commission chart (AGENTC01 rank 1, UTF: 1% on the gross
    ' amount, charge code CHG02), the campaign (upfront -0.5%, commission 0.25% on the net amount) and
    ' the upfront tax (MY 8%); an order with no amount or units is refused; a purchase of a stock for a
    ' fund through an agent takes its charges, is added to the list and saved, and is listed again;
    ' double-clicked there, it is loaded for editing.
    <Fact>
    Public Sub UtfEntryAddsAPurchaseWithItsChargesAndSavesIt()
        SignIn()
        ' The stand-in takes the user who signed in last as the one keying in (another test may have
        ' signed someone else in).
        FendarenServiceRef.FendarenServices.SecurityService.Authentication(FendarenServiceRef.FendarenServices.SecurityManager.BuildAuthenticationString("admin", "Admin@2026"), "127.0.0.1", Environment.MachineName, "", "")
        ' Admin being the key-in user is what the refused approval further down relies on.
        Dim UC As New ObreRo.UcUTFEntry()
        Dim refused As String() = Nothing, chargeCode As String = Nothing, saved As String() = Nothing
        Dim tradeDate As Object = Nothing, relisted As List(Of String) = Nothing, filled As String() = Nothing
        Dim charges As String() = Nothing, chargeMessages As String() = Nothing, edited As Object() = Nothing, editMessages As String() = Nothing
        ' A unique reference per run lets the saved order be found by ThirdPartyRefId among orders
        ' saved by other runs.
        Dim reference As String = "REF5-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        OpenTab(UC, "UTF Entry", Sub()
                                     Dim tradeDateEdit = Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpTradeDate")
                                     ' The screen's default trade date is kept before being
                                     ' overwritten, to be checked against the business date and
                                     ' put back for the order that is saved.
                                     tradeDate = tradeDateEdit.EditValue
                                     ' On 2 January 2026 FUND01's agent AGT01 runs campaign CAMPAI01.
                                     tradeDateEdit.EditValue = #1/2/2026#
                                     Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpValueDate").EditValue = #1/2/2026#
                                     Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode").SetMyValue("UTF001")
                                     ' Choosing the account fund is what fills the agent, bank
                                     ' account and campaign lookups read next.
                                     Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbAccountCode").SetMyValue("FUND01")
                                     ' Reads the three filled lookups' values as text, in the
                                     ' order they are asserted.
                                     filled = {"cmbAgentCode", "cmbBankAccNo", "cmbCampaignCode"}.Select(Function(n) CStr(Find(Of FendarenControls.FendarenLookUpEdit)(UC, n).EditValue)).ToArray()
                                     Find(Of DevExpress.XtraEditors.CalcEdit)(UC, "calcProceed").EditValue = 10000D
                                     ' Refresh works the charges out for the amount just set.
                                     Press(UC, "btnRefresh")
                                     ' The display texts of eleven charge fields, in the order of
                                     ' the expected array, so formatting such as percent signs and
                                     ' brackets is checked too.
                                     charges = {"calcUpfChargeRate", "calcUpfChargeAmt", "txtCpgUpFrontRate", "calcCpgUpfrontAmt", "CalcUpfrontGSTAmt", "txtBaseCommRate", "calcBaseCommAmt", "txtCpgCommRate", "calcCpgCommAmt", "calcNetInvAmt", "txtChargeCode"} _
                                         .Select(Function(n) Find(Of Control)(UC, n).Text).ToArray()
                                     chargeMessages = Messages.ToArray()
                                     ' The trade and value dates go back to the business date and
                                     ' the campaign is set to N/A, so the saved order takes the
                                     ' charges without a campaign.
                                     tradeDateEdit.EditValue = tradeDate
                                     Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpValueDate").EditValue = tradeDate
                                     Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbCampaignCode").SetMyValue("N/A")
                                     ' A zero amount with no units makes Add To Grid refuse the
                                     ' order.
                                     Find(Of DevExpress.XtraEditors.CalcEdit)(UC, "calcProceed").EditValue = 0D
                                     Messages.Clear()
                                     Press(UC, "btnAddToGrid")
                                     refused = Messages.ToArray()
                                     Messages.Clear()
                                     Find(Of DevExpress.XtraEditors.CalcEdit)(UC, "calcProceed").EditValue = 5000D
                                     Find(Of DevExpress.XtraEditors.TextEdit)(UC, "txtReferenceId").EditValue = reference
                                     Press(UC, "btnRefresh")
                                     ' The charge code is read after Refresh, once the 5,000
                                     ' amount has picked its tier.
                                     chargeCode = Find(Of DevExpress.XtraEditors.TextEdit)(UC, "txtChargeCode").Text
                                     Press(UC, "btnAddToGrid")
                                     Press(UC, "btnSave")
                                     saved = Messages.ToArray()
                                     Dim orders = Find(Of DevExpress.XtraGrid.GridControl)(UC, "gcOrderList")
                                     relisted = ListedIn(orders, "ThirdPartyRefId")
                                     ' The saved order double-clicked is loaded for editing.
                                     Messages.Clear()
                                     ' The row is found by the reference's index in the listed
                                     ' references; the ID is read from the same index of the ID
                                     ' column, which assumes both lists follow the same row order.
                                     CType(orders.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = relisted.IndexOf(reference)
                                     Dim savedID As String = ListedIn(orders, "qUTFTrnID")(relisted.IndexOf(reference))
                                     DoubleClickGrid(orders)
                                     ' Holds whether the order ID box matches the saved ID, the
                                     ' reference text and the amount as text, compared as one
                                     ' array.
                                     edited = {CStr(Find(Of DevExpress.XtraEditors.TextEdit)(UC, "txtOrderID").EditValue) = savedID, Find(Of DevExpress.XtraEditors.TextEdit)(UC, "txtReferenceId").Text, CStr(Find(Of DevExpress.XtraEditors.CalcEdit)(UC, "calcProceed").Value)}
                                     editMessages = Messages.ToArray()
                                 End Sub)
        ' The screen opens at the business date that the utility service reports.
        Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), CDate(tradeDate))
        Assert.Equal({"AGT01", "BANKAC01", "CAMPAI01"}, filled)
        ' 10,000 falls in CHG02's second tier (to 20,000: 50 + 1.5%); campaign -0.5% of 10,000; tax 8% of
        ' 200; commission 1% of 10,000; campaign commission 0.25% of 10,000 - 200 + 50 - 16.
        Assert.Empty(chargeMessages)
        ' The net investment 9,834 is 10,000 - 200 + 50 - 16, and 0.25% of it is 24.585, shown as
        ' 24.59; the negative campaign amount shows in brackets.
        Assert.Equal({"1.50%", "200.00", "-0.50%", "(50.00)", "16.00", "1.00%", "100.00", "0.25%", "24.59", "9,834.00", "CHG02"}, charges)
        Assert.Equal({"Both order amount and order units cannot be zero!"}, refused)
        Assert.Equal("CHG02", chargeCode)
        Assert.Equal({"Data Successfully Saved."}, saved)
        ' Single also proves the reference was saved once only.
        Dim row = StoreRows("FoUTFPositionTrn", "ThirdPartyRefId = '" & reference & "'").Single()
        Assert.Equal("UP", CStr(row("qTrnCode")))
        Assert.Equal("FUND01", CStr(row("qFundCode")))
        Assert.Equal(5000D, CDec(row("GrossProceed")))
        ' Out of the campaign, 5,000 is in CHG02's first tier (to 5,000: 20 + 2%).
        Assert.Equal(120D, CDec(row("UpfrontCharge")))
        ' Base commission is 1% of the 5,000 gross, the same rate as in the campaign case.
        Assert.Equal(50D, CDec(row("BaseCommAmt")))
        Assert.Equal("BANKAC01", CStr(row("qBankAccNo")))
        Assert.Contains(reference, relisted)
        Assert.Empty(editMessages)
        Assert.Equal(New Object() {True, reference, "5000"}, edited)
        ' Stored as an order of its own, in no order yet and pending approval (the sample company approves
        ' its transactions), keyed in by admin: Transaction Approval lists it on its trade day, where admin
        ' may not approve it and newuser does; then UTF Order Grouping lists it pending and groups it.
        Dim trnID As String = CStr(row("qUTFTrnID"))
        ' Saving replaces the NEW placeholder ID with an assigned one.
        Assert.NotEqual("NEW", trnID)
        Assert.Equal("", CStr(row("qUTFOrderID")))
        Assert.Equal("N", CStr(row("Uploaded")))
        Assert.Equal("admin", CStr(row("DealerKeyInBy")))
        ' Opens Transaction Approval on the trade date, chooses class index 3, focuses and selects
        ' the order's row by DealID, queues a Yes and clicks Approve; it is run once for each
        ' user.
        Dim approve = Sub()
                          Dim approval As New ObreRo.UcRPTranApproval
                          OpenTab(approval, "Transaction Approval", Sub()
                                                                        approval.DtBizDate.DateTime = CDate(tradeDate)
                                                                        approval.CmbCAClass.SelectedIndex = 3
                                                                        Dim listed As List(Of String) = ListedIn(approval.GridTran, "DealID")
                                                                        approval.GridViewTran.FocusedRowHandle = listed.IndexOf(trnID)
                                                                        approval.GridViewTran.SelectRow(listed.IndexOf(trnID))
                                                                        Answers.Enqueue(DialogResult.Yes)
                                                                        approval.BtnApprove.PerformClick()
                                                                    End Sub)
                      End Sub
        Messages.Clear()
        approve()
        ' Admin keyed the order in, so admin's approval is refused and Uploaded stays N.
        Assert.Contains("Dealer ID must be different with Approver ID", Messages)
        Assert.Equal("N", CStr(StoreRows("FoUTFPositionTrn", "qUTFTrnID = '" & trnID & "'").Single()("Uploaded")))
        ' Cleared so a Yes left unused by the refused attempt cannot answer a prompt of the second
        ' one.
        Answers.Clear()
        ' The admin user object is kept so it can be put back after approving as another user.
        Dim admin = FendarenServiceRef.FendarenServices.SecurityManager.CurrentUser
        ' The first user row returned for newuser becomes the current user directly, without
        ' signing in.
        FendarenServiceRef.FendarenServices.SecurityManager.CurrentUser = FendarenServiceRef.FendarenServices.SettingService.Get_UserByUserID("newuser")(0)
        Try
            approve()
        Finally
            ' Restored in Finally so a throwing approval does not leave newuser current for the
            ' rest of the test.
            FendarenServiceRef.FendarenServices.SecurityManager.CurrentUser = admin
        End Try
        ' Approval by a different user moves Uploaded from N to A.
        Assert.Equal("A", CStr(StoreRows("FoUTFPositionTrn", "qUTFTrnID = '" & trnID & "'").Single()("Uploaded")))
        Dim grouping As New ObreRo.UcUTFGroupOrder
        Dim pending As String() = Nothing
        OpenTab(grouping, "UTF Order - Grouping", Sub()
                                                      Find(Of FendarenControls.FendarenLookUpEdit)(grouping, "cmbCPCode").SetMyValue("%%")
                                                      Find(Of DevExpress.XtraEditors.DateEdit)(grouping, "dtpTradeDate").EditValue = tradeDate
                                                      Press(grouping, "btnSearch")
                                                      Dim orders As DataTable = CType(Find(Of DevExpress.XtraGrid.GridControl)(grouping, "Grid_Data").DataSource, DataTable)
                                                      ' Read from the table's DefaultView, the IDs are the
                                                      ' orders the grid lists after the search.
                                                      pending = orders.DefaultView.Cast(Of DataRowView).Select(Function(r) CStr(r("qUTFTrnID"))).ToArray()
                                                      Dim gv = ViewOf(grouping, "Grid_Data")
                                                      ' The table row's index is turned into a grid row
                                                      ' handle, so the right row is selected whatever
                                                      ' order the view shows.
                                                      gv.SelectRow(gv.GetRowHandle(orders.Rows.IndexOf(orders.Select("qUTFTrnID = '" & trnID & "'")(0))))
                                                      Messages.Clear()
                                                      Press(grouping, "BtnSave")
                                                  End Sub)
        Assert.Contains(trnID, pending)
        ' Only the first message is checked, the grouping summary for the one selected order.
        Assert.Equal("1 UTF order(s) grouped into 1 order(s).", Messages.First())
        ' Grouping writes an order ID onto the transaction that had none.
        Assert.NotEqual("", CStr(StoreRows("FoUTFPositionTrn", "qUTFTrnID = '" & trnID & "'").Single()("qUTFOrderID")))
    End Sub

    ' UTF > UTF Entry: the order list's net investment footer totals the net investment amounts listed.
    <Fact>
    Public Sub UtfEntryFootsTheNetInvestmentColumnWithItsOwnAmounts()
        SignIn()
        Dim id As String = "UTFE7-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' A row with a far-off trade date and net 9,834 is inserted directly, so the list holds at
        ' least one known amount.
        AppServer.Store.Insert("FoUTFPositionTrn", "qUTFTrnID", id, "qUTFOrderID", "", "qCPCode", "FHE7", "qStockCode", "UTF001", "qFundCode", "FUND01", "qTrnCode", "UP",
                               "TradeDate", #1/2/2040#, "ValueDate", #1/2/2040#, "GrossProceed", 10000D, "NetProceed", 10000D, "NetInvAmt", 9834D, "Uploaded", "N")
        Dim UC As New ObreRo.UcUTFEntry()
        Dim footer As String = Nothing, expected As String = Nothing
        OpenTab(UC, "UTF Entry", Sub()
                                     Dim orders = Find(Of DevExpress.XtraGrid.GridControl)(UC, "gcOrderList")
                                     Assert.Contains(id, ListedIn(orders, "qUTFTrnID"))
                                     ' The expected footer is the sum of the non-blank NetInvAmt
                                     ' texts formatted with n2; a lone 9,834 gives "9,834.00"
                                     ' under the current culture's separators.
                                     expected = String.Format("{0:n2}", ListedIn(orders, "NetInvAmt").Where(Function(v) v <> "").Sum(Function(v) CDec(v)))
                                     footer = ViewOf(UC, "gcOrderList").Columns("NetInvAmt").SummaryText
                                 End Sub)
        Assert.Equal(expected, footer)
    End Sub

    ' UTF > UTF Matching Edit: Save pressed twice before any search asks twice for a row to be chosen.
    <Fact>
    Public Sub UtfMatchingEditSavedTwiceBeforeASearchAsksForARowEachTime()
        SignIn()
        Dim ucUTFMatchEdit As New ObreRo.UcUTFMatchingEdit
        Dim asked As String() = Nothing
        OpenTab(ucUTFMatchEdit, "UTF Matching Edit", Sub()
                                                         ' Cleared so only the two Save presses are captured.
                                                         Messages.Clear()
                                                         Press(ucUTFMatchEdit, "BtnSave")
                                                         Press(ucUTFMatchEdit, "BtnSave")
                                                         asked = Messages.ToArray()
                                                     End Sub)
        ' The second press gets the same prompt, so the first refusal leaves nothing behind that
        ' changes Save.
        Assert.Equal({"No Data Selected!", "No Data Selected!"}, asked)
    End Sub

    ' UTF > UTF Matching: the counterparty list names the fund houses of the approved orders (each
    ' order names one); the listing names the order's fund house; the
    ' approved order picked from the listing is listed at its day's price; a transaction with no
    ' units is refused, and once its units are entered both are matched.
    <Fact>
    Public Sub UtfMatchingMatchesThePickedOrdersTransactionsOnceTheirUnitsAreSet()
        SignIn()
        Dim ucUTFMatch As New ObreRo.UcUTFMatching
        Dim listed As List(Of String) = Nothing, price As Decimal = 0, refused As String() = Nothing, fundHouse As Object = Nothing
        Dim fundHouses As String() = Nothing, listedFundHouses As List(Of String) = Nothing
        OpenTab(ucUTFMatch, "UTF Matching", Sub()
                                                ' The counterparty is chosen through its drop-down
                                                ' list rather than set as a value.
                                                PickFromList(ucUTFMatch, "cmbCPCode", "FH5")
                                                ' The lookup's own DataSource gives both FH5's name
                                                ' and every counterparty code listed.
                                                Dim houses = CType(Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFMatch, "cmbCPCode").Properties.DataSource, DataTable)
                                                fundHouse = houses.Select("qCPCode = 'FH5'")(0)("CPName")
                                                fundHouses = houses.Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qCPCode"))).ToArray()
                                                ' The handler is registered before btnSearch opens
                                                ' the listing form, so it runs on that form once
                                                ' shown.
                                                WhenShown(Of ObreRo.FormUTFFoTrnListing)(Sub(f)
                                                                                             Dim rows = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcUTFFO")
                                                                                             listedFundHouses = ListedIn(rows, "CPName")
                                                                                             ' Focusing the order by its index in the listed
                                                                                             ' order IDs and pressing Edit picks it for the
                                                                                             ' screen.
                                                                                             CType(rows.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(rows, "qUTFOrderID").IndexOf("UTFM5-01")
                                                                                             Press(f, "btnEdit")
                                                                                         End Sub)
                                                Press(ucUTFMatch, "btnSearch")
                                                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(ucUTFMatch, "Grid_Data")
                                                listed = ListedIn(grid, "qUTFTrnID")
                                                ' The final price is read after the order is picked,
                                                ' since picking it loads its day's price.
                                                price = Find(Of DevExpress.XtraEditors.CalcEdit)(ucUTFMatch, "calcFinalPrice").Value
                                                ' The first Save meets a transaction with no units
                                                ' and is refused.
                                                Press(ucUTFMatch, "BtnSave")
                                                refused = Messages.ToArray()
                                                Messages.Clear()
                                                ' The rows stay ticked (as listed) while a cell is edited.
                                                Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                ' Units are set through the grid on the second
                                                ' transaction only, then Save matches both.
                                                gv.FocusedRowHandle = listed.IndexOf("UTFM5T2")
                                                gv.SetRowCellValue(gv.FocusedRowHandle, gv.Columns("TranUnit"), 1000D)
                                                Press(ucUTFMatch, "BtnSave")
                                            End Sub)
        Assert.Equal("Mu Asset Management", fundHouse)
        Assert.DoesNotContain("", fundHouses)
        Assert.Contains("FHL01", fundHouses)
        Assert.Equal({"Mu Asset Management", "Mu Asset Management"}, listedFundHouses.ToArray())
        Assert.Equal({"UTFM5T1", "UTFM5T2"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal(0.5D, price)
        Assert.Equal({"Unit / Amount cannot be zero. Please check highlighted rows."}, refused)
        Assert.Equal({"Saved!"}, Messages.ToArray())
        Dim matched = StoreRows("FoUTFPositionTrn", "qUTFOrderID = 'UTFM5-01'")
        ' Every transaction of the order is marked F once matched.
        Assert.All(matched, Sub(r) Assert.Equal("F", CStr(r("Uploaded"))))
        Assert.Equal(1000D, CDec(matched.Single(Function(r) CStr(r("qUTFTrnID")) = "UTFM5T2")("TranUnit")))

        ' An order stored as grouped, with no stock name, transaction group or settle date of its
        ' own: the listing of orders (Order mode) names its stock and group and leaves out the
        ' switch leg, and the order picked lists its transaction settling on its value date.
        AppServer.Store.Insert("FoUTFPositionTrn", "qUTFTrnID", "UTFM39T1", "qUTFOrderID", "UTFM39-01", "qCPCode", "FH39", "qStockCode", "UTF001", "qFundCode", "FUND01", "qTrnCode", "UP",
                               "TradeDate", #6/12/2031#, "ValueDate", #6/12/2031#, "TranUnit", 900D, "GrossProceed", 990D, "NetInvAmt", 990D, "Uploaded", "A")
        ' This UO row is an order of its own on the same counterparty and day, the switch leg the
        ' listing is expected to leave out.
        AppServer.Store.Insert("FoUTFPositionTrn", "qUTFTrnID", "UTFM39T2", "qUTFOrderID", "UTFM39-02", "qCPCode", "FH39", "qStockCode", "UTF001", "qFundCode", "FUND01", "qTrnCode", "UO",
                               "TradeDate", #6/12/2031#, "ValueDate", #6/12/2031#, "TranUnit", 100D, "Uploaded", "A")
        Dim ucUTFMatch2 As New ObreRo.UcUTFMatching
        Dim orders As List(Of String) = Nothing, stockName As String = Nothing, group As String = Nothing, settle As Date
        OpenTab(ucUTFMatch2, "UTF Matching", Sub()
                                                 ' Set as a value here, unlike the drop-down pick
                                                 ' above.
                                                 Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFMatch2, "cmbCPCode").SetMyValue("FH39")
                                                 WhenShown(Of ObreRo.FormUTFFoTrnListing)(Sub(f)
                                                                                              Dim rows = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcUTFFO")
                                                                                              orders = ListedIn(rows, "qUTFOrderID")
                                                                                              ' Single also proves the listing shows exactly one
                                                                                              ' order.
                                                                                              stockName = ListedIn(rows, "StockName").Single()
                                                                                              group = ListedIn(rows, "TrnGroup").Single()
                                                                                              Press(f, "btnEdit")
                                                                                          End Sub)
                                                 Press(ucUTFMatch2, "btnSearch")
                                                 listed = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(ucUTFMatch2, "Grid_Data"), "qUTFTrnID")
                                                 ' The settle date is read after the search, once the
                                                 ' picked order has filled the screen.
                                                 settle = Find(Of DevExpress.XtraEditors.DateEdit)(ucUTFMatch2, "dtpSettleDate").DateTime
                                             End Sub)
        Assert.Equal({"UTFM39-01"}, orders.ToArray())
        Assert.Equal("Asia Pacific Unit Trust", stockName)
        Assert.Equal("Purchase", group)
        Assert.Equal({"UTFM39T1"}, listed.ToArray())
        Assert.Equal(#6/12/2031#, settle)
    End Sub

    ' UTF > UTF Matching Edit: the matched order picked from the listing is listed; Save with no row
    ' chosen asks for one; a new price overriding the grid's works out the units, which are saved.
    <Fact>
    Public Sub UtfMatchingEditRepricesTheMatchedOrderAndSavesTheUnits()
        SignIn()
        Dim ucUTFMatchEdit As New ObreRo.UcUTFMatchingEdit
        Dim listed As List(Of String) = Nothing, unselected As String() = Nothing
        OpenTab(ucUTFMatchEdit, "UTF Matching Edit", Sub()
                                                         ' The counterparty whose matched order the edit
                                                         ' screen lists.
                                                         Find(Of FendarenControls.FendarenLookUpEdit)(ucUTFMatchEdit, "cmbCPCode").SetMyValue("FH5E")
                                                         WhenShown(Of ObreRo.FormUTFFoTrnListing)(Sub(f)
                                                                                                      Dim rows = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcUTFFO")
                                                                                                      CType(rows.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(rows, "qUTFOrderID").IndexOf("UTFE5-01")
                                                                                                      Press(f, "btnEdit")
                                                                                                  End Sub)
                                                         Press(ucUTFMatchEdit, "btnSearch")
                                                         Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(ucUTFMatchEdit, "Grid_Data")
                                                         listed = ListedIn(grid, "qUTFTrnID")
                                                         Dim gv = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                         ' Selection is cleared so the first Save finds no
                                                         ' row chosen.
                                                         gv.ClearSelection()
                                                         Press(ucUTFMatchEdit, "BtnSave")
                                                         unselected = Messages.ToArray()
                                                         Messages.Clear()
                                                         Dim price = Find(Of DevExpress.XtraEditors.CalcEdit)(ucUTFMatchEdit, "calcFinalPrice")
                                                         price.EditValue = 0.6D
                                                         ' OnLostFocus is protected, so it is invoked through
                                                         ' reflection to run the price box's leave handling
                                                         ' that works out the units from the new price.
                                                         GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(price, {EventArgs.Empty})
                                                         ' All rows are selected so the second Save covers
                                                         ' the repriced transaction.
                                                         gv.SelectAll()
                                                         Press(ucUTFMatchEdit, "BtnSave")
                                                     End Sub)
        Assert.Equal({"UTFE5T1"}, listed.ToArray())
        Assert.Equal({"No Data Selected!"}, unselected)
        Assert.Equal({"Saved!"}, Messages.ToArray())
        Dim saved = StoreRows("FoUTFPositionTrn", "qUTFTrnID = 'UTFE5T1'").Single()
        Assert.Equal(0.6D, CDec(saved("TranPrice")))
        Assert.Equal(1000D, CDec(saved("TranUnit")))
        Assert.Equal("UTF5MMF*20261119", CStr(saved("SettleGroup")))
    End Sub

    ' UTF > UTF Matching Retail: the retail order picked is listed at the stock's price with its
    ' totals, and matched.
    <Fact>
    Public Sub UtfMatchingRetailListsThePickedOrderAtItsPriceAndMatchesIt()
        SignIn()
        Dim ucMatchingRetail As New ObreRo.UcUTFMatchingNew
        Dim listed As List(Of String) = Nothing, price As Decimal = 0, sumUnits As Decimal = 0
        OpenTab(ucMatchingRetail, "UTF Matching Retail", Sub()
                                                             Find(Of FendarenControls.FendarenLookUpEdit)(ucMatchingRetail, "cmbCPCode").SetMyValue("FH5R")
                                                             WhenShown(Of ObreRo.FormUTFFoTrnListing)(Sub(f)
                                                                                                          Dim rows = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcUTFFO")
                                                                                                          CType(rows.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(rows, "qUTFOrderID").IndexOf("UTFR5-01")
                                                                                                          Press(f, "btnEdit")
                                                                                                      End Sub)
                                                             Press(ucMatchingRetail, "btnSearch")
                                                             Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(ucMatchingRetail, "Grid_Data")
                                                             listed = ListedIn(grid, "qUTFTrnID")
                                                             price = Find(Of DevExpress.XtraEditors.CalcEdit)(ucMatchingRetail, "calcFinalPrice").Value
                                                             ' The units total is read after the search has
                                                             ' listed the order's trades.
                                                             sumUnits = Find(Of DevExpress.XtraEditors.CalcEdit)(ucMatchingRetail, "calcSumUnits").Value
                                                             Press(ucMatchingRetail, "BtnSave")
                                                         End Sub)
        Assert.Equal({"UTFR5T1", "UTFR5T2"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal(0.8D, price)
        ' The 800.13 total with 300.13 on T1 leaves 500 units on T2.
        Assert.Equal(800.13D, sumUnits)
        Assert.Equal({"Saved!"}, Messages.ToArray())
        Dim matched = StoreRows("FoUTFPositionTrn", "qUTFOrderID = 'UTFR5-01'")
        Assert.All(matched, Sub(r) Assert.Equal("F", CStr(r("Uploaded"))))
        Assert.Equal(300.13D, CDec(matched.Single(Function(r) CStr(r("qUTFTrnID")) = "UTFR5T1")("TranUnit")))
    End Sub

    ' UTF > UTF Matching Retail: a value date with no trades lists none, with zero totals; the order's
    ' own value date lists its trades again.
    <Fact>
    Public Sub UtfMatchingRetailListsTheTradesAgainAfterADateWithNone()
        SignIn()
        ' An order of its own, like UTFR5-01 (which another test matches).
        Dim order As String = "UTFR6-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim trades As DataTable = AppServer.Store.Table("FoUTFPositionTrn")
        For Each id As String In {"UTFR5T1", "UTFR5T2"}
            Dim trade As DataRow = trades.NewRow()
            ' The seeded trade's whole ItemArray is copied, then the ID, order and status are
            ' overwritten, so every other column matches the original.
            trade.ItemArray = trades.Select("qUTFTrnID = '" & id & "'")(0).ItemArray
            ' Substring(5) keeps the trailing "T1" or "T2" of the seeded ID, so the new IDs are
            ' the order ID plus T1 or T2.
            trade("qUTFTrnID") = order & id.Substring(5)
            trade("qUTFOrderID") = order
            ' Status A puts the copies in the approved state the picked retail order is listed in.
            trade("Uploaded") = "A"
            trades.Rows.Add(trade)
        Next
        Dim ucMatchingRetail As New ObreRo.UcUTFMatchingNew
        Dim emptyUnits As Decimal = -1, relisted As List(Of String) = Nothing
        OpenTab(ucMatchingRetail, "UTF Matching Retail", Sub()
                                                             Find(Of FendarenControls.FendarenLookUpEdit)(ucMatchingRetail, "cmbCPCode").SetMyValue("FH5R")
                                                             WhenShown(Of ObreRo.FormUTFFoTrnListing)(Sub(f)
                                                                                                          Dim rows = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcUTFFO")
                                                                                                          CType(rows.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(rows, "qUTFOrderID").IndexOf(order)
                                                                                                          Press(f, "btnEdit")
                                                                                                      End Sub)
                                                             Press(ucMatchingRetail, "btnSearch")
                                                             Dim valueDate = Find(Of DevExpress.XtraEditors.DateEdit)(ucMatchingRetail, "dtpValueDate")
                                                             Dim orderDate As Date = CDate(valueDate.EditValue)
                                                             ' One day past the order's value date lists no
                                                             ' trades, and the units total then reads zero.
                                                             valueDate.EditValue = orderDate.AddDays(1)
                                                             emptyUnits = Find(Of DevExpress.XtraEditors.CalcEdit)(ucMatchingRetail, "calcSumUnits").Value
                                                             ' Setting the order's own date back relists its
                                                             ' trades without another search.
                                                             valueDate.EditValue = orderDate
                                                             relisted = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(ucMatchingRetail, "Grid_Data"), "qUTFTrnID")
                                                         End Sub)
        Assert.Equal(0D, emptyUnits)
        Assert.Equal({order & "T1", order & "T2"}, relisted.OrderBy(Function(x) x).ToArray())
    End Sub

End Class
