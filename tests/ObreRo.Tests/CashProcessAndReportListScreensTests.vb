' The Norrotor Cash Process and Report Listing screens, created as their ribbon handlers create
' them, against the application server stand-in.
Public Class CashProcessAndReportListScreensTests

    ' Types text into a look-up editor and leaves it, as a user does (a value the list lacks goes to ProcessNewValue).
    Private Shared Sub TypeInto(ByVal editor As DevExpress.XtraEditors.LookUpEdit, ByVal text As String)
        ' The look-up editor is driven through the first ComboBox among its child controls, and
        ' First throws if the editor has none.
        Dim inner = editor.Controls.OfType(Of ComboBox)().First()
        inner.Text = text
        ' Setting the inner text alone does not reach the editor. The non-public CommitText of
        ' LookUpEditBase is called by reflection to commit the text, as leaving the field does. If
        ' the method cannot be found, GetMethod returns Nothing and the Invoke call throws.
        GetType(DevExpress.XtraEditors.LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(editor, Nothing)
    End Sub

    Private Shared Function Listed(ByVal list As DevExpress.XtraEditors.ListBoxControl, ByVal column As String) As List(Of String)
        ' Reads the list's bound DataTable rather than its displayed items, in row order. A
        ' non-DataTable source fails the cast, and a DBNull cell comes back as an empty string.
        Return CType(list.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(column).ToString()).ToList()
    End Function

    <Fact>
    Public Sub ReportListingSavesANewGroupOfReportsListsItAgainAndRemovesIt()
        SignIn()
        Dim UC As New ObreRo.UCRRReportListSetting
        ' Six hex digits of a new Guid make the title unique to this run, so the title filters
        ' below cannot match groups saved by earlier runs.
        Dim title As String = "S6F Group " & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' These are filled inside the OpenTab lambda and asserted only after the tab has closed.
        Dim groupIds As String() = Nothing, reloaded As List(Of String) = Nothing, ungroupedAfter As List(Of String) = Nothing
        Dim tree = AppServer.Store.Table("_ReportWizardTree")
        OpenTab(UC, "Report Setting", Sub()
                                          Dim cmb = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbRepID")
                                          Dim left = Find(Of DevExpress.XtraEditors.ListBoxControl)(UC, "ListUnGroup")
                                          Dim right = Find(Of DevExpress.XtraEditors.ListBoxControl)(UC, "ListGroup")
                                          Press(UC, "btnNew")
                                          ' Nothing chosen on the right yet: Remove refuses.
                                          Press(UC, "BtnRemove")
                                          ' At this point the refusal must be the only message
                                          ' recorded.
                                          Assert.Single(Messages)
                                          ' A title no group has: the screen offers to create it.
                                          Answers.Enqueue(DialogResult.Yes)
                                          ' The title is not in the list, so committing it raises
                                          ' the create prompt, which the queued Yes answers. Index
                                          ' 0 is then picked, and the description box must show
                                          ' the typed title.
                                          TypeInto(cmb, title)
                                          cmb.ItemIndex = 0
                                          Assert.Equal(title, Find(Of DevExpress.XtraEditors.TextEdit)(UC, "txtDesc").Text)
                                          For Each repId In {"crS6FFundCashBalance", "crS6FBankReconciliation"}
                                              ' The item is selected by its position in the left
                                              ' list's bound table, so the selection index follows
                                              ' the table's row order.
                                              left.SelectedIndex = Listed(left, "qRepID").IndexOf(repId)
                                              Press(UC, "BtnAdd")
                                          Next
                                          ' The right list keeps the order in which the reports
                                          ' were added.
                                          Assert.Equal({"crS6FFundCashBalance", "crS6FBankReconciliation"}, Listed(right, "AWT_AW_ID"))
                                          Answers.Enqueue(DialogResult.Yes)
                                          Press(UC, "btnSave")
                                          ' The saved group row is found in the tree table by its
                                          ' title, before the group is deleted further down.
                                          groupIds = tree.Select("AWT_Title = '" & title & "'").Select(Function(r) r("AWT_ID").ToString()).ToArray()
                                          ' The group saved is offered again, and picking it lists its reports.
                                          cmb.PerformClick(cmb.Properties.Buttons(0))
                                          ' The group is picked by its AWT_ID, taken from the row
                                          ' whose title matches.
                                          cmb.EditValue = CType(cmb.Properties.DataSource, DataTable).Select("AWT_Title = '" & title & "'")(0)("AWT_ID")
                                          reloaded = Listed(right, "AWT_AW_ID")
                                          ungroupedAfter = Listed(left, "qRepID")
                                          Answers.Enqueue(DialogResult.Yes)
                                          Press(UC, "btnDelete")
                                      End Sub)
        ' Exactly one tree row may carry the title; Assert.Single also hands back that row's id
        ' for the check below.
        Dim groupId As String = Assert.Single(groupIds)
        ' Sorted before comparing, so the order in which the reloaded reports are listed does not
        ' matter.
        Assert.Equal({"crS6FBankReconciliation", "crS6FFundCashBalance"}, reloaded.OrderBy(Function(x) x).ToArray())
        Assert.DoesNotContain("crS6FFundCashBalance", ungroupedAfter)
        ' Removed: neither the group nor its members stay in the tree.
        Assert.Empty(tree.Select("AWT_ID = '" & groupId & "' OR AWT_AWT_ID = '" & groupId & "'"))
        ' Confirmations answered from Answers count among the messages, as does the refusal at the
        ' start.
        Assert.Equal(6, Messages.Count)
    End Sub

    ' A workbook of one sheet of that name: the text in A1, the rows from firstRow on (Nothing leaves a cell empty).
    Private Shared Sub WriteSheet(ByVal path As String, ByVal sheetName As String, ByVal a1 As String, ByVal firstRow As Integer, ByVal rows As Object()())
        ' Builds the workbook through Excel automation, so Excel must be installed where the tests
        ' run.
        Dim excel As New Microsoft.Office.Interop.Excel.Application
        Dim book = excel.Workbooks.Add()
        Dim sheet = book.Worksheets(1)
        sheet.Name = sheetName
        ' A1 is written first, so a row placed at firstRow 1 overwrites it.
        sheet.Cells(1, 1).Value = a1
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                ' Row r goes to sheet row firstRow + r, and element c to column c + 1. For
                ' example, with firstRow 11, rows(1)(2) lands in C12. Nothing elements are skipped
                ' and stay blank.
                If rows(r)(c) IsNot Nothing Then sheet.Cells(firstRow + r, c + 1).Value = rows(r)(c)
            Next
        Next
        book.SaveAs(path)
        ' The book is closed without a save prompt, and Quit ends the Excel instance started
        ' above.
        book.Close(False)
        excel.Quit()
    End Sub

    <Fact>
    Public Sub NorrotorCashProcessImportsPlacementsAndTodaysMaturitiesAndUploadsThem()
        SignIn()
        ' Both file names carry the business date as yyyyMMdd in the invariant culture, the date
        ' the import looks for.
        Dim biz As Date = AppServer.Calendar.BizDate(0, 0)
        Dim today As String = biz.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
        ' A fresh temp folder for each run. The trailing slash lets file names be appended with a
        ' plain concatenation.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "s6f-xenos-" & Guid.NewGuid().ToString("N").Substring(0, 6)) & "/"
        IO.Directory.CreateDirectory(folder)
        ' Placements, sheet DealTick from row 11: fund, bank, tenor, rate %, deal, value and maturity dates, currency, principal, interest, remarks, -, flag.
        WriteSheet(folder & "DealTick-" & today & ".xlsx", "DealTick", "Deal ticket", 11, {
            New Object() {"FUND01", "S6F-CP-MBB", 30, 3.5, biz, biz, biz.AddDays(30), "MYR", 1000000, 2876.71, "new", Nothing, "N"},
            New Object() {"FUND02", "S6F-CP-CIMB", 7, 3.25, biz, biz, biz.AddDays(7), "MYR", 500000, 311.64, Nothing, Nothing, "M"}})
        ' Maturities, sheet null after a "Fund Code" header: fund, -, account, -, counterparty, -, currency, trade, value and maturity dates, principal, -, rate, interest, remarks, -, -, flag.
        WriteSheet(folder & "DEPOLOANQUERYDISPATCH-" & today & ".xlsx", "null", "Fund Code", 2, {
            New Object() {"FUND01", Nothing, "ACC1", Nothing, "S6F-CP-MBB", Nothing, "MYR", "20261101", "20261101", today, 1000000, Nothing, 3.5, 2876.71, "first"},
            New Object() {"FUND02", Nothing, "ACC2", Nothing, "S6F-CP-CIMB", Nothing, "MYR", "20261102", "20261102", today, 500000, Nothing, 3.25, 1335.62, Nothing, Nothing, Nothing, "C"},
            New Object() {"FUND01", Nothing, "ACC1", Nothing, "S6F-NO-SUCH-CP", Nothing, "MYR", "20261103", "20261103", today, 250000, Nothing, 3, 616.44}})
        ' The stored maturity-folder setting. The test changes it and the Finally block blanks it
        ' again.
        Dim setting = AppServer.Store.Table("_Setting").Select("S_Name = 'XenosCashMaturityPath'")(0)
        Dim ucTemp As New ObreRo.UCRPCshNorrotorCashProcess
        Dim placed As DataTable = Nothing, matured As DataTable = Nothing, log As List(Of String) = Nothing
        Try
            OpenTab(ucTemp, "Norrotor Cash Process Screen", Sub()
                                                                ' No maturity folder set: the maturity import stops.
                                                                setting("S_Value") = ""
                                                                ' The folder is chosen again before each import.
                                                                ChooseFolder(folder)
                                                                Press(ucTemp, "btnImport")
                                                                ' Messages.Single also requires the stop message to
                                                                ' be the only message raised by the first import.
                                                                Assert.StartsWith("STOP!", Messages.Single())
                                                                setting("S_Value") = folder
                                                                ChooseFolder(folder)
                                                                Press(ucTemp, "btnImport")
                                                                ' The bound tables are captured inside the tab and
                                                                ' checked after it closes.
                                                                placed = CType(Find(Of DevExpress.XtraGrid.GridControl)(ucTemp, "GCUpload").DataSource, DataTable)
                                                                matured = CType(Find(Of DevExpress.XtraGrid.GridControl)(ucTemp, "gcXenosMaturity").DataSource, DataTable)
                                                                Press(ucTemp, "btnUpload")
                                                                log = Find(Of DevExpress.XtraEditors.ListBoxControl)(ucTemp, "lbMsg").Items.Cast(Of Object).Select(Function(x) x.ToString()).ToList()
                                                            End Sub)
        Finally
            ' Runs even when a step inside the tab throws, so the setting is reset and the files
            ' are removed either way.
            setting("S_Value") = ""
            IO.Directory.Delete(folder, True)
        End Try
        ' Rates are entered as percentages and stored as fractions, so 3.5 becomes 0.035.
        ' Counterparties are mapped to codes: S6F-CP-MBB to BNK01 and S6F-CP-CIMB to CPP5. Flags N
        ' and M come from the last column.
        Assert.Equal({"FUND01|BNK01|N|0.035|30", "FUND02|CPP5|M|0.0325|7"},
                     placed.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("qFundCode"), r("qCPCode"), r("Flag"), r("InterestRate"), r("Tenor"))).ToArray())
        ' The maturity row with an unknown counterparty is refused; the others are listed with their mapped codes.
        Assert.Contains("Invalid Counter Party", Messages)
        ' The FUND01 row has no flag cell and is expected with flag M. The FUND02 row keeps its C.
        ' Only the two rows with known counterparties appear.
        Assert.Equal({"FUND01|BNK01|M|1000000|0.035", "FUND02|CPP5|C|500000|0.0325"},
                     matured.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("qFundCode"), r("qCPCode"), r("Flag"), r("UnitFaceValue"), r("InterestRate"))).ToArray())
        ' Both uploads report two records each: the two placements, and the two maturities that
        ' passed the counterparty check.
        Assert.Contains("System successfully processed 2 placements (local)", log)
        Assert.Contains("System successfully processed XENOS Maturity 2 records", log)
    End Sub

    ' A maturity sheet with a report date above its "Fund Code" header and its dates in date cells:
    ' today's maturity is listed.
    <Fact>
    Public Sub NorrotorCashProcessListsATodaysMaturityGivenInDateCells()
        SignIn()
        Dim biz As Date = AppServer.Calendar.BizDate(0, 0)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "s6f-xenos-" & Guid.NewGuid().ToString("N").Substring(0, 6)) & "/"
        IO.Directory.CreateDirectory(folder)
        ' With A1 left empty and firstRow 1, the business date overwrites A1 as a date cell. The
        ' "Fund Code" header goes to A2, and the maturity row to row 3, with its dates as Date
        ' values rather than text.
        WriteSheet(folder & "DEPOLOANQUERYDISPATCH-" & biz.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & ".xlsx", "null", "", 1, {
            New Object() {biz},
            New Object() {"Fund Code"},
            New Object() {"FUND01", Nothing, "ACC1", Nothing, "S6F-CP-MBB", Nothing, "MYR", biz.AddDays(-30), biz.AddDays(-30), biz, 1000000, Nothing, 3.5, 2876.71, "first"}})
        Dim setting = AppServer.Store.Table("_Setting").Select("S_Name = 'XenosCashMaturityPath'")(0)
        Dim ucTemp As New ObreRo.UCRPCshNorrotorCashProcess
        Dim matured As DataTable = Nothing
        Try
            OpenTab(ucTemp, "Norrotor Cash Process Screen", Sub()
                                                                ' The folder is set directly, and no folder is
                                                                ' chosen in this test.
                                                                setting("S_Value") = folder
                                                                ' With the placement import unticked, only the
                                                                ' maturity file is needed.
                                                                Find(Of DevExpress.XtraEditors.CheckEdit)(ucTemp, "cePlacement").Checked = False
                                                                Press(ucTemp, "btnImport")
                                                                matured = CType(Find(Of DevExpress.XtraGrid.GridControl)(ucTemp, "gcXenosMaturity").DataSource, DataTable)
                                                            End Sub)
        Finally
            setting("S_Value") = ""
            IO.Directory.Delete(folder, True)
        End Try
        ' MaturityDate is compared as yyyyMMdd against the business date with its time part
        ' removed.
        Assert.Equal({"FUND01|BNK01|1000000|" & biz.Date.ToString("yyyyMMdd")},
                     matured.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("qFundCode"), r("qCPCode"), r("UnitFaceValue"), CDate(r("MaturityDate")).ToString("yyyyMMdd"))).ToArray())
    End Sub

End Class
