' Maintains inflation index values for one index type over a date range. The user picks a type and
' start and end dates, and Search loads the stored rows into the grid through DTInflationIndex;
' when none are found, a first row is created. Insert in the grid adds rows on the first free day.
' Grid edits must have a positive value and a known index code, and the row delete button marks
' rows deleted. Save first resolves clashes with stored rows outside the searched range, then
' sends the whole table with its row states to the bond service. In this code BtnSave is enabled
' only by a search, and it is disabled again by date edits, the combo's dropdown button and a
' finished save.
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Public Class FormBNDInflationIndex
    Dim sPdtType As String
    ''' <summary>
    ''' Business date read once when the form is created. Field initializers run before New, so it
    ''' is ready for Load and is reused to reset both date pickers after a save.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Working table bound to the grid. Search replaces it with the service result, and
    ''' AddNewGridRow re-reads it from the grid's DataSource. Save, Checkduplicate and the delete
    ''' button all act on whichever table it holds at that moment.
    ''' </summary>
    Dim DTInflationIndex As New RS_SDFBond.dsSDFBond.aaBNDInflationIndexDataTable
    Dim DTIndexType As RS_SDFBond.dsSDFBond.aaAAAIndexTypeSdfDataTable
    Dim DTgrid As New DataTable
    Dim DTNewInflationIndex As New RS_SDFBond.dsSDFBond.aaBNDInflationIndexDataTable
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' The index type combo is hooked here rather than with Handles. Its ButtonPressed shares
        ' the handler the two date pickers reach through Handles, and typed text goes through
        ' ProcessNewValue.
        AddHandler CmbIndexType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbIndexType.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub
    ''' <summary>
    ''' Sets label, button, header, grid caption and tooltip text from MYLanguage, so the form's
    ''' wording follows the current language resources.
    ''' </summary>
    Private Sub ApplyUIText()
        '------------------------------------------
        'Remark  : Form - Variable
        '------------------------------------------
        '     From Fields
        '------------------------------------------
        LabelControl1.Text = MYLanguage.Lbl_StartDate
        LabelControl2.Text = MYLanguage.Lbl_IndexType
        LabelControl3.Text = MYLanguage.Lbl_EndDate
        '------------------------------------------
        '     Button
        '------------------------------------------
        BtnSearch.Text = MYLanguage.Btn_Search
        BtnSave.Text = MYLanguage.Btn_Save
        '------------------------------------------
        '     Panel Header
        '------------------------------------------
        grpFilter.Text = MYLanguage.Hdr_NewIndex
        LblTitle.Text = MYLanguage.Hdr_InflationIndex
        Me.Text = MYLanguage.Hdr_InflationIndex
        '------------------------------------------
        '     GridControl Column Header
        '------------------------------------------
        HistoryDate.Caption = MYLanguage.Col_HistoryDate
        qIndexCode.Caption = MYLanguage.Col_IndexCode
        IndexValue.Caption = MYLanguage.Col_IndexValue
        '==========================================
        '------------------------------------------
        'SuperToolTip : Form - Filter Field
        '==========================================
        CmbIndexType.SuperTip = GetSuperTips(MYLanguage.Stt_IndexCode, MYLanguage.Stc_IndexCode)
        dtpStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        '------------------------------------------
        'SuperToolTip : Form - Button
        '------------------------------------------
        BtnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub

    ''' <summary>
    ''' Ellipsis fills the list and then opens it, Plus opens new-record entry for index types, and
    ''' Combo only disables Save. Disabling Save means a changed filter needs a new search before
    ''' saving. For the date pickers LoadCMB matches no name, so Ellipsis just opens the popup.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dtpStartDate.ButtonPressed, dtpEndDate.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
                BtnSave.Enabled = False

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                ShowNewRecord("IaaAAAIndexTypeSdf")
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                BtnSave.Enabled = False
            End If
        Catch ex As Exception
            ' HandleException returning True rethrows the exception; otherwise the handler ends
            ' here and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' VB treats Nothing as an empty string in this comparison, so both empty and missing
            ' text skip the reload.
            If sender.Text <> Nothing Then
                ' The typed text is passed as the filter key, so the list is rebuilt for what the
                ' user entered before it is reopened.
                LoadCMB(sender, CType(sender.text, String))
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checkduplicate reads the pickers to tell which rows the search loaded, so any date change
    ''' disables Save until a new search.
    ''' </summary>
    Private Sub comboControl_EditValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.EditValueChanged, dtpEndDate.EditValueChanged
        Try
            BtnSave.Enabled = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both pickers start on the business date, giving a one-day range.
    ''' </summary>
    Private Sub FormBNDInflationIndex_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try


            dtpStartDate.DateTime = dtBoBizDate
            dtpEndDate.DateTime = dtBoBizDate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try

            ' The name is upper-cased before matching, so only a control named CmbIndexType, in
            ' any letter case, loads data; any other sender passes through doing nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBINDEXTYPE"
                    QuickCMBLoad("INDEXTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcIndexView_Keyup(sender As Object, e As KeyEventArgs) Handles gcIndexView.KeyUp
        Try


            ' Insert adds a row for the selected index type, and Handled keeps the grid from
            ' acting on the key itself.
            If e.KeyCode = Keys.Insert Then
                AddNewGridRow()
                e.Handled = True

            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try

            If dvpIndexSearch.Validate Then
                ' Reloading replaces DTInflationIndex, so unsaved rows in the grid are lost. The
                ' user is asked only when the grid already shows rows.
                If gcIndexView.RowCount <> 0 Then
                    If MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation, MYLanguage.Str_RefreshConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        SearchandDisplay()
                    Else
                        Exit Sub
                    End If
                Else
                    SearchandDisplay()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try


            PicHeader.Focus()
            If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Btn_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' A No to the duplicate prompt ends the save with nothing sent.
                If Checkduplicate() = False Then
                    Exit Sub
                End If
                ' The table is sent with its row states, so the service receives added, changed
                ' and deleted rows together.
                FendarenServices.SDFBondService.UpdateaaBNDInflationIndexPdf(DTInflationIndex)
                MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                gcIndex.DataSource = Nothing
                CmbIndexType.EditValue = Nothing
                ' Row states are accepted only after the service returns. If it throws, the catch
                ' runs first and the table keeps its pending changes for another try.
                DTInflationIndex.AcceptChanges()
                BtnSave.Enabled = False

                dtpStartDate.DateTime = dtBoBizDate
                dtpEndDate.DateTime = dtBoBizDate
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcIndexView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gcIndexView.ValidatingEditor
        Dim cView As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim colNumber As DevExpress.XtraGrid.Columns.GridColumn = cView.Columns("IndexValue")
        Dim colCode As DevExpress.XtraGrid.Columns.GridColumn = cView.Columns("qIndexCode")
        Dim dTab As DataTable = CType(gcIndex.DataSource, DataTable)
        Dim dTabt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try


            ' IsNumeric guards the comparison. Zero or below is rejected, so 0 and -1.5 fail while
            ' 0.5 passes.
            If cView.FocusedColumn Is colNumber AndAlso IsNumeric(e.Value) Then
                If e.Value <= 0 Then
                    e.Valid = False
                    cView.SetColumnError(colNumber, MYLanguage.Str_IndexValueCannotLessThan0)
                Else
                    ' ClearColumnErrors clears the errors of all columns, including a code error
                    ' set earlier.
                    cView.ClearColumnErrors()
                End If
            End If
            If cView.FocusedColumn Is colCode Then
                ' Single quotes are doubled so the value stays one literal in the filter text;
                ' A'B, for example, becomes A''B. The code is accepted only if the index type
                ' table returns a row for it.
                Dim qIndexTypestr = FendarenServices.UtilityService.GetLookUpData("qIndexType|Description", "aaAAAIndexTypeSdf", Nothing, "qIndexType = '" & Convert.ToString(e.Value).Replace("'", "''") & "'", Nothing, Nothing)
                If qIndexTypestr.Rows.Count = 0 Then
                    e.Valid = False
                    cView.SetColumnError(colCode, MYLanguage.Str_IndexCodeNotRecognized)
                Else
                    cView.ClearColumnErrors()
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Finds the first day, counting from the start date, that no grid row uses, then adds a row on
    ''' it. Each pass scans all rows and moves one day ahead on a match, so with rows on the start
    ''' day and the day after, the third pass ends on start day plus two. Both sides are formatted
    ''' as day-month-year text, so time of day is ignored.
    ''' </summary>
    Private Sub AddNewGridRow()

        Dim IndexRowExist As Boolean = False
        Dim DTHistoryDate As Date = dtpStartDate.DateTime
        Do Until IndexRowExist = True
            IndexRowExist = True
            For Counter As Integer = 0 To gcIndexView.RowCount - 1

                If Format(CType(gcIndexView.GetRowCellDisplayText(Counter, "HistoryDate"), Date), "dd-MMM-yyyy") = Format(DTHistoryDate, "dd-MMM-yyyy") Then
                    IndexRowExist = False
                    Exit For
                End If
            Next
            If IndexRowExist = False Then
                DTHistoryDate = DTHistoryDate.AddDays(1)
            End If
        Loop
        ' Re-read from the grid so the row goes into the table the grid is showing.
        DTInflationIndex = gcIndex.DataSource
        PicHeader.Focus()
        Dim drNewRow As RS_SDFBond.dsSDFBond.aaBNDInflationIndexRow = DTInflationIndex.NewRow
        ' An empty combo leaves EditValue as Nothing, and ToString then throws
        ' NullReferenceException, which reaches the caller's catch.
        drNewRow("qIndexCode") = CmbIndexType.EditValue.ToString
        drNewRow("HistoryDate") = DTHistoryDate
        ' New rows start at 1, which passes the above-zero check in gcIndexView_ValidatingEditor.
        drNewRow("IndexValue") = 1
        drNewRow("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow()
        drNewRow("KeyInBy") = SecurityManager.CurrentUser.U_ID
        DTInflationIndex.Rows.Add(drNewRow)



        gcIndex.Focus()

    End Sub

    Private Sub SearchandDisplay()

        ' A reversed range becomes one day: a start on day 10 with an end on day 5 makes both day
        ' 10.
        If dtpStartDate.DateTime > dtpEndDate.DateTime Then
            dtpEndDate.DateTime = dtpStartDate.DateTime
        End If

        ' The Date property drops the time, so whole days are queried.
        DTInflationIndex = FendarenServices.SDFBondService.GetSelectedIndexValue(CmbIndexType.EditValue.ToString, dtpStartDate.DateTime.Date, dtpEndDate.DateTime.Date)

        ' Save is enabled even for an empty result, so that the new row added below can be saved.
        BtnSave.Enabled = True
        If DTInflationIndex.Rows.Count > 0 Then
            gcIndex.DataSource = DTInflationIndex

            gcIndex.Focus()

        Else
            MessageBox.Show(MYLanguage.Str_NoDataFound & " " & MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            gcIndex.DataSource = DTInflationIndex
            ' With an empty table, the first free day is the start date itself.
            AddNewGridRow()
        End If
    End Sub
    ''' <summary>
    ''' Returns False only when stored rows clash and the user declines; otherwise it returns True.
    ''' Rows inside the searched range are skipped because the search already loaded the stored rows
    ''' for those days, so only rows dated outside it are looked up one by one. Example: with a
    ''' range of days 1 to 10, a row on day 15 that is already stored is listed by its date and
    ''' code, one per line.
    ''' </summary>
    Private Function Checkduplicate() As Boolean
        Dim DTduplicate As New RS_SDFBond.dsSDFBond.aaBNDInflationIndexDataTable
        Dim DTHistoryDateStr As String = ""
        Dim ExitFlag As Boolean = True
        For count As Integer = 0 To DTInflationIndex.Rows.Count - 1
            If DTInflationIndex(count).RowState <> DataRowState.Deleted Then
                If (DTInflationIndex(count).HistoryDate < (dtpStartDate.DateTime)) Or (DTInflationIndex(count).HistoryDate > dtpEndDate.DateTime) Then
                    If FendarenServices.SDFBondService.GetSelectedIndexValue(DTInflationIndex(count).qIndexCode, DTInflationIndex(count).HistoryDate, DTInflationIndex(count).HistoryDate).Rows.Count > 0 Then
                        DTHistoryDateStr = DTHistoryDateStr & CType(DTInflationIndex(count).HistoryDate, String) & "  " & DTInflationIndex(count).qIndexCode & vbCr
                        ExitFlag = False
                    End If
                End If
            End If
        Next
        If ExitFlag = False Then
            ' On Yes a new row for a stored day takes the stored row as its original, so the
            ' caller's one save replaces that row and a failed save leaves it stored. A loaded row
            ' moved onto a stored day has the stored row deleted here, before the caller saves.
            If MessageBox.Show(MYLanguage.Str_ExistingDataDetected & vbCr & vbCr & DTHistoryDateStr & vbCr & MYLanguage.Str_SureUploadBNDInflationIndex, MYLanguage.Str_DuplicateDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then


                For count As Integer = 0 To DTInflationIndex.Rows.Count - 1
                    If DTInflationIndex(count).RowState <> DataRowState.Deleted Then
                        If (DTInflationIndex(count).HistoryDate < (dtpStartDate.DateTime)) Or (DTInflationIndex(count).HistoryDate > dtpEndDate.DateTime) Then
                            DTduplicate = FendarenServices.SDFBondService.GetSelectedIndexValue(DTInflationIndex(count).qIndexCode, DTInflationIndex(count).HistoryDate, DTInflationIndex(count).HistoryDate)
                            If DTduplicate.Rows.Count > 0 Then
                                If DTInflationIndex(count).RowState = DataRowState.Added Then
                                    DTInflationIndex.Merge(DTduplicate, True)
                                Else
                                    FendarenServices.SDFBondService.DeleteInflationIndex(DTInflationIndex(count).qIndexCode, DTInflationIndex(count).HistoryDate)
                                End If
                            End If
                        End If
                    End If
                Next
                ExitFlag = True
            Else
                Return False

            End If

        End If
        Return True
    End Function
    ''' <summary>
    ''' Only button 0 deletes, after confirmation, and a blank code skips the delete. The row is
    ''' found by the display text of its date and code, which VB converts to the FindBy key types.
    ''' Delete marks a loaded row for removal on the next save and drops an added row at once. If no
    ''' row matches, FindBy returns Nothing and the Delete call throws into the catch.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try


            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PicHeader.Focus()
                If e.Button.Index = 0 Then

                    If gcIndexView.GetRowCellDisplayText(gcIndexView.FocusedRowHandle, "qIndexCode") <> String.Empty Then
                        DTInflationIndex.FindByHistoryDateqIndexCode(gcIndexView.GetRowCellDisplayText(gcIndexView.FocusedRowHandle, "HistoryDate"), gcIndexView.GetRowCellDisplayText(gcIndexView.FocusedRowHandle, "qIndexCode")).Delete()
                        gcIndex.Focus()
                    End If

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

End Class
