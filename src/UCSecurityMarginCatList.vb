' Lists security margin category rows (date, stock code, stock name, category, currency, limit) in
' a shared grid control and lets the user add, edit, delete and bulk-upload them. Grid toolbar
' events reach the handlers below, which either open FormSecurityMarginCat as a modal dialog or
' call the RadarStock service, and each of them ends by calling FillGrid to reload the whole list.
' The upload path reads the active worksheet of a chosen workbook, validates it row by row, checks
' its codes against three lookup tables and only then sends every row to the service in one call.
' Each event handler and FillGrid passes exceptions to the "PresentationPolicy" exception policy
' and rethrows only when the policy returns True.
Imports FendarenCommonLib.ISG_Exception
Imports ObreRo.MainMdl
Imports FendarenServiceRef

Public Class UCSecurityMarginCatList
    ''' <summary>
    ''' Sets the grid title and the two button captions from MYLanguage, so all visible text follows
    ''' the current language resources.
    ''' </summary>
    Private Sub ApplyUIText()
        GridUC1._Title = MYLanguage.Hdr_MarginCat

        'Form Header
        BtnUploadFile.Text = MYLanguage.Btn_GetUploadFile
        BtnUpload.Text = MYLanguage.Btn_UploadS
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Must run after InitializeComponent, because GridUC1 and both buttons are created there
        ' and would still be Nothing before it.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub UCSecurityMarginCatList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The field names must match the column names returned by the query in FillGrid,
            ' because the grid binds by name. The handlers also read "HistoryDate", "qStockCode",
            ' "StockCategory" and "Currency" back from the focused row by these same names.
            GridUC1._AddColumn(MYLanguage.Col_HistoryDate, "HistoryDate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_StockCode, "qStockCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_StockName, "StockName", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Category, "StockCategory", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Currency, "Currency", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_MaxLimit, "Limit", 100, True)

            ' Hides the toolbar item at index 8 of the grid's toolbar before the first load.
            GridUC1._ToolBar.Items(8).Visible = False
            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            ' A negative handle means no data row is focused, so the handler does nothing.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then

                ' The prompt shows the four values that together identify the record: date, stock
                ' code, category and currency. The service call below deletes by these same four
                ' values.
                If MessageBox.Show(MYLanguage.Str_DeleteRequest + " - Date = " + GridUC1._GridView.GetFocusedRowCellValue("HistoryDate") + " and " + MYLanguage.Str_StockCode + " = " + GridUC1._GridView.GetFocusedRowCellValue("qStockCode").ToString + " and " + MYLanguage.Str_Category + " = " + GridUC1._GridView.GetFocusedRowCellValue("StockCategory").ToString + " and " + MYLanguage.Str_Currency + " = " + GridUC1._GridView.GetFocusedRowCellValue("Currency").ToString + ")?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    Dim ds As New RS_RadarStock.dsSDFEquity.aaAAASecurityMarginCatSdfDataTable
                    ' Deletes by the composite key taken from the focused row, then reloads the
                    ' grid so the removed row disappears.
                    FendarenServices.RadarStockService.DeleteMarginByDateStockNCat(GridUC1._GridView.GetFocusedRowCellValue("HistoryDate"), GridUC1._GridView.GetFocusedRowCellValue("qStockCode").ToString, GridUC1._GridView.GetFocusedRowCellValue("StockCategory").ToString, GridUC1._GridView.GetFocusedRowCellValue("Currency"))
                    FillGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            If Not GridUC1._GridView.FocusedRowHandle < 0 Then

                ' Passes the focused row's four key values to the edit form. ShowDialog blocks
                ' until the form closes, so the FillGrid call after it shows any saved change.
                Dim mycollec As FormSecurityMarginCat = New FormSecurityMarginCat(GridUC1._GridView.GetFocusedRowCellValue("HistoryDate"), GridUC1._GridView.GetFocusedRowCellValue("qStockCode").ToString, GridUC1._GridView.GetFocusedRowCellValue("StockCategory").ToString, GridUC1._GridView.GetFocusedRowCellValue("Currency").ToString)
                mycollec.ShowDialog()
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            ' A new record starts from the business date returned by GetBoBizDate(0, 0) and empty
            ' strings for stock code, category and currency.
            Dim mycollec As FormSecurityMarginCat = New FormSecurityMarginCat(FendarenServices.UtilityService.GetBoBizDate(0, 0), "", "", "")
            mycollec.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every margin category row with a LEFT JOIN, so a row whose stock code has no match
    ''' in the security table still appears, with an empty StockName. It keeps the focused row
    ''' position across the reload where possible.
    ''' </summary>
    Private Sub FillGrid()
        Try
            Dim dtTemp As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
            dtTemp = FendarenServices.UtilityService.GetDynamicData("SELECT mc.HistoryDate,mc.qStockCode,s.StockName,mc.StockCategory,mc.Currency,mc.Limit FROM aaAAASecurityMarginCatSdf mc LEFT JOIN aaAAASecuritySdf s ON mc.qstockcode = s.qstockcode")
            ' The handle is read before the data source is replaced, because rebinding can move
            ' the focus.
            Dim i As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dtTemp
            If i >= 0 Then
                Try
                    ' Any exception while restoring the old position is ignored, so the refresh
                    ' itself still completes.
                    GridUC1._GridView.FocusedRowHandle = i
                Catch ex As Exception

                End Try

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnUploadFile_Click(sender As Object, e As EventArgs) Handles BtnUploadFile.Click
        Try

            ' The file path is built from this local report directory, where the downloaded
            ' template is expected to be found.
            Dim directory As String = getLocalReportDirectory()

            DownloadExcelFileFromServerFolder("Margin Category Batch Upload.xlsx")
            Dim ReportFlnm As String = directory & "\Margin Category Batch Upload.xlsx"
            Dim err As String = ""

            ' CheckFileAccess with "R" fills err on failure; the message is shown and Excel is not
            ' started.
            If Not CheckFileAccess(ReportFlnm, "R", err) Then

                MessageBox.Show(err, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Starts a visible Excel instance through COM interop, opens the template and leaves
            ' it open for the user to fill in. The Excel process is not closed here.
            Dim ExcelApp As New Microsoft.Office.Interop.Excel.Application()
            ExcelApp.Workbooks.Open(ReportFlnm)
            ExcelApp.Visible = True
            ExcelApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnUpload_Click(sender As Object, e As EventArgs) Handles BtnUpload.Click
        Try
            ' The Using block disposes the workbook on every exit, including each Exit Sub below.
            Using myworkbook As New DevExpress.Spreadsheet.Workbook
            Dim i As Integer

            Dim opd As New OpenFileDialog
            opd.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is loaded.
            If Not opd.FileName = "" Then

                Dim filepath As String = opd.FileName
                Dim dtTmp As New RS_RadarStock.dsSDFEquity.aaAAASecurityMarginCatSdfDataTable
                myworkbook.LoadDocument(filepath)
                ' The workbook culture is set to the current culture so that cell display text
                ' matches what IsDate and Integer.TryParse expect below.
                myworkbook.Options.Culture = Globalization.CultureInfo.CurrentCulture

                Dim lRowEnd As Integer = 0
                Dim lcolStart As Integer = 0
                Dim lColFind As Integer = 1
                Dim lRowFind As Integer = 1
                Dim searchOptions As DevExpress.Spreadsheet.SearchOptions = New DevExpress.Spreadsheet.SearchOptions
                searchOptions.SearchBy = DevExpress.Spreadsheet.SearchBy.Columns
                searchOptions.SearchIn = DevExpress.Spreadsheet.SearchIn.ValuesAndFormulas
                searchOptions.MatchEntireCellContents = True

                ' Row indexes are zero-based, so index 0, the first sheet row, is skipped.
                ' Example: if column A has text at indexes 1 to 3 and index 4 is blank, the loop
                ' stops at 4, lRowEnd is 4 and indexes 1 to 3 (sheet rows 2 to 4) are processed.
                ' If index 1 is already blank, lRowEnd equals lcolStart and the no-data message is
                ' shown.
                lcolStart = 1
                lRowFind = lcolStart
                ' Scanning stops at the first blank cell in column A, so any rows after a gap are
                ' ignored.
                While myworkbook.Worksheets.ActiveWorksheet.Columns("A").Item(lRowFind).DisplayText.Trim.ToString <> ""
                    lRowFind = lRowFind + 1
                End While
                lRowEnd = lRowFind

                If lRowEnd = lcolStart Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_NoDataFound)
                    Exit Sub
                End If

                Dim dtStock As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                dtStock = FendarenServices.UtilityService.GetDynamicData("select qStockCode from aaAAASecuritySdf")
                Dim dtCat As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                dtCat = FendarenServices.UtilityService.GetDynamicData("select StockCategory from aaAAAMarginCatSdf")
                Dim dtCur As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                dtCur = FendarenServices.UtilityService.GetDynamicData("select Currency=qCurrencyCode from aaAAACurrencySdf")

                Dim myDt As New DataTable
                myDt.Columns.Add("RowNum", GetType(Long))
                myDt.Columns.Add("HistoryDate", GetType(Date))
                myDt.Columns.Add("qStockCode", GetType(String))
                myDt.Columns.Add("StockCategory", GetType(String))
                myDt.Columns.Add("Currency", GetType(String))
                myDt.Columns.Add("Limit", GetType(Integer))

                ' The first row that fails either check aborts the whole upload before anything is
                ' sent. The row is reported as j + 1, the row number the user sees in the sheet.
                For j As Integer = lcolStart To lRowEnd - 1 Step +1
                    'Validate HistoryDate
                    If Not IsDate(myworkbook.Worksheets.ActiveWorksheet.Columns.Item("A").Item(j).DisplayText.Trim.ToString) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Please make sure History Date (row :" & (j + 1).ToString & ") is in Date Format")
                        Exit Sub
                    End If

                    'Validate Limit
                    Dim limit As Integer
                    ' NumberStyles.Number accepts thousands separators of the current culture. A
                    ' value with a non-zero fractional part fails to parse as an Integer.
                    If Not Integer.TryParse(myworkbook.Worksheets.ActiveWorksheet.Columns.Item("E").Item(j).DisplayText, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, limit) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Please make sure Limit (row :" & (j + 1).ToString & ") is in Number Format")
                        Exit Sub
                    End If

                    ' RowNum keeps the sheet row number for the error lists below. Columns B, C
                    ' and D supply stock code, category and currency as trimmed display text.
                    myDt.Rows.Add(j + 1, CDate(myworkbook.Worksheets.ActiveWorksheet.Columns.Item("A").Item(j).DisplayText.Trim.ToString), myworkbook.Worksheets.ActiveWorksheet.Columns.Item("B").Item(j).DisplayText.Trim.ToString, myworkbook.Worksheets.ActiveWorksheet.Columns.Item("C").Item(j).DisplayText.Trim.ToString, myworkbook.Worksheets.ActiveWorksheet.Columns.Item("D").Item(j).DisplayText.Trim.ToString, limit)
                Next

                ' Collects every row whose stock code is absent from the security table, so that
                ' all bad rows are reported in one message, such as "3 - Stock Code:  X, 7 - Stock
                ' Code:  Y".
                Dim StockCodeNoValidMatchingMargin = From table1 In myDt
                                                Where Not dtStock.Any(Function(table2) table1.Field(Of String)("qStockCode") = table2.Field(Of String)("qStockCode"))
                                                Select table1

                Dim dtStockTmp As New DataTable
                ' The Count check is needed because CopyToDataTable throws on an empty sequence.
                If StockCodeNoValidMatchingMargin.Count > 0 Then
                    dtStockTmp = StockCodeNoValidMatchingMargin.CopyToDataTable().DefaultView.ToTable(False, "qStockCode", "RowNum")
                End If

                If dtStockTmp.Rows.Count > 0 Then
                    Dim StockCode As String = ""
                    For i = 0 To dtStockTmp.Rows.Count - 1
                        StockCode = StockCode & dtStockTmp(i).Item("RowNum") & " - Stock Code:  " & dtStockTmp(i).Item("qStockCode") & IIf(i = dtStockTmp.Rows.Count - 1, "", ", ")
                    Next
                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_InvalidStockCode & StockCode)
                    Exit Sub
                End If

                ' Applies the same check to categories, comparing them against the margin category
                ' table.
                Dim CatNoValidMatchingMargin = From table1 In myDt
                                                Where Not dtCat.Any(Function(table2) table1.Field(Of String)("StockCategory") = table2.Field(Of String)("StockCategory"))
                                                Select table1

                Dim dtCatTmp As New DataTable
                If CatNoValidMatchingMargin.Count > 0 Then
                    dtCatTmp = CatNoValidMatchingMargin.CopyToDataTable().DefaultView.ToTable(False, "StockCategory", "RowNum")
                End If

                If dtCatTmp.Rows.Count > 0 Then
                    Dim Cat As String = ""
                    For i = 0 To dtCatTmp.Rows.Count - 1
                        Cat = Cat & dtCatTmp(i).Item("RowNum") & " - Category:  " & dtCatTmp(i).Item("StockCategory") & IIf(i = dtCatTmp.Rows.Count - 1, "", ", ")
                    Next
                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_InvalidCategory & Cat)
                    Exit Sub
                End If

                ' Applies the same check to currencies. The lookup query aliases qCurrencyCode as
                ' Currency so that the same field name can be compared.
                Dim CurNoValidMatchingMargin = From table1 In myDt
                                                Where Not dtCur.Any(Function(table2) table1.Field(Of String)("Currency") = table2.Field(Of String)("Currency"))
                                                Select table1

                Dim dtCurTmp As New DataTable
                If CurNoValidMatchingMargin.Count > 0 Then
                    dtCurTmp = CurNoValidMatchingMargin.CopyToDataTable().DefaultView.ToTable(False, "Currency", "RowNum")
                End If

                If dtCurTmp.Rows.Count > 0 Then
                    Dim Cur As String = ""
                    For i = 0 To dtCurTmp.Rows.Count - 1
                        Cur = Cur & dtCurTmp(i).Item("RowNum") & " - Currency:  " & dtCurTmp(i).Item("Currency") & IIf(i = dtCurTmp.Rows.Count - 1, "", ", ")
                    Next
                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_InvalidCurrencyCode & Cur)
                    Exit Sub
                End If

                ' Builds typed rows from the validated data and stamps each one with the current
                ' user's ID and the date from g_dtSysNow, which is called once per row.
                For i = 0 To myDt.Rows.Count - 1


                    Dim dr As RS_RadarStock.dsSDFEquity.aaAAASecurityMarginCatSdfRow = dtTmp.NewRow
                    dr("HistoryDate") = myDt(i).Item("HistoryDate")
                    dr("qStockCode") = myDt(i).Item("qStockCode")
                    dr("StockCategory") = myDt(i).Item("StockCategory")
                    dr("Currency") = myDt(i).Item("Currency")
                    dr("Limit") = myDt(i).Item("Limit")
                    dr("KeyInBy") = SecurityManager.CurrentUser.U_ID
                    dr("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow()
                    dtTmp.Rows.Add(dr)
                Next
                ' All rows go to the service in a single call, and only after all three lookup
                ' checks have passed.
                FendarenServices.RadarStockService.UpdateSecurityMarginCat(dtTmp)
                MessageBox.Show(MYLanguage.Stt_Save, MYLanguage.Stt_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillGrid()

            End If
            End Using
        Catch ex As Exception
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
