' The cash and bond screens of the ribbon (cash deal, currency transfer, capital transaction, placement
' and bond batch uploads, bond order, early maturity, confirmation letter, AML TOMS upload), each
' created as its ribbon handler creates it, against the application server stand-in.
Imports ClosedXML.Excel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' Each test signs in, builds one screen as its ribbon handler does, and drives it inside OpenTab's
''' callback. What it reads is kept in locals that the asserts check after the tab closes. All tests
''' share the store, and ByNameOrderer runs them one at a time in name order. So each test tags its
''' rows with a remark, reference or voucher made unique by a Guid, and finds them by that tag
''' rather than by count.
''' </summary>
Public Class CashAndBondScreensTests

    ''' <summary>
    ''' Rows marked Deleted stay in a DataTable until changes are accepted, and reading a field of
    ''' one throws DeletedRowInaccessibleException. Filtering them out lets the lambdas below read
    ''' any column of what is left, even after tests that delete their own rows in Finally.
    ''' </summary>
    Private Shared Function StoreRows(ByVal table As String) As DataRow()
        Return AppServer.Store.Table(table).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToArray()
    End Function

    ' PORTFOLIO > Bond Batch Upload: the template it generates holds one sample trade whose fund "A"
    ' is refused at import; filled with a purchase and a sale of a real bond, both are imported with
    ' the sign of their trade, uploaded to the server, and the grid then lists the exceptions.
    <Fact>
    Public Sub BondBatchUploadRefusesTheTemplateFundAndUploadsSignedTrades()
        ' The Guid keeps each run's files apart in the shared temporary folder.
        Dim template As String = "/tmp/s5a-bondtemplate-" & Guid.NewGuid().ToString("N") & ".xlsx"
        ' A Guid in "N" form is hex digits only, so "template" occurs once, and Replace turns
        ' ...-bondtemplate-<guid>.xlsx into ...-bondfilled-<guid>.xlsx. The edits go to this
        ' second file and leave the generated template as it was.
        Dim filled As String = template.Replace("template", "filled")
        ' The two rows get ref-1 and ref-2, so StartsWith finds only this run's uploads, and an
        ' ordinal sort puts the purchase first.
        Dim ref As String = "S5A" & Guid.NewGuid().ToString("N").Substring(0, 6)
        SignIn()
        Dim uc As New ObreRo.UCRPBondBatchUpload
        Dim imported As List(Of String) = Nothing, afterUpload As List(Of String) = Nothing, refused As String() = Nothing
        OpenTab(uc, "Bond Transaction Upload", Sub()
                                                   ' The first chosen file is where Generate writes the
                                                   ' template; choosing it again makes Batch Upload
                                                   ' import it unchanged.
                                                   ChooseFile(template)
                                                   Press(uc, "btnGenerateFile")
                                                   ChooseFile(template)
                                                   Press(uc, "btnBatchUpload")
                                                   ' Messages is not cleared after Generate, so this
                                                   ' holds both the save message and the refusal of
                                                   ' fund "A" asserted below.
                                                   refused = Messages.ToArray()
                                                   Using book As New XLWorkbook(template)
                                                       Dim sheet = book.Worksheet(1)
                                                       ' Row 2 is the template's sample trade and only its
                                                       ' fund, bond and reference are replaced. Its face
                                                       ' value and proceeds stay as generated: 1,000,000
                                                       ' and -1,000,000, checked at the end.
                                                       sheet.Cell("A2").Value = "FUND01"
                                                       sheet.Cell("B2").Value = "MGS2030"
                                                       sheet.Cell("T2").Value = ref & "-1"
                                                       ' CopyTo carries every cell of row 2 into row 3, so
                                                       ' the sale only overwrites what differs; T3 must
                                                       ' change or both rows would share one reference.
                                                       sheet.Row(2).CopyTo(sheet.Row(3))
                                                       ' Lower-case on purpose: the import lists it as
                                                       ' "BS", so the trade code is upper-cased on reading.
                                                       sheet.Cell("C3").Value = "bs"
                                                       ' The sale's face value is typed positive in column
                                                       ' K, and its proceeds in N and O. It is stored as
                                                       ' -400,000 with positive proceeds, the reverse of
                                                       ' the purchase's signs.
                                                       sheet.Cell("K3").Value = 400000
                                                       sheet.Cell("N3").Value = 401000
                                                       sheet.Cell("O3").Value = 401500
                                                       sheet.Cell("T3").Value = ref & "-2"
                                                       sheet.Cell("U3").Value = 2
                                                       book.SaveAs(filled)
                                                   End Using
                                                   ChooseFile(filled)
                                                   Press(uc, "btnBatchUpload")
                                                   ' Read before Upload, while the grid still shows the
                                                   ' imported trades, one code per row in sheet order.
                                                   Dim grid = Find(Of GridControl)(uc, "gcBatchBondUpload")
                                                   imported = ListedIn(grid, "qTrnCode")
                                                   ' After Upload the same grid lists exceptions, so
                                                   ' qUniqueRef is checked for an exception reference,
                                                   ' not for this run's two references.
                                                   Press(uc, "btnUpload")
                                                   afterUpload = ListedIn(grid, "qUniqueRef")
                                               End Sub)
        Assert.Contains("Your File is successfully saved " & template, refused)
        Assert.Contains("Invalid Fund Code at Row 2 - A", refused)
        Assert.Equal({"BP", "BS"}, imported)
        ' Sorting by qUniqueRef puts ref-1, the purchase, at index 0 and ref-2, the sale, at index
        ' 1.
        Dim sent = StoreRows("FOBondUpload").Where(Function(r) Convert.ToString(r("qUniqueRef")).StartsWith(ref)).OrderBy(Function(r) Convert.ToString(r("qUniqueRef"))).ToArray()
        Assert.Equal(2, sent.Length)
        ' Purchase signs: units positive, gross proceed negative.
        Assert.Equal({1000000.0, -1000000.0}, {CDbl(sent(0)("UnitFaceValue")), CDbl(sent(0)("GrossProceed"))})
        ' Sale signs: units negative, gross and net proceeds positive and as typed.
        Assert.Equal({-400000.0, 401000.0, 401500.0}, {CDbl(sent(1)("UnitFaceValue")), CDbl(sent(1)("GrossProceed")), CDbl(sent(1)("NetProceed"))})
        Assert.Equal("MGS2030", Convert.ToString(sent(1)("qStockCode")))
        Assert.Contains("XTR8001", afterUpload)
        IO.File.Delete(template)
        IO.File.Delete(filled)
    End Sub

    ' PORTFOLIO > Bond Batch Upload: an interest (BI) trade is imported with the sheet's accrued
    ' interest, not its net proceeds.
    <Fact>
    Public Sub BondBatchUploadKeepsTheAccruedInterestOfAnInterestTrade()
        ' One file here: the edited sheet is saved over the generated template itself.
        Dim template As String = "/tmp/s5a-bondinterest-" & Guid.NewGuid().ToString("N") & ".xlsx"
        SignIn()
        Dim uc As New ObreRo.UCRPBondBatchUpload
        Dim imported As DataTable = Nothing
        OpenTab(uc, "Bond Transaction Upload", Sub()
                                                   ChooseFile(template)
                                                   Press(uc, "btnGenerateFile")
                                                   Using book As New XLWorkbook(template)
                                                       Dim sheet = book.Worksheet(1)
                                                       sheet.Cell("A2").Value = "FUND01"
                                                       sheet.Cell("B2").Value = "MGS2030"
                                                       ' For an interest trade, column O (15,000) and
                                                       ' column P (1,250.5) fill separate fields; the
                                                       ' assert shows the accrued interest is not taken as
                                                       ' the net proceed.
                                                       sheet.Cell("C2").Value = "BI"
                                                       sheet.Cell("O2").Value = 15000
                                                       sheet.Cell("P2").Value = 1250.5
                                                       book.Save()
                                                   End Using
                                                   ChooseFile(template)
                                                   Press(uc, "btnBatchUpload")
                                                   ' Read straight from the grid's DataTable after the
                                                   ' import; Upload is never pressed, so the store is
                                                   ' untouched.
                                                   imported = CType(Find(Of GridControl)(uc, "gcBatchBondUpload").DataSource, DataTable)
                                               End Sub)
        Assert.Equal({15000.0, 1250.5}, {CDbl(imported.Rows(0)("NetProceed")), CDbl(imported.Rows(0)("AccInt"))})
        IO.File.Delete(template)
    End Sub

    ' BOND / PRIVATE BANKING > Bond Confirmation Letter: the viewer shows the confirmation letter of the
    ' program's report folder for the company and the signed-in user; with the company's report folder
    ' lacking the layout, the screen says so and stays empty.
    <Fact>
    Public Sub BondConfirmationLetterShowsTheLetterOnlyWhenItsLayoutIsThere()
        SignIn()
        Dim shown As New ObreRo.UCRBConfirmationLetter
        Dim source As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim viewerText As String = Nothing
        OpenTab(shown, "Bond Confirmation Letter", Sub()
                                                       ' The viewer is found by name because its static
                                                       ' type here is only Control; casting it to Object
                                                       ' makes the ReportSource access late-bound.
                                                       Dim viewer As Control = AllControls(shown).First(Function(c) c.Name = "CrystalReportViewer")
                                                       source = CType(CType(viewer, Object).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                                       ' The first TextBox inside the viewer holds the text
                                                       ' it shows. That text names the layout file and
                                                       ' lists each parameter as a "name = value" line.
                                                       viewerText = AllControls(viewer).OfType(Of TextBox)().First().Text
                                                   End Sub)
        Assert.Empty(Messages)
        ' what the viewer shows: the layout and the company and user it is run for (the screen picks no trade)
        Assert.Contains("File: Report/CrBndConfirmation.rpt", viewerText)
        ' The trailing newline makes this match the whole company value and not a prefix of a
        ' longer one.
        Assert.Contains(" = " & ObreRo.MdlGlobalVariable.g_CurrentCompanyID & Environment.NewLine, viewerText)
        ' admin is the user SignIn signs in, passed as the report's second parameter.
        Assert.EndsWith(" = admin", viewerText.TrimEnd())
        Assert.Equal("Report/CrBndConfirmation.rpt", source.FilePath)
        Assert.Equal(ObreRo.MdlGlobalVariable.g_CurrentCompanyID, CStr(source.ParameterFields.Item(0).CurrentValues.ToString()))
        Assert.Equal("admin", CStr(source.ParameterFields.Item(1).CurrentValues.ToString()))

        ' another report folder, without the layout (the setting put back after)
        Dim setting As DataRow = AppServer.Store.Table("_Setting").Select("S_Name = 'CrystalReportPath'")(0)
        Dim folder As String = CStr(setting("S_Value"))
        Dim missing As New ObreRo.UCRBConfirmationLetter
        ' Starts at -1 so that 0 proves the callback ran and found no viewer.
        Dim viewersWithout As Integer = -1
        ' GetTempPath ends with a directory separator, which is why the message is expected to end
        ' with that path and the file name run together.
        setting("S_Value") = IO.Path.GetTempPath()
        Try
            OpenTab(missing, "Bond Confirmation Letter", Sub() viewersWithout = AllControls(missing).Count(Function(c) c.Name = "CrystalReportViewer"))
        Finally
            setting("S_Value") = folder
        End Try
        ' Messages was empty after the first screen, so this single message comes from the second.
        Assert.Single(Messages)
        Assert.Contains("does not exist", Messages(0))
        Assert.EndsWith(IO.Path.GetTempPath() & "CrBndConfirmation.rpt", Messages(0))
        Assert.Equal(0, viewersWithout)
    End Sub

    ' PORTFOLIO > Cash Deal Entry: the screen opens clean, its transaction types and accrual choices as
    ' their designers give them; Save with the fields empty asks nothing and
    ' saves nothing; the financial institution and money market type are picked from their lists, and
    ' the settlement currency left gives the fund's custodian for it and its fee; a back-dated
    ' FD placement works out its interest (1,000,000 at 3.65% for 30 days of a 365-day year) and,
    ' answered Yes, reaches the server with it under its code FP and the screen is cleared; Edit lists the fund's deals
    ' of that trade date, and the deal picked loads again for update.
    <Fact>
    Public Sub CashDealEntryWorksOutTheInterestOfABackDatedPlacementAndSavesIt()
        SignIn()
        Dim uc As New ObreRo.UCRCBoCashDealEntry
        Dim remark As String = "S5A placement " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim onOpen As String() = Nothing, afterEmptySave As String() = Nothing, interest As String = Nothing, amountAfter As String = Nothing
        Dim fiListed As Integer = 0, mmTypes As String() = Nothing, custodian As String = Nothing
        Dim listedFunds As List(Of String) = Nothing, listedDates As List(Of String) = Nothing, listedIds As List(Of String) = Nothing, reloaded As String = Nothing, choices As String = Nothing
        OpenTab(uc, "Placement Entry", Sub()
                                           ' Read first thing in the callback: opening the screen
                                           ' shows no message.
                                           onOpen = Messages.ToArray()
                                           ' The items of both combo boxes are flattened into one
                                           ' "|"-joined string, so one Equal checks their content
                                           ' and order.
                                           choices = String.Join("|", {"cmbTrnType", "cmbCshAccruedValuation"}.SelectMany(Function(n) Find(Of ComboBoxEdit)(uc, n).Properties.Items.Cast(Of Object)()))
                                           ' Save with every field empty and no answer queued; no
                                           ' message appearing shows that Save returned before
                                           ' asking anything.
                                           Press(uc, "btnSave")
                                           afterEmptySave = Messages.ToArray()
                                           ' The dates are set against the back-office business
                                           ' date the service reports, not against the clock.
                                           Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND01")
                                           ' Index 1 of the transaction code list, which reads
                                           ' back after the reload as "FP - FD Placement".
                                           Find(Of ComboBoxEdit)(uc, "CmdTranCode").SelectedIndex = 1
                                           PickFromList(uc, "CmbFI", "CPP5", Controls.ButtonPredefines.Combo)
                                           ' The institution list is bound to a DataTable whose
                                           ' row count is compared with the whole counterparty
                                           ' table, so every counterparty is offered.
                                           fiListed = CType(Find(Of LookUpEdit)(uc, "CmbFI").Properties.DataSource, DataTable).Rows.Count
                                           PickFromList(uc, "cmbMMType", "FDP", Controls.ButtonPredefines.Combo)
                                           mmTypes = CType(Find(Of LookUpEdit)(uc, "cmbMMType").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qCshType"))).ToArray()
                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSettCur").SetMyValue("MYR")
                                           ' OnLostFocus is protected on Control, so reflection
                                           ' calls it to act as if the user left the settlement
                                           ' currency box. The custodian code and fee are filled
                                           ' on that.
                                           GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of LookUpEdit)(uc, "cmbSettCur"), {EventArgs.Empty})
                                           custodian = Find(Of TextEdit)(uc, "txtCustodianCode").Text & " " & Find(Of TextEdit)(uc, "txtCustodianFee").Text
                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSourceBankAcc").SetMyValue("S5A-ACC-01")
                                           ' Trade date 30 days before the business date and
                                           ' maturity on it gives 30 days of interest.
                                           Find(Of DateEdit)(uc, "dtTradeDate").DateTime = bizDate.AddDays(-30)
                                           Find(Of DateEdit)(uc, "dtMaturityDate").DateTime = bizDate
                                           Find(Of CalcEdit)(uc, "calcIntRate").EditValue = 3.65D
                                           Find(Of TextEdit)(uc, "txtAmount").Text = "1000000"
                                           Find(Of RichTextBox)(uc, "rtbRemarks").Text = remark
                                           ' Read before Save: 1,000,000 × 3.65% × 30 / 365 =
                                           ' 3,000.00.
                                           interest = Find(Of TextEdit)(uc, "txtInterestReceived").Text
                                           ' Queued before Press so that Save's confirmation is
                                           ' answered Yes.
                                           Answers.Enqueue(DialogResult.Yes)
                                           Press(uc, "btnSave")
                                           ' An empty amount after Save shows the screen was
                                           ' cleared.
                                           amountAfter = Find(Of TextEdit)(uc, "txtAmount").Text
                                           ' WhenShown must be set up before Edit is pressed,
                                           ' since pressing Edit opens the listing form. This
                                           ' callback fills that form, lists the fund's deals and
                                           ' picks this run's deal with the form's own Edit.
                                           WhenShown(Of ObreRo.FormRPCashTranListing)(Sub(f)
                                                                                          Find(Of DateEdit)(f, "dtTradeDate").DateTime = bizDate.AddDays(-30)
                                                                                          Find(Of LookUpEdit)(f, "cmbFundCode").EditValue = "FUND01"
                                                                                          Press(f, "btnList")
                                                                                          Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcCshTrn")
                                                                                          listedFunds = ListedIn(grid, "qFundCode")
                                                                                          ' Only the date part is compared, formatted
                                                                                          ' yyyy-MM-dd, so a time on a stored trade date does
                                                                                          ' not matter.
                                                                                          listedDates = ListedIn(grid, "TradeDate").Select(Function(d) CDate(d).ToString("yyyy-MM-dd")).ToList()
                                                                                          listedIds = ListedIn(grid, "qEventTrxID")
                                                                                          Dim view = ViewOf(f, "gcCshTrn")
                                                                                          ' IndexOf on the remarks as shown gives the row
                                                                                          ' handle of this run's deal, which is focused and
                                                                                          ' selected before Edit.
                                                                                          view.FocusedRowHandle = ShownIn(view, "Remarks").IndexOf(remark)
                                                                                          view.SelectRow(view.FocusedRowHandle)
                                                                                          Press(f, "btnEdit")
                                                                                      End Sub)
                                           ' Pressed only after WhenShown is in place, so the
                                           ' chosen deal is handed back to this screen and loaded.
                                           Press(uc, "btnEdit")
                                           ' The reloaded id, amount, rate, remark and transaction
                                           ' code are joined into one string and compared at the
                                           ' end in that order.
                                           reloaded = String.Join(" ", Find(Of TextEdit)(uc, "txtTrnID").Text, Find(Of TextEdit)(uc, "txtAmount").Text, Find(Of CalcEdit)(uc, "calcIntRate").Value, Find(Of RichTextBox)(uc, "rtbRemarks").Text, Find(Of ComboBoxEdit)(uc, "CmdTranCode").Text)
                                       End Sub)
        Assert.Empty(onOpen)
        Assert.Equal("New Placement|Edit / Reversal|0 - Start accrual on T+1 day|1 - Start accrual on T Day", choices)
        Assert.Empty(afterEmptySave)
        Assert.Equal(AppServer.Store.Table("aaCshCounterPartyPdf").Rows.Count, fiListed)
        Assert.Equal({"FDP"}, mmTypes)
        ' The custodian is the fund's for MYR, with a fee of 0.00.
        Assert.Equal("CUST01 0.00", custodian)
        Assert.Equal(3000D, CDec(interest))
        Assert.Contains(ObreRo.MainMdl.MYLanguage.Str_RecordSaved, Messages)
        Assert.Equal("", amountAfter)
        Dim saved = StoreRows("BoCshEventTrn").Single(Function(r) Convert.ToString(r("Remarks")) = remark)
        ' qStockCode joins money market type, currency and institution with "*": FDP, MYR and CPP5
        ' give FDP*MYR*CPP5.
        Assert.Equal({"FP", "FUND01", "FDP*MYR*CPP5", "CPP5", "S5A-ACC-01"}, {saved("qTrnCode"), saved("qFundCode"), saved("qStockCode"), saved("qCPCode"), saved("qBankAccNo")}.Select(Function(v) Convert.ToString(v)).ToArray())
        Assert.Equal(1000000D, CDec(saved("UnitFaceValue")))
        Assert.Equal(3000D, CDec(saved("Interest")))
        ' The 3.65 entered as a percentage is stored as the fraction 0.0365.
        Assert.Equal(0.0365D, CDec(saved("TranYTM")))
        ' Read again outside the callback to build the trade date the listing is expected to show.
        Dim bizDay As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Assert.Contains(CStr(saved("qEventTrxID")), listedIds)
        Assert.All(listedFunds, Sub(f) Assert.Equal("FUND01", f))
        Assert.All(listedDates, Sub(d) Assert.Equal(bizDay.AddDays(-30).ToString("yyyy-MM-dd"), d))
        Assert.Equal(CStr(saved("qEventTrxID")) & " 1000000 3.65 " & remark & " FP - FD Placement", reloaded)
    End Sub

    ' The sheet TOMSUpload of an .xls file with its cells changed: {column letter, row number, value}.
    Private Shared Sub FillTomsSheet(ByVal source As String, ByVal target As String, ByVal ParamArray cells()() As Object)
        ' The whole workbook is read into memory and the input stream closed before writing, so
        ' target may be the source file itself.
        Dim book As NPOI.HSSF.UserModel.HSSFWorkbook
        Using input As New IO.FileStream(source, IO.FileMode.Open, IO.FileAccess.Read)
            book = New NPOI.HSSF.UserModel.HSSFWorkbook(input)
        End Using
        ' Only the sheet TOMSUpload is edited; the rest of the workbook is written back as read.
        Dim sheet = book.GetSheet("TOMSUpload")
        For Each cell In cells
            ' Row numbers are 1-based and NPOI's indexes 0-based, so row 3 is index 2. GetRow
            ' gives Nothing for a row never written, and such a row is created.
            Dim row = If(sheet.GetRow(CInt(cell(1)) - 1), sheet.CreateRow(CInt(cell(1)) - 1))
            ' Single-letter columns only: "F" gives Asc("F") - Asc("A") = 5. A missing cell is
            ' created as the row was.
            Dim target_ = If(row.GetCell(Asc(CStr(cell(0))) - Asc("A")), row.CreateCell(Asc(CStr(cell(0))) - Asc("A")))
            ' Strings become text cells and any other value is converted to Double, so dates must
            ' be passed as text, as the trade rows do with yyyy-MM-dd.
            If TypeOf cell(2) Is String Then target_.SetCellValue(CStr(cell(2))) Else target_.SetCellValue(CDbl(cell(2)))
        Next
        Using output As New IO.FileStream(target, IO.FileMode.Create)
            book.Write(output)
        End Using
    End Sub

    ' COMPLIANCE > AML TOMS Upload: the template it generates is refused as it stands (its sample row
    ' holds zeros where values are required); a file whose second trade names an unknown security
    ' is listed with the server's message and not uploaded; once corrected, both trades are
    ' uploaded, codes upper-cased, keyed in by the signed-in user.
    <Fact>
    Public Sub AmlTomsUploadRefusesEmptyValuesAndUnknownSecuritiesAndUploadsTheRest()
        Dim template As String = "/tmp/s5a-toms-" & Guid.NewGuid().ToString("N") & ".xls"
        ' ".xls" occurs only at the end of the name, so the copies become -filled.xls and
        ' -fixed.xls beside the template.
        Dim filled As String = template.Replace(".xls", "-filled.xls")
        Dim fixedFile As String = template.Replace(".xls", "-fixed.xls")
        ' Upper-cased to match what the upload stores; row 2's id is written lower-case with
        ' trailing spaces to test that conversion.
        Dim tran As String = "S5AT" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        SignIn()
        Dim uc As New ObreRo.UcRAAMLTOMSUpload
        Dim atTemplate As String() = Nothing, listed As List(Of String) = Nothing, atBad As String() = Nothing
        OpenTab(uc, "AML TOMS Upload", Sub()
                                           Dim grid = Find(Of GridControl)(uc, "gcPlacement")
                                           ChooseFile(template)
                                           Press(uc, "btnGenerateFile")
                                           ChooseFile(template)
                                           Press(uc, "btnBatchUpload")
                                           ' The refused template leaves the grid unbound.
                                           Assert.Null(grid.DataSource)
                                           atTemplate = Messages.ToArray()
                                           ' Row 2 is typed lower-case, with trailing spaces and a
                                           ' net value of 4,990.125, and is expected stored
                                           ' trimmed, upper-cased and as 4,990.13. Row 3 names the
                                           ' security NOPE9, which the server does not know.
                                           Dim trade As Object()() = {New Object() {"B", 2, tran.ToLower() & "-1  "}, New Object() {"C", 2, "acc01"}, New Object() {"D", 2, 3.0}, New Object() {"E", 2, "cl001"},
                                                                      New Object() {"F", 2, "1155"}, New Object() {"G", 2, "buy"}, New Object() {"H", 2, 1000.0}, New Object() {"I", 2, 5000.0}, New Object() {"K", 2, 4990.125}, New Object() {"O", 2, "MY"},
                                                                      New Object() {"A", 3, Now.ToString("yyyy-MM-dd")}, New Object() {"B", 3, tran & "-2"}, New Object() {"C", 3, "ACC02"}, New Object() {"D", 3, 1.0}, New Object() {"E", 3, "CL002"},
                                                                      New Object() {"F", 3, "NOPE9"}, New Object() {"G", 3, "SELL"}, New Object() {"H", 3, 200.0}, New Object() {"I", 3, 800.0}, New Object() {"J", 3, 0.0}, New Object() {"K", 3, 800.0}, New Object() {"L", 3, 0.0},
                                                                      New Object() {"M", 3, "TT"}, New Object() {"N", 3, 0.0}, New Object() {"O", 3, "SG"}, New Object() {"P", 3, "I"}, New Object() {"Q", 3, "EQ"}, New Object() {"R", 3, "Tan"}}
                                           ' The edits go into a new file, so the generated
                                           ' template stays as it was.
                                           FillTomsSheet(template, filled, trade)
                                           ' Cleared so that atBad holds only what this import and
                                           ' upload show.
                                           Messages.Clear()
                                           ChooseFile(filled)
                                           Press(uc, "btnBatchUpload")
                                           ' Upload is pressed even though row 3 is bad; the next
                                           ' check proves neither of this run's rows was stored.
                                           Press(uc, "btnUpload")
                                           atBad = Messages.ToArray()
                                           ' Columns.Contains guards r("tranid"), which would
                                           ' throw an ArgumentException if the table had no such
                                           ' column.
                                           Assert.DoesNotContain(StoreRows("BONonOmnibus"), Function(r) r.Table.Columns.Contains("tranid") AndAlso Convert.ToString(r("tranid")).StartsWith(tran))
                                           ' Starts from the filled file, so only F3 changes, from
                                           ' NOPE9 to 5347, and both rows are imported again.
                                           FillTomsSheet(filled, fixedFile, New Object() {"F", 3, "5347"})
                                           Messages.Clear()
                                           ChooseFile(fixedFile)
                                           Press(uc, "btnBatchUpload")
                                           listed = ListedIn(grid, "tranid")
                                           Press(uc, "btnUpload")
                                       End Sub)
        Assert.Contains("Your File Is successfully saved " & template, atTemplate)
        ' The template's sample row holds zeros where values are required, so its check message
        ' begins with this text.
        Assert.Contains(atTemplate, Function(m) m.StartsWith("Column A-O: Empty value found at Row 2."))
        Assert.Contains("securitycode NOPE9 not found", atBad)
        Assert.Equal({tran & "-1", tran & "-2"}, listed)
        ' Not cleared since the corrected import, so the upload's done message is looked for among
        ' everything shown since then.
        Assert.Contains("TOMS Upload Done.", Messages)
        Dim sent = StoreRows("BONonOmnibus").Where(Function(r) Convert.ToString(r("tranid")).StartsWith(tran)).OrderBy(Function(r) Convert.ToString(r("tranid"))).ToArray()
        Assert.Equal(2, sent.Length)
        ' Row 2's codes come back upper-cased and keyed in by admin, the signed-in user.
        Assert.Equal({"ACC01", "CL001", "BUY", "admin"}, {"accountcode", "principalclientcode", "transactioncode", "keyinby"}.Select(Function(c) Convert.ToString(sent(0)(c))).ToArray())
        ' 4,990.125 is stored rounded to two decimals, 4,990.13.
        Assert.Equal(4990.13, CDbl(sent(0)("netvalue")))
        Assert.Equal("5347", Convert.ToString(sent(1)("securitycode")))
        For Each f In {template, filled, fixedFile}
            IO.File.Delete(f)
        Next
    End Sub

    ' A trade whose account code (column C, not required) is left empty is still read and listed.
    <Fact>
    Public Sub AmlTomsUploadListsATradeWithoutAnAccountCode()
        Dim template As String = "/tmp/s5a-toms-" & Guid.NewGuid().ToString("N") & ".xls"
        Dim filled As String = template.Replace(".xls", "-filled.xls")
        Dim tran As String = "S5AT" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        SignIn()
        Dim uc As New ObreRo.UcRAAMLTOMSUpload
        Dim listed As List(Of String) = Nothing
        OpenTab(uc, "AML TOMS Upload", Sub()
                                           ChooseFile(template)
                                           Press(uc, "btnGenerateFile")
                                           ' Column C gets an empty text cell rather than a value,
                                           ' while B and D to K are filled as for a normal trade.
                                           FillTomsSheet(template, filled, New Object() {"B", 2, tran & "-1"}, New Object() {"C", 2, ""}, New Object() {"D", 2, 3.0}, New Object() {"E", 2, "CL001"},
                                                         New Object() {"F", 2, "1155"}, New Object() {"G", 2, "BUY"}, New Object() {"H", 2, 1000.0}, New Object() {"I", 2, 5000.0}, New Object() {"K", 2, 4990.0})
                                           ChooseFile(filled)
                                           Press(uc, "btnBatchUpload")
                                           ' Only the import is checked; Upload is never pressed,
                                           ' so nothing reaches the store.
                                           listed = ListedIn(Find(Of GridControl)(uc, "gcPlacement"), "tranid")
                                       End Sub)
        Assert.Equal({tran & "-1"}, listed)
        For Each f In {template, filled}
            IO.File.Delete(f)
        Next
    End Sub

    ' PORTFOLIO > Bond Early Redemption: a fund without holdings of the bond finds nothing; the
    ' holding found, ticked, with 200,000 redeemed at 98.5 gives a net proceed of 197,000.00 against a
    ' prorated cost of 198,000.00 (a loss of 1,000.00) and 800,000 left; answered Yes it is saved.
    <Fact>
    Public Sub BondEarlyMaturityWorksOutTheRedemptionOfTheTickedHoldingAndSavesIt()
        SignIn()
        Dim uc As New ObreRo.UcRPBNDEarlyMaturity
        Dim voucher As String = "S5AV" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim noneFound As String() = Nothing, netProceed As String = Nothing, gains As String = Nothing, cost As String = Nothing, left As List(Of String) = Nothing
        OpenTab(uc, "Bond Early Maturity", Sub()
                                               ' FUND04 comes first to show the empty search;
                                               ' FUND05 is the fund that holds the bond.
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND04")
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").SetMyValue("GII2035")
                                               Press(uc, "btnSearch")
                                               ' Read at once, so it holds only the first search's
                                               ' message.
                                               noneFound = Messages.ToArray()
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND05")
                                               Press(uc, "btnSearch")
                                               Dim before = Find(Of GridControl)(uc, "gcHolBefore")
                                               Assert.Equal({"S5AMST01"}, ListedIn(before, "qMasterID"))
                                               ' Ticking Select marks the holding to redeem; the
                                               ' figures read below are worked out from the ticked
                                               ' row.
                                               CType(before.MainView, DevExpress.XtraGrid.Views.Grid.GridView).SetRowCellValue(0, "Select", True)
                                               ' 200,000 units at 98.5 per 100 nominal: 200,000 ×
                                               ' 98.5 / 100 = 197,000 net proceed.
                                               Find(Of TextEdit)(uc, "txtUnit").Text = "200000"
                                               Find(Of TextEdit)(uc, "txtPrice").Text = "98.5"
                                               netProceed = Find(Of TextEdit)(uc, "txtSCNetProceed").Text
                                               gains = Find(Of TextEdit)(uc, "txtGains").Text
                                               ' Cost shows negative, -198,000. The holding is
                                               ' 1,000,000 units (800,000 left plus 200,000
                                               ' redeemed), so a fifth of its cost is taken, and
                                               ' 197,000 - 198,000 gives gains of -1,000.
                                               cost = Find(Of TextEdit)(uc, "txtCost").Text
                                               ' The after grid lists what is left of the holding:
                                               ' 1,000,000 - 200,000 = 800,000.
                                               left = ListedIn(Find(Of GridControl)(uc, "gcHolAfter"), "UnitFaceValue")
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCPCode").SetMyValue("CUST01")
                                               Find(Of TextEdit)(uc, "txtVoucherID").Text = voucher
                                               ' Queued so that Save's confirmation is answered
                                               ' Yes.
                                               Answers.Enqueue(DialogResult.Yes)
                                               Press(uc, "btnSave")
                                           End Sub)
        Assert.Equal({"No data found!"}, noneFound)
        Assert.Equal(197000D, CDec(netProceed))
        Assert.Equal(-198000D, CDec(cost))
        Assert.Equal(-1000D, CDec(gains))
        Assert.Equal(800000D, CDec(left.Single()))
        Assert.Contains(ObreRo.MainMdl.MYLanguage.Str_RecordsSaved, Messages)
        ' Found by the voucher typed in, which is unique to this run.
        Dim saved = StoreRows("BoAAAMultipurposeTrn").Single(Function(r) Convert.ToString(r("VoucherID")) = voucher)
        Assert.Equal({"S5AMST01", "V", "CUST01"}, {"qMasterID", "EditType", "qCPCode"}.Select(Function(c) Convert.ToString(saved(c))).ToArray())
        ' The redeemed units are saved negative, as they leave the holding.
        Assert.Equal({-200000D, 197000D, -1000D}, {"UnitFaceValue", "SCNetProceed", "Gains"}.Select(Function(c) CDec(saved(c))).ToArray())
    End Sub

    ' PORTFOLIO > Cash Currency Transfer: Save without a fund is refused; 10,000 MYR injected at a
    ' rate of 0.25 works out 2,500 USD withdrawn, and Save sends both legs to the server, with the
    ' bank accounts of the institutions picked, and clears the screen.
    <Fact>
    Public Sub CashCurrencyTransferWorksOutTheForeignLegAndSavesBothLegs()
        SignIn()
        Dim uc As New ObreRo.UCRPCashCurrencyTransfer
        Dim remark As String = "S5A transfer " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim refused As String() = Nothing, foreignAmount As Decimal, fundAfter As Object = Nothing
        ' The fund's payment entities, which the screen reads on choosing it (the sample funds have none).
        AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND05", "PaymentEntityLoc", "PE5", "PaymentEntityFor", "PE5")
        OpenTab(uc, "Currency Transfer", Sub()
                                             ' The first pass leaves the fund empty and sets
                                             ' everything else, so the refusal can only come from
                                             ' the missing fund.
                                             Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCurrencyCode").SetMyValue("MYR")
                                             Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCurrencyCodeFor").SetMyValue("USD")
                                             Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFI").SetMyValue("MBB-MYR-01")
                                             Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFIFor").SetMyValue("MBB-USD-02")
                                             ' This rate stays on the screen through the second
                                             ' pass: 10,000 × 0.25 = 2,500 in the foreign amount.
                                             Find(Of CalcEdit)(uc, "calcExchgRateFor").EditValue = 0.25D
                                             Find(Of CalcEdit)(uc, "CalcAmount").EditValue = 10000D
                                             Press(uc, "btnSave")
                                             refused = Messages.ToArray()
                                             ' Cleared so the final Messages holds only the save
                                             ' message.
                                             Messages.Clear()
                                             ' The fund is chosen now, and the institutions and
                                             ' amount are set again after it.
                                             Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND05")
                                             Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFI").SetMyValue("MBB-MYR-01")
                                             Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFIFor").SetMyValue("MBB-USD-02")
                                             Find(Of CalcEdit)(uc, "CalcAmount").EditValue = 10000D
                                             ' Read before Save: the foreign amount is worked out
                                             ' as the amount is entered.
                                             foreignAmount = CDec(Find(Of CalcEdit)(uc, "CalcAmountFor").EditValue)
                                             Find(Of RichTextBox)(uc, "rtbRemarks").Text = remark
                                             Press(uc, "btnSave")
                                             ' Read after Save; an empty fund shows the screen was
                                             ' cleared.
                                             fundAfter = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").EditValue
                                         End Sub)
        Assert.Equal({ObreRo.MainMdl.MYLanguage.Str_ValidationFail}, refused)
        Assert.Equal(2500D, foreignAmount)
        Assert.Equal({ObreRo.MainMdl.MYLanguage.Str_RecordSaved}, Messages)
        Assert.Equal("", Convert.ToString(fundAfter))
        ' Sorted by code, CI (the MYR leg) comes before CW (the USD leg); the remark picks out
        ' this run's legs.
        Dim legs = StoreRows("BoAAACapitalTrn").Where(Function(r) Convert.ToString(r("Remarks")) = remark).OrderBy(Function(r) Convert.ToString(r("qTrnCode"))).ToArray()
        ' Each leg keeps its own currency and the account of the institution chosen for it.
        Assert.Equal({"CI MYR MBB-MYR-01 10000", "CW USD MBB-USD-02 2500"}, legs.Select(Function(r) String.Join(" ", r("qTrnCode"), r("qCurrencyCode"), r("qBankAccNo"), CDec(r("Amount")))).ToArray())
        Assert.Equal("FUND05", Convert.ToString(legs(0)("qFundCode")))
    End Sub

    ' With the PaymentEntity company setting "FUND", a bank typed in the institution box looks up the
    ' accounts whose payment entity is the fund's, and lists them; so does the FX forward screen.
    <Fact>
    Public Sub CashCurrencyTransferLooksUpTheFundsAccountsOfATypedBankByFund()
        SignIn()
        Dim listed As List(Of String) = Nothing, listedOnForward As List(Of String) = Nothing
        ' The bank typed and left on the screen, as a user does (a value the list lacks goes to ProcessNewValue).
        Dim accountsOfTypedBank = Function(screen As Control) As List(Of String)
                                      Find(Of FendarenControls.FendarenLookUpEdit)(screen, "cmbFundCode").SetMyValue("FUND05")
                                      Dim fi = Find(Of FendarenControls.FendarenLookUpEdit)(screen, "cmbFI")
                                      ' The text goes into the box's inner ComboBox, as typing
                                      ' would put it; S21BANK is not in the list.
                                      fi.Controls.OfType(Of ComboBox)().First().Text = "S21BANK"
                                      ' CommitText is not public on LookUpEditBase, so reflection
                                      ' invokes it to commit the typed text as leaving the box
                                      ' does.
                                      GetType(DevExpress.XtraEditors.LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fi, Nothing)
                                      Dim accounts = TryCast(fi.Properties.DataSource, DataTable)
                                      Return If(accounts Is Nothing, New List(Of String), accounts.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qBankAccNo"))).ToList())
                                  End Function
        ' The fund's payment entity is PE5, but the account inserted below carries FUND05. Finding
        ' it therefore shows that with the setting FUND the look-up goes by the fund code.
        AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND05", "PaymentEntityLoc", "PE5", "PaymentEntityFor", "PE5")
        AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "PaymentEntity", "S_Value", "FUND")
        AppServer.Store.Insert("aaAAABankAccountSdf", "qBankAccNo", "S21-FUND05-01", "qCPCode", "S21BANK", "PaymentEntity", "FUND05", "qCurrencyCode", "MYR")
        ' Finally removes the account and empties the setting, so tests that follow see the
        ' look-up without it.
        Try
            Dim uc As New ObreRo.UCRPCashCurrencyTransfer
            ' Each screen opens in its own tab, one after the other, against the same store rows.
            OpenTab(uc, "Currency Transfer", Sub() listed = accountsOfTypedBank(uc))
            Dim forward As New ObreRo.UcRPFXForward
            OpenTab(forward, "FX Forward", Sub() listedOnForward = accountsOfTypedBank(forward))
        Finally
            AppServer.Store.Delete("aaAAABankAccountSdf", "qBankAccNo", "S21-FUND05-01")
            AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "PaymentEntity", "S_Value", "")
        End Try
        Assert.Contains("S21-FUND05-01", listed)
        Assert.Contains("S21-FUND05-01", listedOnForward)
    End Sub

    ' PORTFOLIO > Cash Capital Transaction: a row without a fund is refused; an injection of 10,000
    ' (its foreign proceed worked out at the rate shown: 1 in the fund's own currency, the inverse of
    ' the stored USD/MYR rate for dollars) and a withdrawal of 2,500 to income are listed with their
    ' signs, and answered Yes both reach the server.
    <Fact>
    Public Sub CashCapitalTransactionListsInjectionAndWithdrawalAndUploadsThem()
        SignIn()
        Dim uc As New ObreRo.UcRPCashCapitalTrn
        Dim remark As String = "S5A capital " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim refused As String() = Nothing, rate As Decimal, dollarRate As Decimal, listed As DataTable = Nothing, currencies As List(Of String) = Nothing
        AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND05", "PaymentEntityLoc", "PE5", "PaymentEntityFor", "PE5")
        OpenTab(uc, "Capital Transaction", Sub()
                                               ' An amount with no fund chosen: adding it to the
                                               ' grid is refused.
                                               Find(Of TextEdit)(uc, "txtTrAmount").Text = "10000"
                                               Press(uc, "btnToGrid")
                                               refused = Messages.ToArray()
                                               Messages.Clear()
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND05")
                                               ' CAP*USD is picked only to read its rate, 0.8,
                                               ' which is the inverse of the stored USD/MYR rate;
                                               ' the grid rows below use CAP*MYR.
                                               PickFromList(uc, "cmbCurrencyCode", "CAP*USD")
                                               Find(Of RadioGroup)(uc, "rgType").SelectedIndex = 0
                                               Find(Of TextEdit)(uc, "txtTrAmount").Text = "10000"
                                               dollarRate = CDec(Find(Of CalcEdit)(uc, "txtExchangeRate").EditValue)
                                               ' Two legs: type 0 is an injection of 10,000 and
                                               ' type 1 a withdrawal of 2,500. The account type
                                               ' index follows the leg type, giving CAPT for the
                                               ' first and INC for the second.
                                               For Each leg In {New With {.Type = 0, .Amount = "10000"}, New With {.Type = 1, .Amount = "2500"}}
                                                   ' Every field is set again for each leg, so the
                                                   ' second leg does not depend on what adding the
                                                   ' first left on the screen.
                                                   Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND05")
                                                   PickFromList(uc, "cmbCurrencyCode", "CAP*MYR")
                                                   currencies = CType(Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCurrencyCode").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qStockCode"))).ToList()
                                                   Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbBankCode").SetMyValue("MBB-CAP-05")
                                                   Find(Of RadioGroup)(uc, "rgType").SelectedIndex = leg.Type
                                                   Find(Of RadioGroup)(uc, "rgAccountType").SelectedIndex = leg.Type
                                                   Find(Of TextEdit)(uc, "txtTrAmount").Text = leg.Amount
                                                   Find(Of TextEdit)(uc, "txtRemark").Text = remark
                                                   ' Only the injection's rate is kept: 1, as MYR is
                                                   ' the fund's own currency.
                                                   If leg.Type = 0 Then rate = CDec(Find(Of CalcEdit)(uc, "txtExchangeRate").EditValue)
                                                   Press(uc, "btnToGrid")
                                               Next
                                               ' Copied, so what the grid listed can still be
                                               ' checked after Save, whatever Save then does to its
                                               ' table.
                                               listed = CType(Find(Of GridControl)(uc, "gcCapital").DataSource, DataTable).Copy()
                                               Answers.Enqueue(DialogResult.Yes)
                                               Press(uc, "btnSave")
                                           End Sub)
        Assert.Equal({ObreRo.MainMdl.MYLanguage.Str_ValidateFail}, refused)
        ' The capital stocks the currency look-up offers.
        Assert.Equal({"CAP*MYR", "CAP*USD"}, currencies)
        ' The withdrawal is listed with a negative face value, -2,500.
        Assert.Equal({"10000 CAPT MBB-CAP-05", "-2500 INC MBB-CAP-05"}, listed.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("UnitFaceValue")).ToString("0") & " " & CStr(r("AccType")) & " " & CStr(r("qBankAccNo"))).ToArray())
        Assert.Equal(0.8D, dollarRate)
        Assert.Equal(1D, rate)
        ' The foreign proceed at that rate: 10,000 × 1 = 10,000.
        Assert.Equal(10000D, CDec(listed.Rows(0)("FCGrossProceed")))
        ' The save message is prefixed with the number of rows saved, here 2.
        Assert.Contains("2 " & ObreRo.MainMdl.MYLanguage.Str_RecordSaved, Messages)
        Dim sent = StoreRows("dtCapital").Where(Function(r) Convert.ToString(r("Remark")) = remark).ToArray()
        Assert.Equal({"FUND05", "FUND05"}, sent.Select(Function(r) CStr(r("qFundCode"))).ToArray())
        Assert.Equal({10000D, -2500D}, sent.Select(Function(r) CDec(r("UnitFaceValue"))).ToArray())
    End Sub
    ' A placement sheet (CSH) of two back-office placements: {fund, rate, place date, maturity date, institution, type, amount, bank account, currency, remark}.
    Private Shared Sub WritePlacementSheet(ByVal path As String, ByVal rows As Object()())
        Using book As New XLWorkbook()
            Dim sheet = book.AddWorksheet("CSH")
            ' Seventeen header cells fill columns A to Q, with D left unnamed, and data starts on
            ' row 2.
            Dim header As String() = {"Group", "Fund", "Rate", "", "PlaceDate", "MaturityDate", "FI", "CashType", "Amount", "Dealer", "BankAcc", "Currency", "RollFlag", "MaturePrinciple", "MatureProfit", "ValuationMethod", "Remark"}
            For c As Integer = 0 To header.Length - 1
                sheet.Cell(1, c + 1).Value = header(c)
            Next
            For i As Integer = 0 To rows.Length - 1
                Dim r = rows(i)
                ' Entry i of rows goes to sheet row i + 2, below the header.
                Dim n As Integer = i + 2
                ' Only B, C, E to I, K, L and Q are written, so Group, the unnamed column, Dealer
                ' and the roll, maturity and valuation columns stay empty.
                sheet.Cell("B" & n).Value = CStr(r(0)) : sheet.Cell("C" & n).Value = CDbl(r(1))
                ' The dates become date cells, and the rate is a number in percent (3.65, not
                ' 0.0365).
                sheet.Cell("E" & n).Value = CDate(r(2)) : sheet.Cell("F" & n).Value = CDate(r(3))
                sheet.Cell("G" & n).Value = CStr(r(4)) : sheet.Cell("H" & n).Value = CStr(r(5)) : sheet.Cell("I" & n).Value = CDbl(r(6))
                sheet.Cell("K" & n).Value = CStr(r(7)) : sheet.Cell("L" & n).Value = CStr(r(8)) : sheet.Cell("Q" & n).Value = CStr(r(9))
            Next
            book.SaveAs(path)
        End Using
    End Sub

    ' PORTFOLIO > Cash Placement Batch Process (back office, non-omnibus): a sheet naming an unknown
    ' institution is listed with the server's message and not uploaded; corrected, both placements
    ' are listed and uploaded, their rates sent as fractions.
    <Fact>
    Public Sub PlacementBatchUploadRefusesAnUnknownInstitutionAndUploadsThePlacements()
        Dim badFile As String = "/tmp/s5a-placement-" & Guid.NewGuid().ToString("N") & ".xlsx"
        ' ".xlsx" occurs only at the end of the name, so the corrected sheet gets the same name
        ' with -ok before it.
        Dim goodFile As String = badFile.Replace(".xlsx", "-ok.xlsx")
        Dim remark As String = "S5A placement batch " & Guid.NewGuid().ToString("N").Substring(0, 6)
        SignIn()
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' This row appears in both files, so the only difference between them is the second row's
        ' institution.
        Dim first As Object() = {"FUND01", 3.65, bizDate, bizDate.AddDays(30), "CUST01", "FDP", 1000000.0, "ACC-S5A-1", "MYR", remark}
        ' The second row's fund is lower-case and is expected to be listed as FUND02.
        WritePlacementSheet(badFile, {first, New Object() {"fund02", 4.0, bizDate, bizDate.AddDays(60), "NOBANK9", "FDP", 250000.0, "ACC-S5A-2", "MYR", remark}})
        WritePlacementSheet(goodFile, {first, New Object() {"fund02", 4.0, bizDate, bizDate.AddDays(60), "CUST02", "FDP", 250000.0, "ACC-S5A-2", "MYR", remark}})
        Dim uc As New ObreRo.UCRPPlacementBatchUpload
        Dim atBad As String() = Nothing, listed As List(Of String) = Nothing
        OpenTab(uc, "Placement Batch Process", Sub()
                                                   ' Type 0, office 0 and omnibus 1 select back office,
                                                   ' non-omnibus, the mode these sheets are written
                                                   ' for.
                                                   Find(Of RadioGroup)(uc, "rgType").SelectedIndex = 0
                                                   Find(Of RadioGroup)(uc, "rgOffice").SelectedIndex = 0
                                                   Find(Of RadioGroup)(uc, "rgOmnibus").SelectedIndex = 1
                                                   ChooseFile(badFile)
                                                   Press(uc, "btnBatchUpload")
                                                   ' Upload is pressed after the bad import; the check
                                                   ' below shows nothing with this remark was stored.
                                                   Press(uc, "btnUpload")
                                                   atBad = Messages.ToArray()
                                                   ' Columns.Contains guards r("remark"), which would
                                                   ' throw an ArgumentException if the table had no
                                                   ' such column.
                                                   Assert.DoesNotContain(StoreRows("BONonOmnibus"), Function(r) r.Table.Columns.Contains("remark") AndAlso Convert.ToString(r("remark")) = remark)
                                                   Messages.Clear()
                                                   ChooseFile(goodFile)
                                                   Press(uc, "btnBatchUpload")
                                                   listed = ListedIn(Find(Of GridControl)(uc, "gcPlacement"), "fund")
                                                   Press(uc, "btnUpload")
                                               End Sub)
        Assert.Contains("fi NOBANK9 not found", atBad)
        ' Sorted, so the check does not depend on the grid's row order.
        Assert.Equal({"FUND01", "FUND02"}, listed.OrderBy(Function(f) f).ToArray())
        Assert.Contains(Messages, Function(m) m.StartsWith("Placements Upload Done."))
        Dim sent = StoreRows("BONonOmnibus").Where(Function(r) Convert.ToString(r("remark")) = remark).OrderBy(Function(r) Convert.ToString(r("fund"))).ToArray()
        ' Rates of 3.65 and 4.0 arrive as 0.0365 and 0.04, and the stock is type and currency with
        ' an empty last part: FDP*MYR*.
        Assert.Equal({"FUND01 CUST01 FDP*MYR* 1000000 0.0365", "FUND02 CUST02 FDP*MYR* 250000 0.04"}, sent.Select(Function(r) String.Join(" ", r("fund"), r("fi"), r("stock"), CDec(r("amount")), CDec(r("rate")))).ToArray())
        IO.File.Delete(badFile)
        IO.File.Delete(goodFile)
    End Sub

    ' The same sheet, a placement maturing on the business date: answered No at the question that
    ' asks about it, then uploaded on Yes, its rate is sent as a fraction once.
    <Fact>
    Public Sub PlacementBatchUploadAnsweredNoThenYesSendsTheRateOnce()
        Dim file As String = "/tmp/s5a-placement-" & Guid.NewGuid().ToString("N") & ".xlsx"
        Dim remark As String = "S5A placement retry " & Guid.NewGuid().ToString("N").Substring(0, 6)
        SignIn()
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' Placed 30 days before the business date and maturing on it, which brings up the question
        ' answered below.
        WritePlacementSheet(file, {New Object() {"FUND01", 3.65, bizDate.AddDays(-30), bizDate, "CUST01", "FDP", 1000000.0, "ACC-S5A-3", "MYR", remark}})
        Dim uc As New ObreRo.UCRPPlacementBatchUpload
        OpenTab(uc, "Placement Batch Process", Sub()
                                                   Find(Of RadioGroup)(uc, "rgType").SelectedIndex = 0
                                                   Find(Of RadioGroup)(uc, "rgOffice").SelectedIndex = 0
                                                   Find(Of RadioGroup)(uc, "rgOmnibus").SelectedIndex = 1
                                                   ChooseFile(file)
                                                   Press(uc, "btnBatchUpload")
                                                   ' The No answer stops the upload. The second press,
                                                   ' answered Yes, must divide the rate by 100 only
                                                   ' once: 3.65 gives 0.0365, not 0.000365.
                                                   Answers.Enqueue(DialogResult.No)
                                                   Press(uc, "btnUpload")
                                                   Answers.Enqueue(DialogResult.Yes)
                                                   Press(uc, "btnUpload")
                                               End Sub)
        Dim sent = StoreRows("BONonOmnibus").Where(Function(r) Convert.ToString(r("remark")) = remark).ToArray()
        ' An array of one: a single row reached the store, with the rate divided once.
        Assert.Equal({0.0365D}, sent.Select(Function(r) CDec(r("rate"))).ToArray())
        IO.File.Delete(file)
    End Sub

    ' CASH > Placement Entry > Edit: the placements of a day listed and the listing closed with its
    ' close box, not Edit, the screen loads none of them.
    <Fact>
    Public Sub PlacementListingClosedWithoutEditLoadsNoPlacement()
        SignIn()
        Dim dealt As String = "PLC" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim tradeDate As Date = AppServer.Calendar.BizDate(0, 0).AddDays(-45)
        ' Inserted straight into the store with an id unique to this run, so the listing has a
        ' known deal to show; it is deleted in Finally.
        AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", dealt, "qTrnCode", "FP", "qFundCode", "FUND01", "qStockCode", "FDP*MYR*CPP5", "qCPCode", "CPP5", "SettCurrency", "MYR", "qBankAccNo", "BANKAC01",
                               "TradeDate", tradeDate, "MaturityDate", tradeDate.AddDays(30), "TranYTM", 0.03, "UnitFaceValue", 200000, "Interest", 0, "CshTrnAccruedValuation", 0, "CustodianCode", "CUST01")
        Dim uc As New ObreRo.UCRCBoCashDealEntry
        Dim listed As List(Of String) = Nothing, loaded As String = Nothing
        Try
            OpenTab(uc, "Placement Entry", Sub()
                                               ' Set up before Edit is pressed. The callback lists
                                               ' the day's deals and then closes the form with
                                               ' Close, not with its Edit button.
                                               WhenShown(Of ObreRo.FormRPCashTranListing)(Sub(f)
                                                                                              Find(Of DateEdit)(f, "dtTradeDate").DateTime = tradeDate
                                                                                              Find(Of LookUpEdit)(f, "cmbFundCode").EditValue = "FUND01"
                                                                                              Press(f, "btnList")
                                                                                              listed = ListedIn(Find(Of GridControl)(f, "gcCshTrn"), "qEventTrxID")
                                                                                              f.Close()
                                                                                          End Sub)
                                               Press(uc, "btnEdit")
                                               ' txtTrnID stays empty because closing the listing
                                               ' hands no deal back.
                                               loaded = Find(Of TextEdit)(uc, "txtTrnID").Text
                                           End Sub)
        Finally
            AppServer.Store.Delete("BoCshEventTrn", "qEventTrxID", dealt)
        End Try
        Assert.Contains(dealt, listed)
        Assert.Equal("", loaded)
    End Sub

    ' PORTFOLIO > Cash Deal Entry: a placement filled in and answered No at Save's question stays on the
    ' screen as entered, and nothing reaches the server.
    <Fact>
    Public Sub CashDealEntryKeepsThePlacementEnteredWhenSaveIsAnsweredNo()
        SignIn()
        Dim uc As New ObreRo.UCRCBoCashDealEntry
        Dim remark As String = "S5A kept " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim kept As String = Nothing
        OpenTab(uc, "Placement Entry", Sub()
                                           Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND01")
                                           Find(Of ComboBoxEdit)(uc, "CmdTranCode").SelectedIndex = 1
                                           PickFromList(uc, "CmbFI", "CPP5", Controls.ButtonPredefines.Combo)
                                           PickFromList(uc, "cmbMMType", "FDP", Controls.ButtonPredefines.Combo)
                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSettCur").SetMyValue("MYR")
                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSourceBankAcc").SetMyValue("S5A-ACC-01")
                                           Find(Of DateEdit)(uc, "dtTradeDate").DateTime = bizDate
                                           Find(Of DateEdit)(uc, "dtMaturityDate").DateTime = bizDate.AddDays(30)
                                           Find(Of CalcEdit)(uc, "calcIntRate").EditValue = 3.65D
                                           Find(Of TextEdit)(uc, "txtAmount").Text = "1000000"
                                           Find(Of RichTextBox)(uc, "rtbRemarks").Text = remark
                                           ' Queued so that Save's question is answered No.
                                           Answers.Enqueue(DialogResult.No)
                                           Press(uc, "btnSave")
                                           ' Both fields are read after the refused save, unlike
                                           ' the Yes case, where the amount is emptied.
                                           kept = Find(Of TextEdit)(uc, "txtAmount").Text & " " & Find(Of RichTextBox)(uc, "rtbRemarks").Text
                                       End Sub)
        Assert.Equal("1000000 " & remark, kept)
        Assert.DoesNotContain(StoreRows("BoCshEventTrn"), Function(r) Convert.ToString(r("Remarks")) = remark)
    End Sub

    ' PORTFOLIO > Cash Deal Entry: a cash reversal started elsewhere completes while a placement is being
    ' entered here; the entries typed stay on the screen.
    <Fact>
    Public Sub CashDealEntryKeepsTheEntriesTypedWhenAReversalElsewhereCompletes()
        SignIn()
        Dim uc As New ObreRo.UCRCBoCashDealEntry
        Dim remark As String = "S5A typed " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim kept As String = Nothing, completed As Boolean = False
        ' Sets a local flag that the wait loop below reads.
        Dim onCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs) = Sub(s, e) completed = True
        OpenTab(uc, "Placement Entry", Sub()
                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND01")
                                           Find(Of TextEdit)(uc, "txtAmount").Text = "250000"
                                           Find(Of RichTextBox)(uc, "rtbRemarks").Text = remark
                                           ' Added before the call starts, so a completion raised
                                           ' straight away is not missed.
                                           AddHandler FendarenServiceRef.FendarenServices.CashService.ReverseCashMultipleEventCompleted, onCompleted
                                           Try
                                               ' Reverses an id unrelated to this screen, standing
                                               ' for work started elsewhere.
                                               FendarenServiceRef.FendarenServices.CashService.ReverseCashMultipleEventAsync("S5A-ELSEWHERE", False, False)
                                               Dim waited As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
                                               ' Completed is raised through the UI thread's
                                               ' synchronization context, so DoEvents must pump
                                               ' messages for it to arrive. The 20-second cap makes
                                               ' a missing completion fail the assert instead of
                                               ' hanging.
                                               While Not completed AndAlso waited.ElapsedMilliseconds < 20000
                                                   Application.DoEvents()
                                                   Threading.Thread.Sleep(20)
                                               End While
                                           Finally
                                               ' Removed in Finally so the handler does not stay on
                                               ' the shared service for later tests.
                                               RemoveHandler FendarenServiceRef.FendarenServices.CashService.ReverseCashMultipleEventCompleted, onCompleted
                                           End Try
                                           kept = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").Text & " " & Find(Of TextEdit)(uc, "txtAmount").Text & " " & Find(Of RichTextBox)(uc, "rtbRemarks").Text
                                       End Sub)
        ' False here means the 20 seconds ran out without a completion.
        Assert.True(completed)
        Assert.Equal("FUND01 250000 " & remark, kept)
    End Sub
End Class
