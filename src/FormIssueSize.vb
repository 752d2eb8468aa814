' Maintains issue-size records per stock code and history date in a DevExpress grid bound to the
' shared table DTIssueSize, which is filled by a server search, an Excel import or rows typed in
' by hand. Search loads one stock code's records for the date range and enables Save. Import and
' the combo's list button leave Save disabled, and that disabled state tells BtnSave_Click to
' delete clashing server records for new rows before checking for duplicates. Saving sends the
' whole table to the service and then resets the form to the business date.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Forms
Imports File = Microsoft.Office.Interop.Excel

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP.dsSDFCP
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Public Class FormIssueSize
    ''' <summary>
    ''' Business date from the utility service, read once when the form is created. It seeds both
    ''' date pickers on load and again after each save or discard.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Table shared by every step. Search and import replace it, AddNewGridRow reloads it from the
    ''' grid's DataSource, and save and delete act on whichever instance is current.
    ''' </summary>
    Private DTIssueSize As aaAAAIssueSizeSdfDataTable = New aaAAAIssueSizeSdfDataTable
    ''' <summary>
    ''' Win32 call that returns the id of the process owning a window handle; the import uses it to
    ''' find and kill the Excel process it started.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    ''' <summary>
    ''' Dispatches on the upper-cased control name, so only the stock code combo is loaded and any
    ''' other control is ignored. v_sKey, when given, is the typed text used to filter the list.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    Call QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or only handled; every
            ' handler in this form follows the same pattern.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Handlers are attached after InitializeComponent because the combo only exists once the
        ' designer code has run.
        AddHandler CmbStockCode.ButtonPressed, AddressOf Me.ComboControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf Me.RomboControl_ProcessNewValue
    End Sub
    Private Sub ApplyUIText()
        ' Every visible caption, column header and super tip comes from the language resource, so
        ' no text is hard-coded in the layout.
        LabelControl1.Text = MYLanguage.Lbl_StockCode
        LabelControl2.Text = MYLanguage.Lbl_StartDate
        LabelControl3.Text = MYLanguage.Lbl_EndDate
        BtnSearch.Text = MYLanguage.Btn_Search
        BtnSave.Text = MYLanguage.Btn_Save
        grpFilter.Text = MYLanguage.Hdr_StockCodenIssueSizeDetails
        LblTitle.Text = MYLanguage.Hdr_IssueSize
        Me.Text = MYLanguage.Hdr_IssueSize
        HistoryDate.Caption = MYLanguage.Col_HistoryDate
        qStockCode.Caption = MYLanguage.Col_StockCode
        IssueSize.Caption = MYLanguage.Col_IssueSize
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        dtpStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        BtnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
    ''' <summary>
    ''' The ellipsis button loads the full stock list and opens it. It also disables Save, so that a
    ''' later save removes clashing server records for new rows without asking.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
                BtnSave.Enabled = False
            ElseIf e.Button.Kind = ButtonPredefines.Right Then
                ' The right-arrow button opens the stock wizard modally; the combo is not reloaded
                ' afterwards.
                Dim frmStockWizard As New FormStockWizard
                frmStockWizard.ShowDialog()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub RomboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats Nothing as the empty string, so an
            ' empty entry skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormIssueSize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both pickers start on the business date, giving a one-day search range by default.
            dtpStartDate.DateTime = dtBoBizDate
            dtpEndDate.DateTime = dtBoBizDate
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Insert in the grid adds a row only when a stock code is chosen, because
    ''' AddNewGridRow reads the combo's value for the new row.
    ''' </summary>
    Private Sub GcIndexView_Keyup(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gcIssueSizeView.KeyUp
        Try
            If (e.KeyCode = Keys.Insert) Then
                If (CmbStockCode.EditValue IsNot Nothing) Then
                    AddNewGridRow()
                    e.Handled = True
                Else
                    MessageBox.Show(MYLanguage.Str_StockCodeRequired, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Dim ProcessID As Integer
        Dim hwnd As IntPtr = IntPtr.Zero
        Try
            ' Excel is started through COM interop. Its main window handle is kept so the process
            ' can be found and killed later, including when the import fails.
            Dim appExcel As New File.Application()
            Dim hwnd1 As New IntPtr(CInt(appExcel.Parent.Hwnd))
            hwnd = hwnd1
            Dim xlsfile As New OpenFileDialog()
            ' The grid is rebound to a fresh empty table before the dialog opens, so earlier grid
            ' contents are dropped even if the user cancels.
            DTIssueSize = New aaAAAIssueSizeSdfDataTable
            gcIssueSize.DataSource = DTIssueSize
            xlsfile.ShowDialog()

            ' Cancelling the dialog leaves FileName empty, which skips the import.
            If xlsfile.FileName <> "" Then
                Dim filename As String = xlsfile.FileName
                appExcel.Workbooks.Open(filename)
                Dim sht As String = ""
                Dim dtFlagSheet As Boolean = False
                ' The workbook must contain a sheet named exactly Sheet1; any other workbook is
                ' rejected with an error.
                sht = "Sheet1"
                For x = 1 To appExcel.Sheets.Count
                    If appExcel.Sheets(x).name = sht Then
                        dtFlagSheet = True
                    End If
                Next

                If dtFlagSheet = False Then
                    MessageBox.Show(MYLanguage.Str_InvalidSourceFile, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Row 1 is a header. Reading stops at the first row whose column A is empty, or
                ' after row 10000, so at most 9999 rows are imported.
                For i = 2 To 10000
                    If appExcel.Sheets(sht).Range("A" & i).Value = Nothing Then
                        Exit For
                    Else
                        ' Each sheet row becomes a new grid row. Column A holds the history date,
                        ' B the stock code and C the issue size, and the entry time and user are
                        ' stamped from the server clock and the current user.
                        gcIssueSizeView.AddNewRow()
                        gcIssueSizeView.SetFocusedRowCellValue(HistoryDate, appExcel.Sheets(sht).Range("A" & i).Value)
                        gcIssueSizeView.SetFocusedRowCellValue(qStockCode, appExcel.Sheets(sht).Range("B" & i).Value.ToString())
                        gcIssueSizeView.SetFocusedRowCellValue(IssueSize, appExcel.Sheets(sht).Range("C" & i).Value)
                        gcIssueSizeView.SetFocusedRowCellValue(KeyInDate, FendarenServices.UtilityService.g_dtSysNow())
                        gcIssueSizeView.SetFocusedRowCellValue(KeyInBy, SecurityManager.CurrentUser.U_ID)
                    End If
                Next
                ' Workbooks are closed and Excel is asked to quit, then its process is killed by
                ' id so no Excel instance stays behind.
                appExcel.Workbooks.Close()
                appExcel.Quit()
                GetWindowThreadProcessId(hwnd, ProcessID)
                Process.GetProcessById(ProcessID).Kill() 'Kill Excel Process
                gcIssueSizeView.Focus()
                ' Focus moves off the grid, as BtnSave_Click also does first, so the grid stops
                ' editing before the rows are saved.
                PicHeader.Focus()
                ' The import goes straight into the save flow. Save is still disabled here, so
                ' confirming deletes clashing server records for the imported rows.
                Call Me.BtnSave_Click(sender, e)
            End If
        Catch ex As Exception
            ' On any failure the Excel process is killed through the handle taken at start, before
            ' the policy decides whether to rethrow.
            GetWindowThreadProcessId(hwnd, ProcessID)
            Process.GetProcessById(ProcessID).Kill() 'Kill Excel Process
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' The validation provider must pass first. A non-empty grid is replaced only after
            ' confirmation, because a search discards unsaved rows.
            If dvpIssueSize.Validate Then
                If gcIssueSizeView.RowCount <> 0 Then
                    If MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Call SearchandDisplay()
                    Else
                        Exit Sub
                    End If
                Else
                    Call SearchandDisplay()
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            PicHeader.Focus()
            ' Focus leaves the grid first so the current cell edit is committed. A disabled Save
            ' marks data that came from import or the ellipsis path, so server records clashing
            ' with new rows are deleted up front.
            If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Btn_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If BtnSave.Enabled = False Then
                    EliminateDuplicate()
                End If
                ' Checkduplicate returns False only when clashes remain and the user declines, in
                ' which case nothing is sent.
                If Checkduplicate() Then
                    FendarenServices.SDFCPService.UpdateaaAAAIssueSizeSdf(DTIssueSize)
                    MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gcIssueSize.DataSource = Nothing
                    CmbStockCode.EditValue = Nothing
                    dtpStartDate.DateTime = dtBoBizDate
                    dtpEndDate.DateTime = dtBoBizDate
                    BtnSave.Enabled = False
                End If
            Else
                ' Declining with Save disabled discards the imported or typed rows and resets the
                ' filters. After a search, declining leaves the grid as it is.
                If BtnSave.Enabled = False Then
                    gcIssueSize.DataSource = Nothing
                    CmbStockCode.EditValue = Nothing
                    dtpStartDate.DateTime = dtBoBizDate
                    dtpEndDate.DateTime = dtBoBizDate
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GcIssueSizeView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles gcIssueSizeView.ValidatingEditor
        Dim view As ColumnView = CType(sender, ColumnView)
        ' Columns are looked up by field name, so these checks apply only while that column's
        ' editor is focused.
        Dim clmIssueSize As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("IssueSize")
        Dim clmStockCode As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("qStockCode")
        Dim dtGridIssueSize As DataTable = gcIssueSize.DataSource
        Dim dtStockCode As New GeneralLookUpDataTable
        Try
            'Issue Size Cannot <=0
            If (view.FocusedColumn Is clmIssueSize) Then
                ' Zero is rejected too, which means a row added by AddNewGridRow must have its
                ' size edited before it passes.
                If e.Value <= 0 Then
                    e.Valid = False
                    view.SetColumnError(clmIssueSize, MYLanguage.Str_IssueSizeCannotLessThan0)
                Else
                    ' ClearColumnErrors clears the errors on every column, not only this one.
                    view.ClearColumnErrors()
                End If
            End If

            'StockCode Validation
            If (view.FocusedColumn Is clmStockCode) Then
                ' The code is checked against the security lookup. Single quotes are doubled so
                ' the value stays inside the filter literal; for example, A'B becomes qStockCode =
                ' 'A''B'.
                Dim dtStockCode1 As DataTable = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", Nothing, "qStockCode = '" + Replace(CStr(e.Value), "'", "''") + "'", Nothing, Nothing)
                If dtStockCode1.Rows.Count = 0 Then
                    e.Valid = False
                    view.SetColumnError(clmStockCode, MYLanguage.Str_StockCodeNotRecognized)
                Else
                    view.ClearColumnErrors()
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PicHeader.Focus()
                ' Only the first button on the row's editor deletes. Rows with an empty stock code
                ' are skipped.
                If e.Button.Index = 0 Then
                    If gcIssueSizeView.GetRowCellDisplayText(gcIssueSizeView.FocusedRowHandle, "qStockCode") <> String.Empty Then
                        ' The row is found by its key of history date and stock code, taken from
                        ' the grid's display text. Delete marks a loaded row as Deleted so the
                        ' save removes it on the server, while a row added since the last load is
                        ' dropped at once.
                        Call DTIssueSize.FindByHistoryDateqStockCode(gcIssueSizeView.GetRowCellDisplayText(gcIssueSizeView.FocusedRowHandle, "HistoryDate"), gcIssueSizeView.GetRowCellDisplayText(gcIssueSizeView.FocusedRowHandle, "qStockCode")).Delete()
                        gcIssueSize.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub SearchandDisplay()
        Try
            ' A reversed range is corrected by moving the end date up. For example, start on day
            ' 10 and end on day 5 becomes a search of day 10 only.
            If dtpStartDate.DateTime > dtpEndDate.DateTime Then
                dtpEndDate.DateTime = dtpStartDate.DateTime
            End If

            ' Dates are passed without their time part. Save is enabled afterwards, which marks
            ' the grid as search-loaded for BtnSave_Click.
            DTIssueSize = FendarenServices.SDFCPService.GetSelectedIssueSize(CmbStockCode.EditValue.ToString, dtpStartDate.DateTime.Date, dtpEndDate.DateTime.Date)
            BtnSave.Enabled = True

            If DTIssueSize.Rows.Count > 0 Then
                gcIssueSize.DataSource = DTIssueSize
                gcIssueSize.Focus()
            Else
                ' An empty result still binds the empty table and adds one starter row for the
                ' chosen stock code, so the user can enter data at once.
                MessageBox.Show(MYLanguage.Str_NoDataFound + " " + MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                gcIssueSize.DataSource = DTIssueSize
                AddNewGridRow()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Function Checkduplicate() As Boolean
        Try
            Dim dtExistingIssueSize As New aaAAAIssueSizeSdfDataTable
            Dim msg As String
            msg = ""
            Checkduplicate = True

            ' Looks up each row that needs checking, one server call per row, and collects a line
            ' of date and code for every clash.
            For i = 0 To DTIssueSize.Rows.Count - 1

                If DTIssueSize.Item(i).RowState = DataRowState.Deleted Then Continue For

                ' Newly added rows and rows outside the searched range are checked against the
                ' server, since loaded rows inside it are part of the loaded data. The comparison
                ' includes the time of day on the date pickers.
                If DTIssueSize.Item(i).RowState = DataRowState.Added Or DTIssueSize.Item(i).HistoryDate > dtpEndDate.DateTime Or DTIssueSize.Item(i).HistoryDate < dtpStartDate.DateTime Then
                    dtExistingIssueSize = FendarenServices.SDFCPService.GetSelectedIssueSize(DTIssueSize.Item(i).qStockCode, DTIssueSize.Item(i).HistoryDate, DTIssueSize.Item(i).HistoryDate)

                    If dtExistingIssueSize.Rows.Count > 0 Then
                        msg = (msg) + DTIssueSize.Item(i).HistoryDate + "  " + DTIssueSize.Item(i).qStockCode + vbCr
                        Checkduplicate = False
                    End If
                End If
            Next

            If Checkduplicate = False Then

                ' Yes deletes the server records for every added row, not only the ones listed. No
                ' leaves the result False, so nothing is saved.
                If MessageBox.Show(MYLanguage.Str_ExistingDataDetected + ". " + MYLanguage.Str_AreYouSureSave + vbCr & vbCr & msg + vbCr, MYLanguage.Str_RecordExist, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    EliminateDuplicate()
                    Checkduplicate = True
                End If
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Function
    Private Sub EliminateDuplicate()
        Try
            Dim dtExistingIssueSize As New aaAAAIssueSizeSdfDataTable

            ' Each deletion is sent to the server immediately, one lookup per added row. The
            ' deletions are not undone if the later save fails or is cancelled.
            For i = 0 To DTIssueSize.Rows.Count - 1

                ' Only rows added since the last load can clash with stored records, so loaded and
                ' deleted rows are skipped.
                If DTIssueSize.Item(i).RowState <> DataRowState.Added Then Continue For

                dtExistingIssueSize = FendarenServices.SDFCPService.GetSelectedIssueSize(DTIssueSize.Item(i).qStockCode, DTIssueSize.Item(i).HistoryDate, DTIssueSize.Item(i).HistoryDate)
                If dtExistingIssueSize.Rows.Count > 0 Then
                    FendarenServices.SDFCPService.DeleteIssueSize(DTIssueSize.Item(i).qStockCode, DTIssueSize.Item(i).HistoryDate)
                End If

            Next

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Adds a row for the chosen stock code on the first date, from the start picker onward, that
    ''' is not already shown in the grid.
    ''' </summary>
    Private Sub AddNewGridRow()
        Try
            Dim dtStartDate As Date
            Dim blFoundNullDate As Boolean = False
            Dim drNewRow As aaAAAIssueSizeSdfRow

            dtStartDate = Me.dtpStartDate.DateTime

            ' The loop repeats until no grid row shows the candidate date. For example, with start
            ' on day 3 and days 3 and 4 already listed, the candidate moves to day 4 and then to
            ' day 5, which is used.
            Do While blFoundNullDate = False
                blFoundNullDate = True
                For i = 0 To Me.gcIssueSizeView.RowCount - 1
                    ' The match compares grid display text with the date formatted as dd-MMM-yyyy,
                    ' so it depends on the grid showing dates in that format.
                    If Me.gcIssueSizeView.GetRowCellDisplayText(i, "HistoryDate") = Format(dtStartDate, "dd-MMM-yyyy") Then
                        blFoundNullDate = False
                        Exit For
                    End If
                Next
                If blFoundNullDate = False Then
                    dtStartDate = dtStartDate.AddDays(1)
                End If
            Loop
            ' DTIssueSize is reloaded from the grid's DataSource so the row is added to the table
            ' the grid is actually bound to.
            DTIssueSize = gcIssueSize.DataSource
            PicHeader.Focus()
            drNewRow = DTIssueSize.NewRow
            drNewRow("qStockCode") = CmbStockCode.EditValue.ToString
            drNewRow("HistoryDate") = dtStartDate
            ' The issue size starts at 0, and the entry time and user are stamped the same way as
            ' in the import.
            drNewRow("IssueSize") = 0
            drNewRow("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow()
            drNewRow("KeyInBy") = SecurityManager.CurrentUser.U_ID
            DTIssueSize.Rows.Add(drNewRow)
            gcIssueSize.Focus()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
