' Exercises the integration, fee and upload screens. Each test signs in, builds a screen as its
' ribbon handler does, opens it in a tab or as a dialog, drives it inside the callback, and
' asserts afterwards on copied values, on Messages and on AppServer.Store rows. Answers are queued
' before the press whose prompt they answer, and WhenShown handlers are registered before the
' press that shows their form. Messages builds up over a whole test, so one step's messages are
' copied with AddRange at that step. Store settings a test changes are put back in Finally blocks,
' since the store is shared.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

' The integration, fee and upload screens of the main form's handler files FormOnePortfolioMain.AgencyAndUtilityItems.vb and FormOnePortfolioMain.UTFAndUploadItems.vb (Bloomberg AIM,
' CyberBOS, payment file, FX wholesale deals, price reupload, lodgement, custodian fee, e-invoice,
' program investor and trustee uploads), created as their ribbon handlers create them, against the
' application server stand-in.
Public Class IntegrationAndFeeScreensTests

    ''' <summary>
    ''' Select with no filter returns every row of the named store table. Callers filter with LINQ,
    ''' checking Columns.Contains where a table may lack the column.
    ''' </summary>
    Private Shared Function StoreRows(ByVal table As String) As DataRow()
        Return AppServer.Store.Table(table).Select()
    End Function

    ' AGENCY > Lodgement: the uploads of the date range and policy numbers typed are listed, narrowed
    ' to a status; Delete removes only the pending ones of those selected, and the list is read again.
    <Fact>
    Public Sub LodgementListsUploadsOfTheRangeAndDeletesOnlyThePendingSelected()
        SignIn()
        Dim UcLodgement As New ObreRo.UcRAGLodgement
        Dim listed As List(Of String) = Nothing, pending As List(Of String) = Nothing, afterDelete As List(Of String) = Nothing
        OpenTab(UcLodgement, "Lodgement", Sub()
                                              Dim grid = Find(Of GridControl)(UcLodgement, "gridControl1")
                                              ' The two date editors bound the search, so an
                                              ' upload dated outside them is not among those
                                              ' listed.
                                              Find(Of DateEdit)(UcLodgement, "dtpUploadDateFr").DateTime = #11/1/2026#
                                              Find(Of DateEdit)(UcLodgement, "dtpUploadDateTo").DateTime = #11/30/2026#
                                              ' The policy-number text narrows the search to this
                                              ' test's uploads.
                                              Find(Of TextEdit)(UcLodgement, "txtAccPolicyNo").Text = "s5h-pol"
                                              Press(UcLodgement, "BtnSearch")
                                              listed = ListedIn(grid, "LodID")
                                              ' With status P the same search returns only the
                                              ' pending uploads, 9101 and 9103.
                                              Find(Of FendarenControls.FendarenLookUpEdit)(UcLodgement, "cmbStatus").SetMyValue("P")
                                              Press(UcLodgement, "BtnSearch")
                                              pending = ListedIn(grid, "LodID")
                                              ' Setting the status back to an empty value lifts
                                              ' that filter, so the delete below works on the full
                                              ' list.
                                              Find(Of FendarenControls.FendarenLookUpEdit)(UcLodgement, "cmbStatus").SetMyValue("")
                                              Press(UcLodgement, "BtnSearch")
                                              Dim view As GridView = CType(grid.MainView, GridView)
                                              ' ClearSelection drops any selection left by the
                                              ' reload, so only the two rows chosen in the loop
                                              ' are selected.
                                              view.ClearSelection()
                                              For i As Integer = 0 To view.RowCount - 1
                                                  ' 9101 is pending and 9102 is not. The delete
                                                  ' messages then report one row taken and one
                                                  ' deleted, which shows the non-pending row was
                                                  ' skipped.
                                                  If {"9101", "9102"}.Contains(Convert.ToString(view.GetRowCellValue(i, "LodID"))) Then view.SelectRow(i)
                                              Next
                                              Answers.Enqueue(DialogResult.Yes)
                                              ' Delete asks for confirmation; the Yes queued just
                                              ' before answers it.
                                              Press(UcLodgement, "BtnDelete")
                                              afterDelete = ListedIn(grid, "LodID")
                                          End Sub)
        ' The October upload lies outside the range.
        Assert.Equal({"9101", "9102", "9103"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal({"9101", "9103"}, pending.OrderBy(Function(x) x).ToArray())
        ' Of the two rows selected, only the pending one counts.
        Assert.Contains(Messages, Function(m) m.Contains("(1 rows selected)"))
        Assert.Contains(Messages, Function(m) m.Contains("(1 record(s) deleted)"))
        ' The matched upload stays.
        Assert.Equal({"9102", "9103"}, afterDelete.OrderBy(Function(x) x).ToArray())
        ' The deleted upload is gone from the store table itself, not only from the grid.
        Assert.Empty(StoreRows("pvGetLodTranUploadPaidStatus").Where(Function(r) Convert.ToString(r("LodID")) = "9101"))
    End Sub

    ''' <summary>A pooled trade workbook: its Summary sheet and the clients of its Client List sheet.</summary>
    Private Shared Function PoolWorkbook(ByVal pmStock As String) As String
        ' Each call gets a fresh name in the temp folder, so the two workbooks of a test do not
        ' overwrite one another.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "s5h-pi-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xlsx")
        Using book As New ClosedXML.Excel.XLWorkbook()
            Dim summary = book.Worksheets.Add("Summary")
            ' Values sit at the fixed cells the screen reads. B1 holds the pool ID, which the
            ' upload writes back into the stored Remarks as "PI PIPOOL01".
            summary.Cell(1, 2).Value = "PIPOOL01"
            summary.Cell(2, 2).Value = "Buy"
            ' Row 4 holds four stock codes in columns B to E. Only D takes the parameter, so the
            ' caller decides whether that code is known; the screen shows all four sorted and
            ' joined with " | ".
            summary.Cell(4, 2).Value = "PI-MKT-1155"
            summary.Cell(4, 3).Value = "PI-UT-1155"
            summary.Cell(4, 4).Value = pmStock
            summary.Cell(4, 5).Value = "PI-PI-1155"
            summary.Cell(6, 2).Value = "20261208"
            summary.Cell(7, 2).Value = 9.5
            summary.Cell(8, 2).Value = 4750
            summary.Cell(9, 2).Value = 500
            summary.Cell(10, 2).Value = 4765.6
            summary.Cell(12, 2).Value = 10
            summary.Cell(12, 3).Value = 3
            summary.Cell(12, 4).Value = 2
            summary.Cell(12, 5).Value = 0.6
            summary.Cell(13, 2).Value = "BRK01"
            Dim clients = book.Worksheets.Add("Client List")
            clients.Cell(5, 3).Value = "20261210"
            ' Client rows fill columns A onward from row 13 down. The fourth value (300, 200)
            ' shows as the share count and the sixth (2850, 1900) as the gross investment.
            Dim rows As Object()() = {New Object() {1, "PICLT001", "Client One", 300, 9.5, 2850, 2859.36, 6, 0.36, 1.2, 1.8, "CUST01", "ACC-PI-1"},
                                      New Object() {2, "PICLT002", "Client Two", 200, 9.5, 1900, 1906.24, 4, 0.24, 0.8, 1.2, "CUST01", "ACC-PI-2"}}
            For r As Integer = 0 To rows.Length - 1
                For c As Integer = 0 To rows(r).Length - 1
                    ' FromObject turns each boxed value into a cell value of its own type, so
                    ' numbers stay numeric and codes stay text.
                    clients.Cell(13 + r, c + 1).Value = ClosedXML.Excel.XLCellValue.FromObject(rows(r)(c))
                Next
            Next
            ' The workbook is saved before the Using block disposes it; the path is returned so
            ' the test can choose the file and later delete it.
            book.SaveAs(path)
        End Using
        Return path
    End Function

    ' PORTFOLIO > Program Investor Transaction Upload: the workbook's pool is shown and its clients
    ' listed (a buy counts the amounts paid out); a stock code mapped to nothing stops the upload;
    ' the file of known codes is uploaded, one transaction per client under the local codes.
    <Fact>
    Public Sub ProgramInvestorUploadShowsThePoolRefusesAnUnknownStockAndUploadsTheClients()
        SignIn()
        ' The two workbooks differ only in the code in D4: one code maps to nothing, the other is
        ' known.
        Dim badFile As String = PoolWorkbook("PI-PM-XXXX"), goodFile As String = PoolWorkbook("PI-PM-1155")
        Dim ucPITranUpload As New ObreRo.UcRPPITranUpload
        Dim shares As List(Of String) = Nothing, gross As List(Of String) = Nothing, stockText As String = Nothing, tradeText As String = Nothing
        Dim refused As New List(Of String), afterUpload As Object = Nothing
        OpenTab(ucPITranUpload, "Program Investor Transaction Upload", Sub()
                                                                           Dim grid = Find(Of GridControl)(ucPITranUpload, "GcTran")
                                                                           ' the chooser opens in the folder of the files (a last folder remembered from elsewhere may be gone)
                                                                           CType(GetType(ObreRo.UcRPPITranUpload).GetProperty("OfdTemplateFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(ucPITranUpload), XtraOpenFileDialog).InitialDirectory = IO.Path.GetTempPath()
                                                                           ChooseFile(badFile)
                                                                           ' Browse loads the chosen file. Upload then checks
                                                                           ' its stock codes, and the unknown code stops it
                                                                           ' with a single message.
                                                                           Press(ucPITranUpload, "BtnBrowse")
                                                                           Press(ucPITranUpload, "BtnUpload")
                                                                           ' The refusal is copied now, because Messages keeps
                                                                           ' growing through the rest of the test.
                                                                           refused.AddRange(Messages)
                                                                           ChooseFile(goodFile)
                                                                           Press(ucPITranUpload, "BtnBrowse")
                                                                           ' These are read after the second Browse, so they
                                                                           ' are the good workbook's clients, replacing what
                                                                           ' the bad one loaded.
                                                                           shares = ListedIn(grid, "No Of Share")
                                                                           gross = ListedIn(grid, "Gross Investment Amount")
                                                                           stockText = Find(Of TextEdit)(ucPITranUpload, "txtStockCode").Text
                                                                           tradeText = Find(Of TextEdit)(ucPITranUpload, "txtTradeDate").Text
                                                                           ' Uploading the good file clears the grid, which is
                                                                           ' why its DataSource is read as Nothing afterwards.
                                                                           Press(ucPITranUpload, "BtnUpload")
                                                                           afterUpload = grid.DataSource
                                                                       End Sub)
        ' The workbooks are deleted only after the tab has closed and the screen is done with
        ' them.
        IO.File.Delete(badFile)
        IO.File.Delete(goodFile)
        Assert.Equal({"The following Stock Codes were not found: PM Stock Code: PI-PM-XXXX"}, refused.ToArray())
        ' The four codes come back in sorted order, not in the column order B to E in which they
        ' were written.
        Assert.Equal("PI-MKT-1155 | PI-PI-1155 | PI-PM-1155 | PI-UT-1155", stockText)
        Assert.Equal("08-Dec-2026", tradeText)
        Assert.Equal({"300", "200"}, shares.ToArray())
        ' A buy lists gross amounts as paid out: the sixth-column values 2850 (300 × 9.5) and 1900
        ' (200 × 9.5) come back negated.
        Assert.Equal({"-2850", "-1900"}, gross.ToArray())
        Assert.Contains("The transaction data has been successfully uploaded.", Messages)
        Assert.Null(afterUpload)
        ' Rows are found by the Remarks the upload writes; Columns.Contains guards against a table
        ' without that column.
        Dim stored = StoreRows("BoAAAPositionTrn").Where(Function(r) r.Table.Columns.Contains("Remarks") AndAlso Convert.ToString(r("Remarks")) = "PI PIPOOL01").ToList()
        ' The two clients give two stored transactions, under funds FUND04 and FUND05.
        Assert.Equal({"FUND04", "FUND05"}, stored.Select(Function(r) Convert.ToString(r("qFundCode"))).OrderBy(Function(x) x).ToArray())
        Assert.All(stored, Sub(r)
                               ' Each stored row carries the local stock code 1155, not any of the
                               ' workbook's codes.
                               Assert.Equal("1155", Convert.ToString(r("qStockCode")))
                               Assert.Equal("SP", Convert.ToString(r("qTrnCode")))
                           End Sub)
    End Sub

    ' PORTFOLIO > Generate Custodian Fee: the fund and stock's transactions from the date on are
    ' listed, the settled one marked; while the end of day integration runs nothing is reversed;
    ' then the two selected are reversed and leave the list.
    <Fact>
    Public Sub CustodianFeeListsTheTransactionsFromTheDateAndReversesTheSelected()
        SignIn()
        Dim UcWrapFee As New ObreRo.UCRPGenCustodianFee
        ' The end-of-day setting row is found and its value kept, so the Finally below can restore
        ' it whatever happens in the tab.
        Dim eodDone As DataRow = StoreRows("_Setting").First(Function(r) Convert.ToString(r("S_Name")) = "EODCompleted_OP_UW")
        Dim eodBefore As Object = eodDone("S_Value")
        Dim listed As List(Of String) = Nothing, settled As List(Of String) = Nothing, blocked As New List(Of String), afterReverse As Object = Nothing
        Try
            OpenTab(UcWrapFee, "Generate Custodian Fee", Sub()
                                                             Dim grid = Find(Of GridControl)(UcWrapFee, "gcTranList")
                                                             Find(Of DateEdit)(UcWrapFee, "dtpTranDate").DateTime = #12/1/2026#
                                                             Find(Of FendarenControls.FendarenLookUpEdit)(UcWrapFee, "cmbFundCode").SetMyValue("FUND05")
                                                             Find(Of FendarenControls.FendarenLookUpEdit)(UcWrapFee, "cmbStockCode").SetMyValue("1155")
                                                             ' List Tran loads the fund and stock transactions
                                                             ' from the chosen date on.
                                                             Press(UcWrapFee, "btnListTran")
                                                             listed = ListedIn(grid, "qEventTrxID")
                                                             settled = ListedIn(grid, "Settled")
                                                             ' A value of False marks the end-of-day run as in
                                                             ' progress. The reverse that follows must stop with
                                                             ' one message and reverse nothing.
                                                             eodDone("S_Value") = "False"
                                                             Press(UcWrapFee, "btnReverse")
                                                             blocked.AddRange(Messages)
                                                             ' The value is set back to True inside the tab so
                                                             ' that the second reverse can go through.
                                                             eodDone("S_Value") = "True"
                                                             Dim view As GridView = CType(grid.MainView, GridView)
                                                             ' The first two listed rows, CUSF0001 and CUSF0002,
                                                             ' are ticked through the Selection column.
                                                             view.SetRowCellValue(0, "Selection", True)
                                                             view.SetRowCellValue(1, "Selection", True)
                                                             Answers.Enqueue(DialogResult.Yes)
                                                             Press(UcWrapFee, "btnReverse")
                                                             afterReverse = grid.DataSource
                                                         End Sub)
        Finally
            ' Restoring the value in Finally leaves the shared setting as it was even when
            ' something inside the tab throws.
            eodDone("S_Value") = eodBefore
        End Try
        ' The November deal is before the date.
        Assert.Equal({"CUSF0001", "CUSF0002"}, listed.ToArray())
        Assert.Equal({"True", "False"}, settled.ToArray())
        Assert.Equal({"End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time."}, blocked.ToArray())
        ' The count of reversed transactions, 2, is prefixed to the language string.
        Assert.Contains("2" & ObreRo.MainMdl.MYLanguage.Str_TransactionReversed, Messages)
        ' Listed again, none is left open.
        Assert.Contains(ObreRo.MainMdl.MYLanguage.Str_NoRecord, Messages)
        ' After the reverse the list is read again and comes back empty, so the grid's DataSource
        ' is Nothing.
        Assert.Null(afterReverse)
        ' Both reversed transactions carry ReversalFlag 1 in the store, not only in the grid.
        Assert.All(StoreRows("pBoAAAPositionTranSettMasterDetailSelect").Where(Function(r) {"CUSF0001", "CUSF0002"}.Contains(Convert.ToString(r("qEventTrxID")))),
                   Sub(r) Assert.Equal("1", Convert.ToString(r("ReversalFlag"))))
    End Sub

    ' PORTFOLIO > Ad Hoc Trustee Upload: with no type chosen nothing runs; each type runs its own
    ' import for the date typed, and the date goes back to the business date after a run.
    <Fact>
    Public Sub TrusteeUploadRunsTheImportOfTheChosenTypeAndResetsTheDate()
        SignIn()
        Dim Uc As New ObreRo.UcRPAdHocNorrotorTrusteeUpload
        Dim noType As New List(Of String), dateAfter As Object = Nothing
        OpenTab(Uc, "Ad Hoc Trustee Upload", Sub()
                                                 Dim genType = Find(Of ComboBoxEdit)(Uc, "cboGenerateType")
                                                 ' Generate is pressed with no type chosen; noType
                                                 ' staying empty shows that nothing ran and no
                                                 ' message was raised.
                                                 Press(Uc, "btnGenerate")
                                                 noType.AddRange(Messages)
                                                 Find(Of DateEdit)(Uc, "dtpStartdate").DateTime = #12/9/2026#
                                                 ' Index 3 and index 0 each run their own import,
                                                 ' which is shown by the two distinct messages in
                                                 ' that order.
                                                 genType.SelectedIndex = 3
                                                 Press(Uc, "btnGenerate")
                                                 ' The date is read right after a run to show it was
                                                 ' put back, not left at the typed date.
                                                 dateAfter = Find(Of DateEdit)(Uc, "dtpStartdate").EditValue
                                                 genType.SelectedIndex = 0
                                                 Press(Uc, "btnGenerate")
                                             End Sub)
        Assert.Empty(noType)
        Assert.Equal({"Import Price for UT Fund Done", ObreRo.MainMdl.MYLanguage.Str_ImpPriceExchUTDone}, Messages.ToArray())
        ' The expected date is the business date from GetBoBizDate(0, 0).
        Assert.Equal(FendarenServices.UtilityService.GetBoBizDate(0, 0), CDate(dateAfter))
    End Sub

    ' PORTFOLIO > Price Reupload: Upload without a path is refused; the path list offers only the
    ' paths of the function chosen, and the one picked is uploaded.
    <Fact>
    Public Sub PriceReuploadRefusesNoPathAndListsThePathsOfTheChosenFunction()
        SignIn()
        Dim FrmPriceUpload As New ObreRo.FormReuploadPriceFile
        Dim offered As List(Of String) = Nothing, refused As New List(Of String)
        OpenDialog(FrmPriceUpload, Sub()
                                       ' Run is pressed with no path picked, which yields the
                                       ' refusal.
                                       Press(FrmPriceUpload, "BtnRun")
                                       refused.AddRange(Messages)
                                       ' The function chosen here decides which paths the lookup
                                       ' offers.
                                       Find(Of ComboBoxEdit)(FrmPriceUpload, "cboFunctionName").SelectedIndex = 1
                                       Dim path = Find(Of FendarenControls.FendarenLookUpEdit)(FrmPriceUpload, "CmbPath")
                                       ' Clicking the ellipsis button loads the path list as a
                                       ' user's click would; ClosePopup then shuts the popup it
                                       ' opened.
                                       path.PerformClick(path.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis))
                                       path.ClosePopup()
                                       ' The offered paths are read from the lookup's bound
                                       ' DataTable.
                                       offered = CType(path.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("Path"))).ToList()
                                       path.EditValue = "/data/prices/bond_s5h.xlsx"
                                       Press(FrmPriceUpload, "BtnRun")
                                   End Sub)
        Assert.Equal({"Please select the Path before Upload"}, refused.ToArray())
        Assert.Equal({"/data/prices/bond_s5h.xlsx"}, offered.ToArray())
        ' Both the earlier refusal and the upload's report appear, since Messages is never cleared
        ' during the test.
        Assert.Equal({"Please select the Path before Upload", "Uploading Done!"}, Messages.ToArray())
    End Sub

    ' PORTFOLIO > Integration: CyberBOS: the screen opens on the business date of the local cycle
    ' (its imports stand disabled); the debit/credit note export reports back.
    <Fact>
    Public Sub CyberBosOpensOnTheBusinessDateAndRunsImportAndNoteExport()
        SignIn()
        Dim FrmCyberBOS As New ObreRo.FormCyberBOS
        Dim shownDate As Date, cycle As Integer = -1
        OpenDialog(FrmCyberBOS, Sub()
                                    ' The date and cycle are read as the dialog opens, before
                                    ' anything is pressed.
                                    shownDate = Find(Of DateEdit)(FrmCyberBOS, "DtBizDate").DateTime
                                    cycle = Find(Of ComboBoxEdit)(FrmCyberBOS, "CmbCycle").SelectedIndex
                                    ' Only the note export is pressed, so its single message is
                                    ' the whole of Messages afterwards.
                                    Press(FrmCyberBOS, "BtnOutDRCR")
                                End Sub)
        Assert.Equal(FendarenServices.UtilityService.GetBoBizDate(0, 0), shownDate)
        Assert.Equal(0, cycle)
        Assert.Equal({"Debit and Credit Note Succesfully Exported"}, Messages.ToArray())
    End Sub

    ' PORTFOLIO > Generate E-Invoice: an enquiry with nothing to invoice says so; Generate without
    ' the file path set up asks for it, and with it set finds nothing selected; Response says that no
    ' response of the tax authority's portal was read.
    <Fact>
    Public Sub EInvoiceEnquiryAndGenerateReportWhatIsMissing()
        SignIn()
        Dim ucEInvoice As New ObreRo.UCRPEInvoice
        Dim withoutPath As New List(Of String)
        OpenTab(ucEInvoice, "Generate E-Invoice", Sub()
                                                      Find(Of DateEdit)(ucEInvoice, "dtpStartDate").DateTime = #12/1/2026#
                                                      Find(Of DateEdit)(ucEInvoice, "dtpEndDate").DateTime = #12/14/2026#
                                                      ' The enquiry over the two dates finds nothing to
                                                      ' invoice and says so.
                                                      Press(ucEInvoice, "BtnEnquiry")
                                                      ' The file-path setting is inserted with an empty
                                                      ' value, so Generate finds the setting but no path.
                                                      AppServer.Store.Insert("_Setting", "S_Name", "EInvFilePath", "S_Value", "")
                                                      Try
                                                          Press(ucEInvoice, "BtnGenerate")
                                                          ' Copied after the first Generate, these are the
                                                          ' enquiry's message and the request for a path.
                                                          withoutPath.AddRange(Messages)
                                                          ' With a value set, the second Generate gets past
                                                          ' the path check and reaches the check for selected
                                                          ' records.
                                                          StoreRows("_Setting").First(Function(r) Convert.ToString(r("S_Name")) = "EInvFilePath")("S_Value") = "/tmp/einvoice"
                                                          Press(ucEInvoice, "BtnGenerate")
                                                      Finally
                                                          ' Deleting the row in Finally keeps the inserted
                                                          ' setting out of the shared store even if a press
                                                          ' throws.
                                                          AppServer.Store.Delete("_Setting", "S_Name", "EInvFilePath")
                                                      End Try
                                                      ' This is asserted inside the tab, before Response
                                                      ' adds its own message.
                                                      Assert.Equal("Record Not found", Messages.Last())
                                                      Press(ucEInvoice, "BtnResponse")
                                                  End Sub)
        Assert.Equal({"No record found for the selected criteria.", "Please insert the path to setting before proceed."}, withoutPath.ToArray())
        ' The portal's response (the IRBM numbers) is an outside system's: the screen says none was read.
        Assert.Equal("No response from the IRBM e-invoice portal: no IRBM number was updated.", Messages.Last())
    End Sub

    ' PORTFOLIO > Integration: Bloomberg AIM: each feed shows its last logged run; a reverse repo
    ' feed already run is stopped, a bond feed already run asks before importing again (declined
    ' here), and an equity feed not yet run imports without asking; the NAV export (a plain stand-in)
    ' ends done and shows as its last run.
    <Fact>
    Public Sub BloombergAimShowsLastRunsAndGuardsFeedsAlreadyImported()
        SignIn()
        ' The form is held As Object and cast where it is used: to XtraForm for OpenDialog and to
        ' Form for Find.
        Dim frmTemp As Object = New ObreRo.FormBloombergAIM
        Dim bondRun As String = Nothing, bondColor As System.Drawing.Color, mmRun As String = Nothing
        Dim navBefore As String = Nothing, navAfter As String = Nothing
        OpenDialog(CType(frmTemp, XtraForm), Sub()
                                                 Dim form As Form = CType(frmTemp, Form)
                                                 bondRun = Find(Of Label)(form, "LblBndLastRunTime").Text
                                                 ' The bond label's colour is taken along with its
                                                 ' text; the assert expects green for a logged run.
                                                 bondColor = Find(Of Label)(form, "LblBndLastRunTime").ForeColor
                                                 ' A text of "-" stands for a feed with no logged
                                                 ' run.
                                                 mmRun = Find(Of Label)(form, "LblMMLastRunTime").Text
                                                 ' The reverse repo feed has already run, so this
                                                 ' press stops with one message and imports nothing.
                                                 Press(form, "BtnInRRFeed")
                                                 ' The No is queued for the overwrite question the
                                                 ' bond feed asks, so the bond import is declined.
                                                 Answers.Enqueue(DialogResult.No)
                                                 Press(form, "BtnInBndFeed")
                                                 ' The equity feed adds no message. The count of
                                                 ' three is made up of the reverse repo report, the
                                                 ' bond question and the NAV export, in that order.
                                                 Press(form, "BtnInEqtFeed")
                                                 navBefore = Find(Of Label)(form, "LblNAVLastRunTime").Text
                                                 Press(form, "BtnOutNAV")
                                                 ' Read after the export, the label no longer shows
                                                 ' "-", because the run is now logged.
                                                 navAfter = Find(Of Label)(form, "LblNAVLastRunTime").Text
                                             End Sub)
        Assert.EndsWith(vbCrLf & "14 bond trade(s)", bondRun)
        Assert.Equal(System.Drawing.Color.Green, bondColor)
        Assert.Equal("-", mmRun)
        Assert.Equal("-", navBefore)
        Assert.NotEqual("-", navAfter)
        Assert.Equal(3, Messages.Count)
        Assert.Equal("NAV record(s) exported.", Messages(2))
        Assert.Equal("Transaction(s) imported at 2026-12-14 09:15:00.", Messages(0))
        Assert.EndsWith("Do you want to overwrite it by import again?", Messages(1))
    End Sub

    ' PORTFOLIO > Cash FX Wholesale Tran (back office): List opens the FX transaction listing; the
    ' deal picked there is loaded whole (dates, counterparty, group, rates, currencies, its fund
    ' rows with the covering legs zeroed) and locked but for its amounts.
    <Fact>
    Public Sub FxWholesaleBackOfficeLoadsTheDealPickedFromTheListing()
        SignIn()
        Dim ucRPFXDealEntryBO As New ObreRo.UcRPFXDealEntryMIDENO
        ' Set_Flag(False) opens the screen as the back office; the front-office test passes True.
        ucRPFXDealEntryBO.Set_Flag(False)
        Dim listingTitle As String = Nothing, group As String = Nothing, tradeDate As Object = Nothing, amount As Decimal
        Dim funds As List(Of String) = Nothing, buys As List(Of String) = Nothing, curr1 As Object = Nothing, pairLocked As Boolean
        OpenTab(ucRPFXDealEntryBO, "Foreign Exchange Wholesale Tran - Back Office", Sub()
                                                                                        ' The listing is worked by a handler registered
                                                                                        ' before btnList opens it; the handler focuses deal
                                                                                        ' FXWS0002 and confirms with OK.
                                                                                        WhenShown(Of ObreRo.FormFRXListing)(Sub(f)
                                                                                                                                listingTitle = f.Text
                                                                                                                                Dim view As GridView = CType(Find(Of GridControl)(f, "Grid_Data").MainView, GridView)
                                                                                                                                For i As Integer = 0 To view.RowCount - 1
                                                                                                                                    ' The loop runs through every row and leaves the
                                                                                                                                    ' focus on the matching one.
                                                                                                                                    If Convert.ToString(view.GetRowCellValue(i, "qEventTrxID")) = "FXWS0002" Then view.FocusedRowHandle = i
                                                                                                                                Next
                                                                                                                                Press(f, "BtnOK")
                                                                                                                            End Sub)
                                                                                        Press(ucRPFXDealEntryBO, "btnList")
                                                                                        group = Find(Of TextEdit)(ucRPFXDealEntryBO, "txtGroupID").Text
                                                                                        tradeDate = Find(Of DateEdit)(ucRPFXDealEntryBO, "dtpTradeDate").EditValue
                                                                                        amount = Find(Of CalcEdit)(ucRPFXDealEntryBO, "CalcAmt1").Value
                                                                                        curr1 = Find(Of BaseEdit)(ucRPFXDealEntryBO, "cmbCurr1").EditValue
                                                                                        ' A disabled editor is locked, so the negation gives
                                                                                        ' True for a locked pair.
                                                                                        pairLocked = Not Find(Of BaseEdit)(ucRPFXDealEntryBO, "cmbCurrPair").Enabled
                                                                                        Dim grid = Find(Of GridControl)(ucRPFXDealEntryBO, "gcFxTrn")
                                                                                        ' The deal's rows come back in order: two fund rows
                                                                                        ' with amounts 4400 and 2200, then two FUND01
                                                                                        ' covering legs zeroed.
                                                                                        funds = ListedIn(grid, "qFundCode")
                                                                                        buys = ListedIn(grid, "BuyAmt")
                                                                                    End Sub)
        Assert.Equal("FX Transaction Listing", listingTitle)
        Assert.Equal("FXG-S5H-01", group)
        Assert.Equal(#12/10/2026#, CDate(tradeDate))
        Assert.Equal(1500D, amount)
        Assert.Equal("USD", Convert.ToString(curr1))
        Assert.True(pairLocked)
        Assert.Equal({"FUND01", "FUND02", "FUND01", "FUND01"}, funds.ToArray())
        Assert.Equal({"4400", "2200", "0", "0"}, buys.ToArray())
    End Sub

    ' AGENCY > Payment File (and PORTFOLIO > Payment File Generation): the agents' payments are
    ' listed (amounts as paid); a ticked payment whose bank account is not set up stops the batch;
    ' untick it and the rest go into a batch, and leave the list.
    <Fact>
    Public Sub PaymentFileBatchesTheTickedPaymentsOnceTheirBankAccountsAreSetUp()
        SignIn()
        Dim ucTemp As New ObreRo.UCRAAgentPaymentFile
        Dim listed As List(Of String) = Nothing, amounts As List(Of String) = Nothing, refused As New List(Of String), afterBatch As List(Of String) = Nothing
        OpenTab(ucTemp, "Generate Payment File", Sub()
                                                     Dim grid = Find(Of GridControl)(ucTemp, "gcPaymentUpload")
                                                     ' Mode index 0 chooses which payments the enquiry
                                                     ' lists.
                                                     Find(Of RadioGroup)(ucTemp, "rgMode").SelectedIndex = 0
                                                     Press(ucTemp, "btnEnquiry")
                                                     ' Only this test's payments, prefixed PAYS5H, are
                                                     ' kept, since the store may hold other payments.
                                                     listed = ListedIn(grid, "qTranID").Where(Function(t) t.StartsWith("PAYS5H")).ToList()
                                                     ' Amounts are read from the bound DataTable and keep
                                                     ' their two-decimal text form.
                                                     amounts = CType(grid.DataSource, DataTable).Select("qTranID LIKE 'PAYS5H*'").Select(Function(r) Convert.ToString(r("Amount"))).ToList()
                                                     ' The first upload uses the ticks the enquiry left.
                                                     ' One ticked payment's bank account is not set up,
                                                     ' so the batch stops with one message.
                                                     Press(ucTemp, "btnUpload")
                                                     refused.AddRange(Messages)
                                                     Dim table As DataTable = CType(grid.DataSource, DataTable)
                                                     For Each row As DataRow In table.Rows
                                                         ' Every row is re-ticked: this test's rows except
                                                         ' PAYS5H02 are selected and all others cleared, so
                                                         ' nothing outside the test enters the batch.
                                                         row("Select") = Convert.ToString(row("qTranID")) <> "PAYS5H02" AndAlso Convert.ToString(row("qTranID")).StartsWith("PAYS5H")
                                                     Next
                                                     Answers.Enqueue(DialogResult.Yes)
                                                     Press(ucTemp, "btnUpload")
                                                     ' Only PAYS5H02 is left listed, because the batched
                                                     ' payments leave the list.
                                                     afterBatch = ListedIn(grid, "qTranID").Where(Function(t) t.StartsWith("PAYS5H")).ToList()
                                                 End Sub)
        Assert.Equal({"PAYS5H01", "PAYS5H02", "PAYS5H03"}, listed.ToArray())
        Assert.Equal({"320.50", "150.00", "75.25"}, amounts.ToArray())
        Assert.Equal(1, refused.Count)
        Assert.StartsWith("Bank Account (Lim Wei Ming commission) haven't set up.", refused(0))
        Assert.Contains(Messages, Function(m) m.StartsWith("Batch ") AndAlso m.EndsWith(" done!"))
        Assert.Equal({"PAYS5H02"}, afterBatch.ToArray())
        ' The batch wrote PAYS5H01 and PAYS5H03 to the settlement table, and nothing for the
        ' unticked payment.
        Assert.Equal({"PAYS5H01", "PAYS5H03"}, StoreRows("BoAAAPaymentSettlementTrn").Where(Function(r) r.Table.Columns.Contains("qTranID") AndAlso Convert.ToString(r("qTranID")).StartsWith("PAYS5H")).Select(Function(r) Convert.ToString(r("qTranID"))).OrderBy(Function(x) x).ToArray())
    End Sub

    ' FOREX > FX Wholesale Tran (front office): a USD/MYR buy of 1,000 for a fund settles in MYR at
    ' the client rate, the adviser amount follows the adviser rate, and the profit is their difference.
    <Fact>
    Public Sub FxWholesaleFrontOfficeComputesSettlementAdviserAmountAndProfit()
        SignIn()
        Dim ucRPFXDealEntry As New ObreRo.UcRPFXDealEntryMIDENO
        ' Set_Flag(True) opens the screen as the front office, which the label read below
        ' confirms.
        ucRPFXDealEntry.Set_Flag(True)
        Dim office As String = Nothing, curr2 As Object = Nothing, sell As Object = Nothing, adviser As Object = Nothing, profit As Object = Nothing
        OpenTab(ucRPFXDealEntry, "Foreign Exchange Wholesale Tran", Sub()
                                                                        office = Find(Of LabelControl)(ucRPFXDealEntry, "lblFOBOIndicator").Text
                                                                        ' Picking the pair fills the second currency, which
                                                                        ' is read below as MYR.
                                                                        Find(Of FendarenControls.FendarenLookUpEdit)(ucRPFXDealEntry, "cmbCurrPair").SetMyValue("USD/MYR")
                                                                        Find(Of ComboBoxEdit)(ucRPFXDealEntry, "cmbTranType1").SelectedIndex = 0
                                                                        curr2 = Find(Of ComboBoxEdit)(ucRPFXDealEntry, "cmbCurr2").Text
                                                                        Dim view As GridView = CType(Find(Of GridControl)(ucRPFXDealEntry, "gcFxTrn").MainView, GridView)
                                                                        view.FocusedRowHandle = 0
                                                                        ' The first row becomes a FUND01 buy of 1,000, the
                                                                        ' amount both rates apply to.
                                                                        view.SetRowCellValue(0, "qFundCode", "FUND01")
                                                                        view.SetRowCellValue(0, "BuyAmt", 1000)
                                                                        ' leaving the row for the rates commits it
                                                                        view.UpdateCurrentRow()
                                                                        ' Worked through: the settlement is 1,000 × 4.4 =
                                                                        ' 4,400, the adviser amount is 1,000 × 4.38 = 4,380,
                                                                        ' and the profit is 4,400 − 4,380 = 20.
                                                                        Find(Of CalcEdit)(ucRPFXDealEntry, "CalcRate2").EditValue = 4.4D
                                                                        Find(Of CalcEdit)(ucRPFXDealEntry, "CalcRate1").EditValue = 4.38D
                                                                        sell = view.GetRowCellValue(0, "SellAmt")
                                                                        adviser = view.GetRowCellValue(0, "AdvisorAmt")
                                                                        profit = view.GetRowCellValue(0, "WSProfit")
                                                                    End Sub)
        Assert.Empty(Messages)
        Assert.Equal(ObreRo.MainMdl.MYLanguage.Str_FrontOffice, office)
        Assert.Equal("MYR", Convert.ToString(curr2))
        Assert.Equal(4400D, CDec(sell))
        Assert.Equal(4380D, CDec(adviser))
        Assert.Equal(20D, CDec(profit))
    End Sub

    ' PORTFOLIO > Cash FX Wholesale Tran (back office), Reverse: the listing opens for reversal;
    ' declining the confirmation keeps the deal, confirming reverses every transaction of the
    ' picked deal's group and no other.
    <Fact>
    Public Sub FxWholesaleReversalReversesTheWholeGroupOfThePickedDeal()
        SignIn()
        Dim ucRPFXDealEntryBO As New ObreRo.UcRPFXDealEntryMIDENO
        ucRPFXDealEntryBO.Set_Flag(False)
        Dim title As String = Nothing, okText As String = Nothing, declined As Boolean
        OpenTab(ucRPFXDealEntryBO, "Foreign Exchange Wholesale Tran - Back Office", Sub()
                                                                                        ' The handler is registered before btnReverse opens
                                                                                        ' the listing in its reversal form, so it is waiting
                                                                                        ' when the listing shows.
                                                                                        WhenShown(Of ObreRo.FormFRXListing)(Sub(f)
                                                                                                                                title = f.Text
                                                                                                                                okText = Find(Of Button)(f, "BtnOK").Text
                                                                                                                                Dim view As GridView = CType(Find(Of GridControl)(f, "Grid_Data").MainView, GridView)
                                                                                                                                For i As Integer = 0 To view.RowCount - 1
                                                                                                                                    If Convert.ToString(view.GetRowCellValue(i, "qEventTrxID")) = "FXRV0002" Then view.FocusedRowHandle = i
                                                                                                                                Next
                                                                                                                                ' The No answers the first OK's confirmation,
                                                                                                                                ' declining the reversal; the listing stays open for
                                                                                                                                ' the second OK.
                                                                                                                                Answers.Enqueue(DialogResult.No)
                                                                                                                                Press(f, "BtnOK")
                                                                                                                                ' The check runs between the two presses: no FXRV
                                                                                                                                ' row may be flagged as reversed yet.
                                                                                                                                declined = Not StoreRows("BoAAAPositionTrn").Any(Function(r) r.Table.Columns.Contains("ReversalFlag") AndAlso Convert.ToString(r("qEventTrxID")).StartsWith("FXRV") AndAlso Convert.ToString(r("ReversalFlag")) = "1")
                                                                                                                                ' The Yes answers the second OK's confirmation,
                                                                                                                                ' which carries out the reversal.
                                                                                                                                Answers.Enqueue(DialogResult.Yes)
                                                                                                                                Press(f, "BtnOK")
                                                                                                                            End Sub)
                                                                                        Press(ucRPFXDealEntryBO, "btnReverse")
                                                                                    End Sub)
        Assert.Equal("FX Transaction Reversal", title)
        Assert.Equal("Reverse", okText)
        Assert.True(declined)
        ' Both presses ask the same question, and only the confirmed one reports Done.
        Assert.Equal({"Confirm Reverse FXRV0002?", "Confirm Reverse FXRV0002?", "Done!"}, Messages.ToArray())
        Dim reversed = StoreRows("BoAAAPositionTrn").Where(Function(r) Convert.ToString(r("qEventTrxID")).StartsWith("FXRV") AndAlso Convert.ToString(r("ReversalFlag")) = "1").Select(Function(r) Convert.ToString(r("qEventTrxID"))).OrderBy(Function(x) x).ToArray()
        ' Both transactions of the group are flagged, although only FXRV0002 was picked.
        Assert.Equal({"FXRV0001", "FXRV0002"}, reversed)
    End Sub

End Class
