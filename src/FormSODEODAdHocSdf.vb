''' <summary>
''' A form that lets a user pick a process type, see its description and flag, and arrange which
''' scripts it runs and in what order. Choosing a non-empty value in cmbProcessTypeID runs LoadData,
''' which fills three tables. DTP holds the process header. DTS holds the scripts already assigned
''' and is bound to the selected grid. DTL holds the "EOD" scripts and is filtered to hide anything
''' already in DTS. Add, Remove, Up and Down change DTS in memory and refresh the DTL filter through
''' SelectedScripts, and Save sends DTS with the process ID to the service before resetting the
''' form. The editing buttons in objBtn start disabled, and only Ctrl+S pressed in the process type
''' lookup turns them on.
''' </summary>
Public Class FormSODEODAdHocSdf
    ''' <summary>
    ''' Column names shared by grid cell reads, DataRow indexing and the DTL row filter, so both
    ''' grids and both tables must expose columns with exactly these names.
    ''' </summary>
    Const sScriptID As String = "qScriptID"
    Const sScriptDesc As String = "ScriptDesc"

    ''' <summary>
    ''' Holds the quoted, comma-separated ID list last built by SelectedScripts; LoadData reads it
    ''' directly right after calling that function.
    ''' </summary>
    Private sSelScript As String = ""
    ''' <summary>
    ''' DTP holds the process type header, DTS the scripts assigned to that process (edited in place
    ''' and saved), and DTL the scripts available to add.
    ''' </summary>
    Private DTP As New FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODProcessTypeSdfDataTable
    Private DTS As New FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable
    Private DTL As New FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODSdfDataTable

    ''' <summary>
    ''' Highest Sequence in DTS; a new row gets iSeq + 1 and UpdateRowSequence then resets it to the
    ''' row count.
    ''' </summary>
    Private iSeq As Integer = 0

    Private bEnable As Boolean = False
    ''' <summary>
    ''' The buttons switched together by EnableEdit; btnClear is not among them, so it stays usable
    ''' while editing is off.
    ''' </summary>
    Private objBtn() As Object

    ''' <summary>
    ''' Lookup value captured on KeyDown and put back on KeyUp.
    ''' </summary>
    Dim sProcessTypeID As String = ""
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Nothing

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        AddHandler cmbProcessTypeID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbProcessTypeID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Call ApplyUIText()

        ' Must be filled before Initialise, because Initialise calls EnableEdit, which loops over
        ' objBtn and would fail on Nothing.
        objBtn = {btnSave, btnUp, btnDown, btnAdd, btnRemove}
        Initialise()

    End Sub

    ''' <summary>
    ''' Returns the form to its empty, read-only state; used at construction, by Clear and after a
    ''' successful save. The change handler ignores the empty lookup value, so no data load follows.
    ''' </summary>
    Private Sub Initialise()
        cmbProcessTypeID.SetMyValue("")
        txtDescription.Text = ""
        txtSODEODFlag.Text = ""

        gcScriptList.DataSource = Nothing
        gcScriptListSelected.DataSource = Nothing

        Call RemoveControlError()
        bEnable = False
        Call EnableEdit(bEnable)
    End Sub

    ''' <summary>
    ''' Takes captions and super tips from MainMdl.MYLanguage; the remarks label is the one text set
    ''' from a fixed literal instead.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            Me.Text = .Hdr_AdHocSODEODSdf
            grpProcessDetails.Text = .Hdr_ProcessDetails
            grpSelection.Text = .Hdr_ProcessScriptsSel
            lblProcessTypeID.Text = .Lbl_ProcessType
            lblDescription.Text = .Lbl_ProcessDesc
            lblSODEODFlag.Text = .Lbl_SODEODFlag
            lblScriptList.Text = .Str_ProcessScripts
            lblSelScript.Text = .Str_SelProcessScripts
            lblRemarks.Text = " * Please note that due to process sensitivity, we do not allow any adding and editing on new or pre-defined process type. " & vbNewLine _
                            & "   Please contact system administrator if you wish to edit."
            btnSave.Text = .Btn_Save
            btnClear.Text = .Btn_Clear
            gccScriptID.Caption = .Col_ScriptID
            gccRootScriptID.Caption = .Col_RootScriptID
            gccScriptDesc.Caption = .Col_ScriptName
            gccSelScriptID.Caption = .Col_ScriptID
            gccSequence.Caption = .Col_Sequence
            gccSelScriptDesc.Caption = .Col_ScriptName

            cmbProcessTypeID.SuperTip = GetSuperTips(.Stt_ProcessType, .Stc_ProcessType)
            txtDescription.SuperTip = GetSuperTips(.Stt_ProcessTypeDesc, .Stt_ProcessTypeDesc)
            txtSODEODFlag.SuperTip = GetSuperTips(.Stt_SODEODFlag, .Stc_SODEODFlag)
            btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
            btnAdd.SuperTip = GetSuperTips(.Stt_AddScript, .Stc_AddScript)
            btnRemove.SuperTip = GetSuperTips(.Stt_RemoveScript, .Stc_RemoveScript)
            btnUp.SuperTip = GetSuperTips(.Stt_MoveTowardBeginning, .Stc_MoveTowardBeginning)
            btnDown.SuperTip = GetSuperTips(.Stt_MoveTowardEnd, .Stc_MoveTowardEnd)
        End With
    End Sub

    ''' <summary>
    ''' Sets Enabled late-bound on each entry of objBtn.
    ''' </summary>
    Private Sub EnableEdit(ByVal v_bEnable As Boolean)
        Dim obj As Object

        For Each obj In objBtn
            obj.Enabled = v_bEnable
        Next obj
    End Sub

    ''' <summary>
    ''' Chooses the list source by the upper-cased control name; a name with no matching case loads
    ''' nothing. v_sKey carries typed text through to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPROCESSTYPEID"
                    Call QuickCMBLoad("SODEODPROCESSTYPE", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' Each handler in this form uses this pattern: the exception is rethrown only when the
            ' presentation policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Ellipsis loads the list before opening the popup so it shows current values. Delete sets the
    ''' value to "", which the change handler then ignores. Plus opens the new-record wizard for
    ''' process types.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Select Case e.Button.Kind
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
                    LoadCMB(sender)
                    sender.ShowPopup()
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                    sender.EditValue = ""
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Plus
                    Select Case UCase(sender.Name)

                        Case "CMBPROCESSTYPEID"
                            Call AutoWizard.ShowNewRecord("IBoAAASODEODProcessTypeSdf")
                    End Select
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' When the user types text that is not in the list, the list is reloaded with that text as the
    ''' key and opened for a choice.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the validation provider passes. The text boxes and grids are cleared first,
    ''' so a process with no header row or no scripts still shows empty fields.
    ''' </summary>
    Private Sub LoadData()
        If dvpSODEOD.Validate = True Then
            txtDescription.Text = ""
            txtSODEODFlag.Text = ""

            gcScriptList.DataSource = Nothing
            gcScriptListSelected.DataSource = Nothing

            DTP = FendarenServiceRef.FendarenServices.SDFSODEODService.GetSODEODProcessTypeDesc(cmbProcessTypeID.EditValue)
            If DTP.Rows.Count > 0 Then
                ' Finds the AWF_ID of the SODEODFlag field inside the wizard group for process
                ' types; an empty result leaves iAWF_ID at 0.
                Dim sResult As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("AWF_ID", "_AutoWizardField", "AWF_FieldName", "SODEODFlag", " AND AWF_AWG_ID = (SELECT AWG_ID FROM _AutoWizardGroup WHERE AWG_AW_ID = 'IBoAAASODEODProcessTypeSdf')")
                Dim iAWF_ID As Integer = 0

                If sResult <> "" Then
                    iAWF_ID = CInt(sResult)
                End If

                ' Looks up the option title whose AWO_Value equals the flag. For a flag of 1 the
                ' box shows "1: " followed by that title. The flag value is concatenated straight
                ' into the filter text.
                Dim sSODEODFlagDesc As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("AWO_Title", "_AutoWizardOption", "AWO_AWF_ID", iAWF_ID, " AND AWO_Value = " & DTP(0).SODEODFlag).ToString.Trim
                txtDescription.Text = DTP(0).ProcessDesc
                txtSODEODFlag.Text = DTP(0).SODEODFlag.ToString + ": " + sSODEODFlagDesc
            End If

            DTS = FendarenServiceRef.FendarenServices.SDFSODEODService.GetAdHocSODEODListByProcessID(cmbProcessTypeID.EditValue)
            If DTS.Rows.Count > 0 Then
                gcScriptListSelected.DataSource = DTS
                gvScriptListSelected.BestFitColumns()
                ' Takes iSeq from the last row's Sequence, which matches the highest value only
                ' when the service returns rows ordered by Sequence.
                iSeq = DTS(DTS.Rows.Count - 1).Sequence
            End If

            ' Sorting and filtering act on DefaultView, and ToTable then copies the sorted,
            ' filtered rows into a new table for the grid.
            DTL = FendarenServiceRef.FendarenServices.SDFSODEODService.GetScriptByRootID("EOD")
            If DTL.Rows.Count > 0 Then
                DTL.DefaultView.Sort = "Sequence1 ASC"

                ' SelectedScripts returns "''" rather than an empty string when nothing is
                ' selected, so the Else branch runs, with NOT IN ('') excluding no real ID.
                If SelectedScripts() = String.Empty Then
                    DTL.DefaultView.RowFilter = ""
                Else
                    DTL.DefaultView.RowFilter = "qScriptID NOT IN (" & sSelScript & ")"
                End If

                gcScriptList.DataSource = DTL.DefaultView.ToTable
                gvScriptList.BestFitColumns()
            End If
        End If
    End Sub

#Region "Scripts"
    ''' <summary>
    ''' Builds a SQL-style IN list from the non-deleted DTS rows. For IDs A and B the result is
    ''' 'A','B'. An empty table gives '' so the NOT IN clause still parses.
    ''' </summary>
    Private Function SelectedScripts() As String
        sSelScript = ""
        For idx As Integer = 0 To DTS.Rows.Count - 1
            'Build the list of selected scripts to remove from the available list
            If DTS(idx).RowState <> DataRowState.Deleted Then
                sSelScript = sSelScript + "'" + DTS(idx).qScriptID.ToString + "'"
                If Not idx = DTS.Rows.Count - 1 Then
                    sSelScript = sSelScript + ","
                End If
            End If
        Next idx

        If sSelScript = "" Then sSelScript = "''"

        Return sSelScript
    End Function
#End Region

    ''' <summary>
    ''' Clears validation error marks on each listed control; only the process type lookup is
    ''' listed.
    ''' </summary>
    Private Sub RemoveControlError()
        Dim ctl As Object

        For Each ctl In {cmbProcessTypeID}
            Call dvpSODEOD.RemoveControlError(ctl)
        Next ctl
    End Sub

    ''' <summary>
    ''' Renumbers DTS rows 1..n in their current table order and sets iSeq to n. Removing the middle
    ''' row of 1,2,3 leaves 1,2.
    ''' </summary>
    Private Sub UpdateRowSequence()
        Dim iCount As Integer = 0

        For idx As Integer = 0 To DTS.Rows.Count - 1
            iCount += 1
            DTS(idx).Sequence = iCount
        Next idx

        iSeq = iCount
    End Sub

    ''' <summary>
    ''' Uses the grid's current table when one is bound. AcceptChanges marks every row Unchanged
    ''' before the table reaches SaveSODEODAdHocSdf. Only a True result shows the message and resets
    ''' the form; False leaves everything as it was.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If dvpSODEOD.Validate = True Then
                If gcScriptListSelected.DataSource IsNot Nothing Then DTS = gcScriptListSelected.DataSource
                DTS.AcceptChanges()

                If FendarenServiceRef.FendarenServices.SDFSODEODService.SaveSODEODAdHocSdf(DTS, cmbProcessTypeID.EditValue) = True Then
                    System.Windows.Forms.MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Completed, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Call Initialise()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Call Initialise()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads data only for a non-empty value, which keeps resets from Initialise and the Delete
    ''' button from triggering a load.
    ''' </summary>
    Private Sub cmbProcessTypeID_EditValueChanged(sender As Object, e As EventArgs) Handles cmbProcessTypeID.EditValueChanged
        Try
            If cmbProcessTypeID.EditValue <> "" Then
                Call LoadData()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads ID and description from the focused row of the available grid by column name. The new
    ''' row goes in at iSeq + 1, and renumbering then closes any gaps.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            If gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptID) <> String.Empty Then
                Dim sNewScriptID As String = gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptID)
                Dim sNewScriptDesc As String = gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptDesc)

                If Not sNewScriptID = String.Empty Then
                    Dim dr As FendarenServiceRef.RS_SDFSODEOD.dsSDFSODEOD.pBoAAASODEODAdHocSdfRow = DTS.NewRow
                    dr.qProcessTypeID = cmbProcessTypeID.EditValue
                    dr.qScriptID = sNewScriptID
                    dr.ScriptDesc = sNewScriptDesc
                    dr.Sequence = iSeq + 1
                    DTS.Rows.Add(dr)

                    DTS.AcceptChanges()

                    Call UpdateRowSequence()

                    gcScriptListSelected.DataSource = DTS
                    gvScriptListSelected.BestFitColumns()
                    ' Clearing the filter first, then rebuilding it from the updated DTS, drops
                    ' the added script from the available list.
                    DTL.DefaultView.RowFilter = ""
                    DTL.DefaultView.RowFilter = "qScriptID NOT IN (" & SelectedScripts() & ")"

                    ' Binds DTL itself rather than a ToTable copy, so the grid shows DTL through
                    ' its default view with the filter just set.
                    gcScriptList.DataSource = DTL
                    gvScriptList.BestFitColumns()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes the first DTS row whose ID matches the focused row of the selected grid, then
    ''' renumbers and refreshes the available list so the script can be added again.
    ''' </summary>
    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Try
            If gvScriptListSelected.GetRowCellDisplayText(gvScriptListSelected.FocusedRowHandle, sScriptID) <> String.Empty Then
                Dim sRemScriptID As String = gvScriptListSelected.GetRowCellDisplayText(gvScriptListSelected.FocusedRowHandle, sScriptID)

                If Not sRemScriptID = String.Empty Then
                    For idx As Integer = 0 To DTS.Rows.Count - 1
                        If DTS(idx).RowState <> DataRowState.Deleted Then
                            If DTS(idx).qScriptID = sRemScriptID Then
                                DTS(idx).Delete()
                                ' AcceptChanges after Delete removes the row physically, so later
                                ' loops and SelectedScripts see no deleted rows.
                                DTS.AcceptChanges()

                                Call UpdateRowSequence()

                                gcScriptListSelected.DataSource = DTS
                                gvScriptListSelected.BestFitColumns()
                                DTL.DefaultView.RowFilter = ""
                                DTL.DefaultView.RowFilter = "qScriptID NOT IN (" & SelectedScripts() & ")"

                                gcScriptList.DataSource = DTL
                                gvScriptList.BestFitColumns()
                                ' The loop must stop here because the row count has shrunk and the
                                ' loop's upper bound is now past the end.
                                Exit For
                            End If
                        End If
                    Next idx
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Moves the focused script one place up by swapping ID and description with the previous row,
    ''' not by moving rows. Sequence values therefore stay in position order. A handle of 0 or below
    ''' (first row or no data row) does nothing.
    ''' </summary>
    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        Try
            With gvScriptListSelected
                .GridControl.Focus()
                Dim index As Integer = .FocusedRowHandle
                If index <= 0 Then
                    Return
                End If

                Dim currentRow As DataRow = .GetDataRow(index)
                Dim previusRow As DataRow = .GetDataRow(index - 1)
                Dim currentColumnValue As Object = currentRow(sScriptID)
                Dim previusColumnValue As Object = previusRow(sScriptID)
                currentRow(sScriptID) = previusColumnValue
                previusRow(sScriptID) = currentColumnValue
                currentColumnValue = currentRow(sScriptDesc)
                previusColumnValue = previusRow(sScriptDesc)
                currentRow(sScriptDesc) = previusColumnValue
                previusRow(sScriptDesc) = currentColumnValue

                ' Moves focus with the swapped item so repeated clicks keep moving the same
                ' script.
                .FocusedRowHandle = index - 1
                DTS.AcceptChanges()
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnUp: swaps with the next row, and does nothing on the last data row, since
    ''' DataRowCount - 1 is the last index.
    ''' </summary>
    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        Try

            With gvScriptListSelected
                .GridControl.Focus()

                Dim index As Integer = .FocusedRowHandle
                If index >= .DataRowCount - 1 Then
                    Return
                End If

                Dim currentRow As DataRow = .GetDataRow(index)
                Dim nextRow As DataRow = .GetDataRow(index + 1)
                Dim currentColumnValue As Object = currentRow(sScriptID)
                Dim nextColumnValue As Object = nextRow(sScriptID)
                currentRow(sScriptID) = nextColumnValue
                nextRow(sScriptID) = currentColumnValue
                currentColumnValue = currentRow(sScriptDesc)
                nextColumnValue = nextRow(sScriptDesc)
                currentRow(sScriptDesc) = nextColumnValue
                nextRow(sScriptDesc) = currentColumnValue

                .FocusedRowHandle = index + 1
                DTS.AcceptChanges()
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current value for KeyUp to restore. Ctrl+S is the only path in this form that
    ''' enables the edit buttons.
    ''' </summary>
    Private Sub cmbProcessTypeID_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbProcessTypeID.KeyDown
        Try
            sProcessTypeID = cmbProcessTypeID.EditValue

            If e.Control And e.KeyCode = Keys.S Then
                EnableEdit(True)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Puts back the value captured on KeyDown, so a keystroke in the lookup does not leave a
    ''' changed selection behind.
    ''' </summary>
    Private Sub cmbProcessTypeID_KeyUp(sender As Object, e As KeyEventArgs) Handles cmbProcessTypeID.KeyUp
        Try
            cmbProcessTypeID.SetMyValue(sProcessTypeID)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
