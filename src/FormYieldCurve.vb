' Lets a user load, edit and save yield curve history rows (value date, benchmark code, tenor
' year, yield) for one benchmark code over a date range. Search fills the shared DTYieldCurve
' table from the derivative service and binds it to the grid, with yields multiplied by 100 to
' show as percent. Save divides a copy back by 100 and sends it to the same service. Save is
' switched on only by a search and off again whenever a date editor changes, so the editors keep
' the range the loaded rows came from, which Checkduplicate relies on. Rows added with Insert or
' removed with the grid button change only the local table until Save.
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Public Class FormYieldCurve
    ''' <summary>
    ''' Read once when the form is built; it is the default for both date editors on load and the
    ''' value they are reset to after a save.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Shared working table behind the grid. Search replaces it, AddNewGridRow re-reads it from the
    ''' grid, and Save clears it. While on the form its Yield values are in percent.
    ''' </summary>
    Dim DTYieldCurve As New RS_RadarDerivative.dsProRskPa.aaAAAYieldCurveHstDataTable

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbBenchmarkCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbBenchmarkCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub

    Private Sub ApplyUIText()
        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblBenchmark.Text = MYLanguage.Lbl_BenchmarkCode

        lblEndDate.Text = MYLanguage.Lbl_EndDate

        BtnSearch.Text = MYLanguage.Btn_Search

        BtnSave.Text = MYLanguage.Btn_Save
        grpFilter.Text = "Benchmark Code and Yield Curve Details"
        LblTitle.Text = "Yield Curve"
        Me.Text = "Yield Curve"

        HistoryDate.Caption = MYLanguage.Col_ValueDate
        qBenchmarkCode.Caption = MYLanguage.Col_BenchmarkCode
        TenorYr.Caption = "Tenor Year"
        Yield.Caption = MYLanguage.Col_Yield + " (%)"

        CmbBenchmarkCode.SuperTip = GetSuperTips(MYLanguage.Stt_BenchmarkCode, MYLanguage.Stc_BenchmarkCode)
        dtpStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        BtnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub

    ''' <summary>
    ''' Ellipsis fills the list through LoadCMB before opening the popup; Plus opens the new-record
    ''' wizard for benchmark definitions. Ellipsis and Combo both switch Save off until the next
    ''' search. The calls on sender are late-bound.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles dtpEndDate.ButtonPressed, dtpStartDate.ButtonPressed
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
                BtnSave.Enabled = False
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                AutoWizard.ShowNewRecord("IaaAAABenchmarkSdf")
            ElseIf e.Button.Kind = ButtonPredefines.Combo Then
                BtnSave.Enabled = False
            End If
        Catch ex As Exception
            ' Each handler in this form passes errors to the exception policy and rethrows only
            ' when the policy returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB an empty string compares equal to Nothing, so the lookup runs only when the
            ' user has typed some text, which becomes the filter key.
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

    Private Sub comboControl_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEndDate.EditValueChanged, dtpStartDate.EditValueChanged
        Try
            ' Changing either date switches Save off, so the user has to search again before
            ' saving. That keeps the editors on the range Checkduplicate compares rows against.
            BtnSave.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormYieldCurve_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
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
            ' Only the benchmark combo has a loader; for any other control name nothing is loaded.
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

    Private Sub gcYieldView_Keyup(sender As Object, e As KeyEventArgs) Handles gcYieldView.KeyUp
        Try
            If e.KeyCode = Keys.Insert Then
                AddNewGridRow()
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            ' Nothing runs unless the filter validation passes. A reload discards unsaved grid
            ' edits, so the user is asked first when there is data.
            If dvpBenchmarkSearch.Validate() Then
                If gcYieldView.RowCount <> 0 Then
                    If MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation, MYLanguage.Str_RefreshConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        SearchandDisplay()
                    Else
                        Exit Sub
                    End If
                Else
                    ' The grid can be empty while the table still has rows, because rows marked
                    ' Deleted stay counted until saved. That case is confirmed too.
                    If DTYieldCurve.Count <> 0 Then
                        If MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation, MYLanguage.Str_RefreshConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            SearchandDisplay()
                        Else
                            Exit Sub
                        End If
                    Else
                        SearchandDisplay()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim i As Int32

        Try
            ' Takes focus off the grid so an open cell editor closes and posts its value before
            ' the table is read.
            PicHeader.Focus()
            If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Btn_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If Checkduplicate() Then
                    ' Works on a copy so the grid keeps showing percent, and the row states
                    ' (added, changed, deleted) go to the service with it. Deleted rows are
                    ' skipped because their field values cannot be read. Example: 3.25 shown
                    ' becomes 0.0325 sent.
                    Dim dtSave As RS_RadarDerivative.dsProRskPa.aaAAAYieldCurveHstDataTable = CType(DTYieldCurve.Copy(), RS_RadarDerivative.dsProRskPa.aaAAAYieldCurveHstDataTable)
                    For i = 0 To dtSave.Count - 1
                        If dtSave(i).RowState <> DataRowState.Deleted Then
                            dtSave(i).Yield = dtSave(i).Yield / 100
                        End If
                    Next
                    FendarenServices.RadarDerivativeService.UpdateaaAAAYieldCurveHst(dtSave)
                    ' After a successful save the grid is unbound, the table emptied and the
                    ' filters reset to the business date.
                    gcYield.DataSource = Nothing
                    MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DTYieldCurve.Clear()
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

    Private Sub gcYieldView_ValidatingEditor(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs) Handles gcYieldView.ValidatingEditor
        Dim view As ColumnView = TryCast(sender, ColumnView)
        ' Columns are looked up by name so the checks below can tell which cell is being edited.
        ' Non-numeric tenor or yield values are not rejected here.
        Dim colTenoryr As GridColumn = view.Columns("TenorYr")
        Dim colBcode As GridColumn = view.Columns("qBenchmarkCode")
        Dim colYield As GridColumn = view.Columns("Yield")

        Dim dt As DataTable

        dt = CType(gcYield.DataSource, DataTable) ' DataSource
        Dim dt_bc As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try
            If view.FocusedColumn Is colTenoryr Then
                If IsNumeric(e.Value) Then
                    ' Zero is rejected as well as negatives, so a tenor of 0 fails and 0.5 passes.
                    ' ClearColumnErrors clears the errors of every column, not just this one.
                    If e.Value <= 0 Then
                        e.Valid = False
                        view.SetColumnError(colTenoryr, "Tenor Year cannot be less than zero")
                    Else
                        view.ClearColumnErrors()
                    End If
                End If
            End If

            If view.FocusedColumn Is colYield Then
                If IsNumeric(e.Value) Then
                    If e.Value <= 0 Then
                        e.Valid = False
                        view.SetColumnError(colYield, "Yield cannot be less than zero")
                    Else
                        view.ClearColumnErrors()
                    End If
                End If
            End If

            If view.FocusedColumn Is colBcode Then
                ' Single quotes are doubled so the typed code stays inside the SQL literal, so O'B
                ' is sent as O''B. A code with no match in the benchmark definitions fails
                ' validation.
                dt_bc = FendarenServices.UtilityService.GetLookUpData("qBenchmarkCode|Description", "aaAAABenchmarkSdf", Nothing, "qBenchmarkCode = '" + Replace(Convert.ToString(e.Value), "'", "''") + "'", Nothing, Nothing)
                If dt_bc.Rows.Count = 0 Then
                    e.Valid = False
                    view.SetColumnError(colBcode, MYLanguage.Str_BenchmarkCodeNotRecognized)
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

    Private Sub AddNewGridRow()
        Dim LStTenorIndex As Integer = 0
        Dim CurrentValueDate As DateTime
        Dim LStrowN As Integer
        Dim NewDTrow As RS_RadarDerivative.dsProRskPa.aaAAAYieldCurveHstRow

        ' Values are read from display text, so they follow the grid's current order. The value
        ' date is taken from the last visible row.
        If gcYieldView.RowCount > 0 Then
            CurrentValueDate = CType(gcYieldView.GetRowCellDisplayText(gcYieldView.RowCount - 1, "ValueDate"), Date)
            For i = 0 To gcYieldView.RowCount - 1
                If CType(gcYieldView.GetRowCellDisplayText(i, "ValueDate"), Date) = CurrentValueDate Then
                    ' The new tenor is one above the highest whole tenor on that date. Example:
                    ' tenors 0.5, 1 and 2.75 floor to 0, 1 and 2, so the new row gets 3. With an
                    ' empty grid the start date and tenor 1 are used.
                    If Math.Floor(CType(gcYieldView.GetRowCellDisplayText(i, "TenorYr"), Double)) > LStTenorIndex Then _
                    LStTenorIndex = Math.Floor(CType(gcYieldView.GetRowCellDisplayText(i, "TenorYr"), Double))
                End If
            Next
        Else
            CurrentValueDate = dtpStartDate.DateTime
        End If

        LStrowN = LStTenorIndex + 1
        ' Takes the table back from the grid so the new row lands in the bound table; the grid
        ' must already be bound. The combo must hold a benchmark code, since ToString is called on
        ' it directly.
        DTYieldCurve = CType(gcYield.DataSource, RS_RadarDerivative.dsProRskPa.aaAAAYieldCurveHstDataTable)
        PicHeader.Focus()
        NewDTrow = DTYieldCurve.NewRow
        NewDTrow("ValueDate") = CurrentValueDate
        NewDTrow("qBenchmarkCode") = (CmbBenchmarkCode.EditValue).ToString
        NewDTrow("TenorYr") = LStrowN
        ' New rows start at yield 0. Editing that cell is checked by the grid validation, which
        ' rejects values of 0 or below.
        NewDTrow("Yield") = 0
        DTYieldCurve.Rows.Add(NewDTrow)
        gcYield.Focus()
    End Sub

    Private Sub SearchandDisplay()
        ' An end date earlier than the start is pulled up to it, for example a start of the 10th
        ' and an end of the 5th both become the 10th. Only the date parts go to the service.
        If dtpStartDate.DateTime > dtpEndDate.DateTime Then dtpEndDate.DateTime = dtpStartDate.DateTime
        DTYieldCurve = FendarenServices.RadarDerivativeService.GetSelectedYCurve(dtpStartDate.DateTime.Date, dtpEndDate.DateTime.Date, (CmbBenchmarkCode.EditValue).ToString)
        BtnSave.Enabled = True

        If DTYieldCurve.Rows.Count > 0 Then
            For i = 0 To DTYieldCurve.Count - 1
                ' Stored yields are fractions; they are shown as percent, matching the "(%)"
                ' column caption.
                DTYieldCurve(i).Yield = DTYieldCurve(i).Yield * 100
            Next
            gcYield.DataSource = DTYieldCurve
            gcYield.Focus()
        Else
            ' With no data the empty result is still bound and a starter row is added, so the user
            ' can begin entering a curve at once.
            MessageBox.Show(MYLanguage.Str_NoDataFound + " " + MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            gcYield.DataSource = DTYieldCurve
            AddNewGridRow()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when Save may go ahead. Only rows whose value date lies outside the editors'
    ''' range are checked, because rows inside it were loaded by the search. A row counts as a
    ''' duplicate when the server already holds its date, code and tenor.
    ''' </summary>
    Private Function Checkduplicate() As Boolean
        Dim dt As New RS_RadarDerivative.dsProRskPa.aaAAAYieldCurveHstDataTable
        Dim dupmessage As String = ""
        Checkduplicate = True

        For row = 0 To DTYieldCurve.Rows.Count - 1
            If DTYieldCurve(row).RowState <> DataRowState.Deleted Then
                If DTYieldCurve(row).ValueDate < dtpStartDate.DateTime Or DTYieldCurve(row).ValueDate > dtpEndDate.DateTime Then
                    dt = FendarenServices.RadarDerivativeService.GetSelectedYCurve(DTYieldCurve(row).ValueDate, DTYieldCurve(row).ValueDate, DTYieldCurve(row).qBenchmarkCode)
                    If dt.Rows.Count > 0 Then
                        For daterow = 0 To dt.Count - 1
                            If dt(daterow).TenorYr = DTYieldCurve(row).TenorYr Then
                                ' Each clash adds one line holding the row's date and code to the
                                ' confirmation text.
                                dupmessage = dupmessage + CType(DTYieldCurve(row).ValueDate, String) + "  " + DTYieldCurve(row).qBenchmarkCode + Chr(13)
                                Checkduplicate = False
                            End If
                        Next
                    End If
                End If
            End If
        Next
        If Checkduplicate = False Then
            ' If the user agrees, the rows are deleted on the server by their own date, code and
            ' tenor. This happens whenever the server has any row for that date and code, before
            ' the save is sent, and the function then returns True. Declining returns False, so
            ' nothing is saved.
            If MessageBox.Show(MYLanguage.Str_ExistingDataDetected + Chr(13) + Chr(13) + dupmessage + Chr(13) + "Are you sure to upload/update the Yield Curve table?", MYLanguage.Str_DuplicateDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                For row = 0 To DTYieldCurve.Rows.Count - 1
                    If DTYieldCurve(row).RowState <> DataRowState.Deleted Then
                        If DTYieldCurve(row).ValueDate < dtpStartDate.DateTime Or DTYieldCurve(row).ValueDate > dtpEndDate.DateTime Then
                            dt = FendarenServices.RadarDerivativeService.GetSelectedYCurve(DTYieldCurve(row).ValueDate, DTYieldCurve(row).ValueDate, DTYieldCurve(row).qBenchmarkCode)
                            If dt.Rows.Count > 0 Then
                                FendarenServices.RadarDerivativeService.DeleteYCurve(DTYieldCurve(row).ValueDate, DTYieldCurve(row).qBenchmarkCode, DTYieldCurve(row).TenorYr)
                            End If
                        End If
                    End If
                Next
                Checkduplicate = True
            End If
        End If
    End Function

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            ' Deletion only marks the table row Deleted; the server row goes when Save sends the
            ' table.
            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData + " (Changes apply after save)", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                PicHeader.Focus()
                If e.Button.Index = 0 Then
                    If gcYieldView.GetRowCellDisplayText(gcYieldView.FocusedRowHandle, "qBenchmarkCode") <> String.Empty Then
                        ' The row is found by the table's key of value date, benchmark code and
                        ' tenor, parsed from the focused row's display text. Rows with an empty
                        ' benchmark code are not deleted.
                        DirectCast(DTYieldCurve.FindByValueDateqBenchmarkCodeTenorYr(CType(gcYieldView.GetRowCellDisplayText(gcYieldView.FocusedRowHandle, "ValueDate"), Date), gcYieldView.GetRowCellDisplayText(gcYieldView.FocusedRowHandle, "qBenchmarkCode"), CType(gcYieldView.GetRowCellDisplayText(gcYieldView.FocusedRowHandle, "TenorYr"), Double)), RS_RadarDerivative.dsProRskPa.aaAAAYieldCurveHstRow).Delete()
                        gcYield.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
