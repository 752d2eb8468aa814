' Lets the user choose a benchmark code and a date range, load the matching rates from the rate
' service into a typed table bound to a grid, edit, add or delete rows there, and send the whole
' table back on save. BtnSearch fills DTBenchmarkRate through SearchandDisplay; the Insert key, or
' an empty search result, appends a row through AddNewGridRow; BtnSave runs Checkduplicate before
' the update. Changing either date, or pressing the Ellipsis or Combo button on a combo, disables
' Save, and only a search enables it again. Each event handler passes exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrows when that returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenControls.WizardOperation
Imports FendarenControls
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid

Public Class FormBenchmarkRate
    ''' <summary>
    ''' Read once when the form is built; it is the default for both date pickers at load and after
    ''' a save.
    ''' </summary>
    Private dtBoBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' The rows being edited. A search replaces it, AddNewGridRow reassigns it from the grid's
    ''' DataSource, and Save sends all of it to the service.
    ''' </summary>
    Private DTBenchmarkRate As New RS_SDFRateRef.dsSDFRateRef.aaAAARateBenchmarkSdfDataTable

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' The benchmark code combo is wired by hand here; the date pickers reach the same handlers
        ' through Handles clauses.
        AddHandler CmbBenchmarkCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbBenchmarkCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

    End Sub
    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_StartDate
        LabelControl2.Text = MYLanguage.Lbl_BenchmarkCode
        LabelControl3.Text = MYLanguage.Lbl_EndDate
        BtnSearch.Text = MYLanguage.Btn_Search
        BtnSave.Text = MYLanguage.Btn_Save
        grpRate.Text = MYLanguage.Hdr_BenchmarkCodenRateDetails
        LblTitle.Text = MYLanguage.Hdr_BenchmarkRate

        Me.Text = MYLanguage.Hdr_BenchmarkRate

        qDate.Caption = MYLanguage.Col_Date
        qBenchmarkCode.Caption = MYLanguage.Col_BenchmarkCode
        Rate.Caption = MYLanguage.Col_Rate

        CmbBenchmarkCode.SuperTip = GetSuperTips(MYLanguage.Stt_BenchmarkCode, MYLanguage.Stc_BenchmarkCode)
        dtpStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        BtnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dtpEndDate.ButtonPressed, dtpStartDate.ButtonPressed
        Try
            ' Ellipsis fills the list and opens it, Plus opens the new-record screen, and Combo
            ' only disables Save; Ellipsis and Combo both disable Save so the loaded rows must be
            ' searched again first.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
                BtnSave.Enabled = False
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                ShowNewRecord("IaaAAABenchmarkSdf")
            ElseIf e.Button.Kind = ButtonPredefines.Combo Then
                BtnSave.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text skips the lookup; otherwise the typed text is passed as the filter key so
            ' the popup shows matching codes only.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ComboControl_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEndDate.EditValueChanged, dtpStartDate.EditValueChanged
        Try
            ' New dates no longer match the loaded rows, so saving waits for another search.
            BtnSave.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormBenchmarkRate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            dtpStartDate.DateTime = dtBoBizDate
            dtpEndDate.DateTime = dtBoBizDate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Only the benchmark code combo has a list source; any other sender, such as the date
            ' pickers, loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBBENCHMARKCODE"
                    QuickCMBLoad("BENCHMARKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GcRateView_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcRateView.KeyUp
        Try
            ' Insert appends a row with the next free date instead of letting the grid handle the
            ' key.
            If (e.KeyCode = System.Windows.Forms.Keys.Insert) Then
                Call AddNewGridRow()
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            If dvpRateSearch.Validate = False Then
                Return
            End If
            ' A search replaces the table, so rows already shown, with any edits, are dropped only
            ' after the user agrees.
            If gcRateView.RowCount <> 0 Then
                Dim strmsg As DialogResult
                strmsg = MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation, MYLanguage.Str_RefreshConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If strmsg = System.Windows.Forms.DialogResult.Yes Then
                    Call SearchandDisplay()
                Else : Return
                End If
            Else
                SearchandDisplay()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Focus leaves the grid first so an open cell editor posts its value before the table
            ' is sent.
            PicHeader.Focus()
            Dim strMsg As DialogResult
            strMsg = MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Btn_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If strMsg = System.Windows.Forms.DialogResult.Yes Then
                ' The update runs only when Checkduplicate returns True; afterwards the grid is
                ' unbound and the code and dates reset.
                If Checkduplicate() Then
                    SDFRateRefService.UpdateaaAAARateBenchmarkSdf(DTBenchmarkRate)
                    MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gcRate.DataSource = Nothing
                    CmbBenchmarkCode.EditValue = Nothing
                    dtpStartDate.DateTime = dtBoBizDate
                    dtpEndDate.DateTime = dtBoBizDate
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Checks the two editable key columns as a cell is committed; a failed check keeps the editor
    ''' open with a column error.
    ''' </summary>
    Private Sub GcRateView_ValidatingEditor(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs) Handles gcRateView.ValidatingEditor
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim colRate As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("Rate")
        Dim colBenchmarkCode As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("qBenchmarkCode")
        Dim dtBenchmarkCodeLookup As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            If view.FocusedColumn Is colRate Then
                ' Non-numeric input is not rejected here. A numeric rate must be above zero: 0 or
                ' -1.5 fails, 0.01 passes.
                If IsNumeric(e.Value) Then
                    If e.Value <= 0 Then
                        e.Valid = False
                        view.SetColumnError(colRate, MYLanguage.Str_RateCannotLessThan0)
                    Else
                        view.ClearColumnErrors()
                    End If
                End If
            End If

            If view.FocusedColumn Is colBenchmarkCode Then
                ' The code must exist in the benchmark table; single quotes are doubled so the
                ' value stays one literal in the filter.
                dtBenchmarkCodeLookup = UtilityService.GetLookUpData("qBenchmarkCode|Description", "aaAAABenchmarkSdf", Nothing, "qBenchmarkCode = '" + Replace(Convert.ToString(e.Value), "'", "''") + "'", Nothing, Nothing)
                If (dtBenchmarkCodeLookup.Rows.Count = 0) Then
                    e.Valid = False
                    view.SetColumnError(colBenchmarkCode, MYLanguage.Str_BenchmarkCodeNotRecognized)
                    Exit Sub
                Else
                    view.ClearColumnErrors()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
  
    ''' <summary>
    ''' Picks the first date, from the start date onward, that no grid row already uses, then
    ''' appends a row for the selected code.
    ''' </summary>
    Private Sub AddNewGridRow()
        Dim d_Date As Date
        Dim blnDateChecked As Boolean = False

        d_Date = dtpStartDate.DateTime

        ' Each date bump restarts the full scan, so with rows on the 1st and 2nd and a start of
        ' the 1st, the passes test the 1st, 2nd and 3rd and stop at the 3rd.
        While blnDateChecked = False
            blnDateChecked = True
            For lngRow = 0 To gcRateView.RowCount - 1
                ' Dates are compared through the cell's display text against the dd-MMM-yyyy form
                ' of the candidate.
                If gcRateView.GetRowCellDisplayText(lngRow, "qDate") = Format(d_Date, "dd-MMM-yyyy") Then
                    blnDateChecked = False
                    Exit For
                End If
            Next lngRow
            If blnDateChecked = False Then
                d_Date = d_Date.AddDays(1)
            End If
        End While

        ' Uses the table bound by the last search; a code must be selected, since its EditValue is
        ' read with ToString.
        DTBenchmarkRate = gcRate.DataSource
        PicHeader.Focus()

        Dim drNewRow As RS_SDFRateRef.dsSDFRateRef.aaAAARateBenchmarkSdfRow
        drNewRow = DTBenchmarkRate.NewRow
        drNewRow("qBenchmarkCode") = CmbBenchmarkCode.EditValue.ToString
        drNewRow("qDate") = d_Date
        ' New rows start at rate 1, stamped with the current system time and user.
        drNewRow("Rate") = 1
        drNewRow("KeyInDate") = UtilityService.g_dtSysNow()
        drNewRow("KeyInBy") = SecurityManager.CurrentUser.U_ID
        DTBenchmarkRate.Rows.Add(drNewRow)
        gcRate.Focus()
    End Sub
    Private Sub SearchandDisplay()
        ' An end date before the start is raised to it: start 10th and end 5th searches the 10th
        ' only.
        If dtpStartDate.DateTime > dtpEndDate.DateTime Then
            dtpEndDate.DateTime = dtpStartDate.DateTime
        End If
        DTBenchmarkRate = SDFRateRefService.GetSelectedBenchmarkRate(CmbBenchmarkCode.EditValue.ToString, dtpStartDate.DateTime.Date, dtpEndDate.DateTime.Date)
        BtnSave.Enabled = True

        If DTBenchmarkRate.Rows.Count > 0 Then
            gcRate.DataSource = DTBenchmarkRate
            gcRate.Focus()
        Else
            ' An empty result is still bound, then one row is added so entry can begin.
            MessageBox.Show(MYLanguage.Str_NoDataFound & " " & MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            gcRate.DataSource = DTBenchmarkRate
            AddNewGridRow()

        End If
    End Sub
    ''' <summary>
    ''' Rows whose date lies outside the searched range were not loaded, so each is looked up on the
    ''' server by code and date; finding one marks a duplicate. Returns False only when duplicates
    ''' exist and the user declines.
    ''' </summary>
    Private Function Checkduplicate() As Boolean

        Dim DTBenchmarkCodeOldRate As New RS_SDFRateRef.dsSDFRateRef.aaAAARateBenchmarkSdfDataTable
        Dim blnNotDuplicate As Boolean
        Dim strDuplicateDate As String = ""
        blnNotDuplicate = True
        For i = 0 To DTBenchmarkRate.Rows.Count - 1
            ' Deleted rows are skipped because their field values cannot be read.
            If DTBenchmarkRate.Item(i).RowState = DataRowState.Deleted Then
                Continue For
            End If

            If DTBenchmarkRate.Item(i).qDate < dtpStartDate.DateTime.Date Or DTBenchmarkRate.Item(i).qDate > dtpEndDate.DateTime Then
                DTBenchmarkCodeOldRate = SDFRateRefService.GetSelectedBenchmarkRate(DTBenchmarkRate.Item(i).qBenchmarkCode, DTBenchmarkRate.Item(i).qDate, DTBenchmarkRate.Item(i).qDate)

                If DTBenchmarkCodeOldRate.Rows.Count > 0 Then
                    ' Collects one "date  code" line per clash for the confirmation message.
                    strDuplicateDate = strDuplicateDate & DTBenchmarkRate.Item(i).qDate & "  " & DTBenchmarkRate.Item(i).qBenchmarkCode & Chr(13)
                    blnNotDuplicate = False
                End If
            End If
        Next
        If blnNotDuplicate = False Then
            If MessageBox.Show(MYLanguage.Str_ExistingDataDetected & Chr(13) & Chr(13) & strDuplicateDate & Chr(13) & MYLanguage.Str_SureUploadRateBenchmark, MYLanguage.Str_DuplicateDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' On Yes, a second pass repeats each lookup and deletes the clashing server rows
                ' before the caller runs the update.
                For i = 0 To DTBenchmarkRate.Rows.Count - 1
                    If DTBenchmarkRate.Item(i).RowState = DataRowState.Deleted Then
                        Continue For
                    End If
                    If DTBenchmarkRate.Item(i).qDate < dtpStartDate.DateTime.Date Or DTBenchmarkRate.Item(i).qDate > dtpEndDate.DateTime Then
                        DTBenchmarkCodeOldRate = SDFRateRefService.GetSelectedBenchmarkRate(DTBenchmarkRate.Item(i).qBenchmarkCode, DTBenchmarkRate.Item(i).qDate, DTBenchmarkRate.Item(i).qDate)
                        If DTBenchmarkCodeOldRate.Rows.Count > 0 Then
                            SDFRateRefService.DeleteBenchmarkRate(DTBenchmarkRate.Item(i).qBenchmarkCode, DTBenchmarkRate.Item(i).qDate)
                        End If
                    End If
                Next
                blnNotDuplicate = True
            End If
        End If
        Return blnNotDuplicate
    End Function

    ''' <summary>
    ''' Handles the delete button in the grid; only button 0 acts, and only on a row that has a
    ''' code.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick

        Try
            Dim psResult As DialogResult
            psResult = MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If psResult = System.Windows.Forms.DialogResult.Yes Then
                PicHeader.Focus()
                If e.Button.Index = 0 Then
                    If gcRateView.GetRowCellDisplayText(gcRateView.FocusedRowHandle, "qBenchmarkCode") <> String.Empty Then
                        ' The row is found in the table by its date and code from the display text
                        ' and marked deleted; the server sees the deletion when the table is
                        ' saved.
                        DTBenchmarkRate.FindByqDateqBenchmarkCode(CDate(gcRateView.GetRowCellDisplayText(gcRateView.FocusedRowHandle, "qDate")), (gcRateView.GetRowCellDisplayText(gcRateView.FocusedRowHandle, "qBenchmarkCode"))).Delete()
                        gcRate.Focus()
                    End If
                End If
            Else
                Return
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
