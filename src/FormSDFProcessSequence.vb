' Windows form for viewing and reordering the ordered list of scripts attached to a process type,
' then posting that list to a remote service. Choosing a process type loads three tables from the
' service: the selected sequence (DTS), the unselected scripts (DTL) and the full script set
' (DTA). DTA later backs the available grid through a row filter. Add and Remove edit DTS in
' memory and rebuild that filter so a script appears in only one grid, while Up and Down swap IDs
' and descriptions between adjacent rows. The edit buttons start disabled and are enabled only by
' Ctrl+S in the process type box; Save posts DTS and resets the form.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports FendarenCommonLib.ExceptionManagement
Imports FendarenServiceRef

Public Class FormSDFProcessSequence

    ''' <summary>
    ''' Quoted, comma-separated ID list from the last SelectedScripts call; it is rebuilt on every
    ''' call.
    ''' </summary>
    Dim sSelScript As String = ""
    ''' <summary>
    ''' Unselected scripts; this table backs the available grid only until the first Add or Remove
    ''' rebinds that grid to DTA.
    ''' </summary>
    Dim DTL As New RS_RadarUTF.DsProUTFFo.BoUTFProcessSequenceSdfDataTable
    ''' <summary>
    ''' Working copy of the selected sequence, bound to the right-hand grid and sent on Save.
    ''' </summary>
    Dim DTS As New RS_RadarUTF.DsProUTFFo.BoUTFProcessSequenceSdfDataTable
    ''' <summary>
    ''' All scripts for the process type; its DefaultView filter supplies the available grid after
    ''' Add or Remove.
    ''' </summary>
    Dim DTA As New RS_RadarUTF.DsProUTFFo.BoUTFProcessSequenceSdfDataTable
    ''' <summary>
    ''' Highest sequence number in DTS; a newly added row gets iSeq + 1.
    ''' </summary>
    Dim iSeq As Integer = 0
    Dim bEnable As Boolean = False
    ''' <summary>
    ''' Edit buttons that EnableEdit switches together; Clear is not among them, so it always stays
    ''' usable.
    ''' </summary>
    Dim objBtn() As Object
    Dim downHitInfo As GridHitInfo = Nothing
    ''' <summary>
    ''' Used both as a grid column field name and as a DataRow column name, so it must match the
    ''' dataset column; the row filters also spell this column out literally.
    ''' </summary>
    Const sScriptID As String = "qScriptID"
    Const sScriptDesc As String = "Description"


    Public Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Filled after InitializeComponent because the buttons exist only then, and before
        ' Initialise because EnableEdit iterates this array.
        objBtn = {btnSave, btnUp, btnDown, btnAdd, btnRemove}

        Initialise()
    End Sub

    Private Sub Initialise()
        cmbProcessTypeID.EditValue = ""
        gcScriptList.DataSource = Nothing
        gcScriptListSelected.DataSource = Nothing
        iSeq = 0
        bEnable = False
        ' Editing is locked again after every reset, so Ctrl+S is needed again after loading or
        ' saving.
        EnableEdit(False)

    End Sub

    Private Sub ApplyUIText()
        Me.Text = "Process Sequence SDF Entry"
        grpProcessDetails.Text = "Process Details"
        grpSelection.Text = "Process Scripts Selection"
        lblProcessTypeID.Text = "Process Type:"
        lblScriptList.Text = "Process Scripts"
        lblSelScript.Text = "Selected Process Scripts"
        lblRemarks.Text = " * Please note that due to process sensitivity, we do not allow any adding and editing on new or pre-defined process type. " & vbNewLine & _
            "   Please contact system administrator if you wish to edit."
        btnSave.Text = "Save To Grid"
        btnClear.Text = "Clear"
        gccScriptID.Caption = "Script ID"
        gccRootScriptID.Caption = "Root Script ID"
        gccScriptDesc.Caption = "Script Name"
        gccSelScriptID.Caption = "Script ID"
        gccSequence.Caption = "Sequence"
        gccSelScriptDesc.Caption = "Script Name"

        Me.cmbProcessTypeID.ToolTip = "Please Select Process Type"
        Me.btnSave.ToolTip = "Click to save."
        Me.btnClear.ToolTip = "Clear All Fields"
        Me.btnAdd.ToolTip = "Add script to selected Scripts Collection"
        Me.btnRemove.ToolTip = "Remove script from selected Scripts Collection"
        Me.btnUp.ToolTip = "Moves the selected script towards the beginning of the Scripts collection."
        Me.btnDown.ToolTip = "Moves the selected script towards the end of the Scripts collection."

    End Sub

    Private Sub EnableEdit(ByVal v_bEnable As Boolean)
        For Each obj As Object In objBtn
            ' Late-bound call on Object, so each array element must expose an Enabled property at
            ' run time.
            obj.Enabled = v_bEnable
        Next
    End Sub

    ''' <summary>
    ''' Reloads all three tables for the current process type and discards any unsaved edits in DTS.
    ''' </summary>
    Private Sub LoadData()
        gcScriptList.DataSource = Nothing
        gcScriptListSelected.DataSource = Nothing

        iSeq = 0
        DTS = FendarenServices.RadarUTFService.GetProcessSequecebyRootScript(cmbProcessTypeID.EditValue)
        If DTS.Rows.Count > 0 Then
            gcScriptListSelected.DataSource = DTS
            gvScriptListSelected.BestFitColumns()
            ' Takes the last row's Sequence, so iSeq is right only when rows arrive in sequence
            ' order; with no rows it stays 0 and the first Add gets sequence 1.
            iSeq = DTS(DTS.Rows.Count - 1).Sequence
        End If

        DTL = FendarenServices.RadarUTFService.GetNonSelectedScriptByRootScript(cmbProcessTypeID.EditValue)
        If DTL.Rows.Count > 0 Then
            gcScriptList.DataSource = DTL
            gvScriptList.BestFitColumns()
        End If

        ' Fetched but not bound here; it is shown only after Add or Remove applies a filter.
        DTA = FendarenServices.RadarUTFService.GetAllProcessSequecebyRootScript(cmbProcessTypeID.EditValue)

    End Sub

    ''' <summary>
    ''' Builds the value list for a RowFilter IN clause, e.g. rows A and B give 'A','B'; with no
    ''' rows it returns '' so that IN ('') stays valid filter syntax.
    ''' </summary>
    Private Function SelectedScripts() As String
        sSelScript = ""
        For i = 0 To DTS.Rows.Count - 1
            If DTS(i).RowState <> DataRowState.Deleted Then
                sSelScript = sSelScript + "'" + DTS(i).qScriptID.ToString + "'"
                If i <> DTS.Rows.Count - 1 Then
                    sSelScript = sSelScript + ","
                End If
            End If
        Next
        If sSelScript = "" Then
            sSelScript = "''"
        End If
        Return sSelScript
    End Function

    ''' <summary>
    ''' Renumbers the rows 1..n in their current table order; removing the middle of rows 1,2,3
    ''' leaves 1,2 and sets iSeq to 2.
    ''' </summary>
    Private Sub UpdateRowSequence()
        Dim i As Integer = 0
        For iRow = 0 To DTS.Rows.Count - 1
            i += 1
            DTS(iRow).Sequence = i
        Next
        iSeq = i
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Uses the bound table if the grid has one; otherwise DTS is sent as it is.
            If gcScriptListSelected.DataSource IsNot Nothing Then DTS = gcScriptListSelected.DataSource

            ' Every row reaches the service as Unchanged, so the payload is the full table rather
            ' than a change set.
            DTS.AcceptChanges()
            If FendarenServices.RadarUTFService.UpdateProcessSequenceSdf(DTS, cmbProcessTypeID.EditValue) Then
                MessageBox.Show("Record Saved", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Resets only on success; a false result leaves the form as it was, with no
                ' message.
                Initialise()
            End If
        Catch ex As Exception
            ' Rethrows, keeping the original stack, only when the presentation policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbProcessTypeID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbProcessTypeID.SelectedIndexChanged
        Try
            LoadData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' The display text is empty when no row is focused, which turns the click into a
            ' no-op.
            If gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptID) <> String.Empty Then
                Dim sID As String = gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptID)
                Dim sDesc As String = gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptDesc)

                If sID <> String.Empty Then

                    Dim objData As RS_RadarUTF.DsProUTFFo.BoUTFProcessSequenceSdfRow = DTS.NewRow()
                    objData.qScriptID = sID
                    objData.Description = sDesc
                    objData.Sequence = iSeq + 1
                    ' The root script is looked up through the utility service, keyed by the
                    ' script ID column.
                    objData.RootScript = FendarenServices.UtilityService.GetDesc("RootScript", "BoUTFProcessSequenceSdf", sScriptID, sID, "")
                    objData.KeyInBy = SecurityManager.CurrentUser.U_ID
                    objData.KeyInDate = Date.Now
                    DTS.Rows.Add(objData)
                    ' Keeps every row Unchanged, so later row-state checks and AcceptChanges calls
                    ' see only live rows.
                    DTS.AcceptChanges()

                    gcScriptListSelected.DataSource = DTS
                    gvScriptListSelected.BestFitColumns()

                    DTA.DefaultView.RowFilter = ""
                    ' With A and B selected this becomes qScriptID NOT IN ('A','B'), hiding every
                    ' selected script from the available grid.
                    DTA.DefaultView.RowFilter = "qScriptID NOT IN (" & SelectedScripts() & ") "
                    gcScriptList.DataSource = DTA
                    gvScriptList.BestFitColumns()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Try
            If gvScriptListSelected.GetRowCellDisplayText(gvScriptListSelected.FocusedRowHandle, sScriptID) <> String.Empty Then
                Dim sID As String = gvScriptListSelected.GetRowCellDisplayText(gvScriptListSelected.FocusedRowHandle, sScriptID)

                If sID <> String.Empty Then
                    ' The loop stops at the first matching row, so only one row is removed per
                    ' click.
                    For iRow = 0 To DTS.Rows.Count - 1
                        If DTS(iRow).RowState <> DataRowState.Deleted Then
                            If DTS(iRow).qScriptID = sID Then
                                DTS(iRow).Delete()
                                ' Accepting the delete removes the row from the table before
                                ' renumbering, so UpdateRowSequence counts only the remaining
                                ' rows.
                                DTS.AcceptChanges()
                                UpdateRowSequence()
                                gcScriptListSelected.DataSource = DTS
                                gvScriptListSelected.BestFitColumns()

                                DTA.DefaultView.RowFilter = ""
                                DTA.DefaultView.RowFilter = "qScriptID NOT IN (" & SelectedScripts() & ")"

                                gcScriptList.DataSource = DTA
                                gvScriptList.BestFitColumns()
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Moves a script up by swapping only its ID and description with the row above; Sequence,
    ''' RootScript and the key-in fields stay with their positions.
    ''' </summary>
    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        Try
            With gvScriptListSelected
                .GridControl.Focus()

                Dim selectedIdx = .FocusedRowHandle

                ' Handle 0 is the first row; negative handles mean no data row is focused.
                If selectedIdx <= 0 Then
                    'First row is selected or no row selected
                    Exit Sub
                End If

                Dim rowSelected = .GetDataRow(selectedIdx)
                Dim rowToGoUp = .GetDataRow(selectedIdx - 1)

                'Swap the values between the currently selected row and the previous row
                Dim tempVal = rowSelected(sScriptID)
                Dim tempVal2 = rowToGoUp(sScriptID)

                ' Parks the row on a temporary ID so the two rows never hold the same ID at once.
                ' With A above B and B focused, B's row becomes ATemp, the upper row becomes B,
                ' and then the lower row becomes A.
                rowSelected(sScriptID) = tempVal2 + "Temp"
                rowToGoUp(sScriptID) = tempVal
                rowSelected(sScriptID) = tempVal2

                tempVal = rowSelected(sScriptDesc)
                tempVal2 = rowToGoUp(sScriptDesc)

                rowSelected(sScriptDesc) = tempVal2
                rowToGoUp(sScriptDesc) = tempVal

                'Select the previous row
                .FocusedRowHandle = selectedIdx - 1
                ' Commits the swapped values so the rows stay Unchanged like the rest of DTS.
                DTS.AcceptChanges()

            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        Try
            With gvScriptListSelected
                .GridControl.Focus()

                Dim selectedIdx = .FocusedRowHandle

                ' DataRowCount() - 1 is the last row's handle, and that row has nothing below it.
                If selectedIdx < 0 OrElse selectedIdx >= .DataRowCount() - 1 Then
                    'Last row is selected or no row selected
                    Exit Sub
                End If

                Dim rowSelected = .GetDataRow(selectedIdx)
                Dim rowToGoDown = .GetDataRow(selectedIdx + 1)

                'Swap the values between the currently selected row and the next row
                Dim tempVal = rowSelected(sScriptID)
                Dim tempVal2 = rowToGoDown(sScriptID)

                ' Same temporary-ID step as Up, applied to the lower row, so the IDs never collide
                ' mid-swap.
                rowToGoDown(sScriptID) = tempVal + "Temp"

                rowSelected(sScriptID) = tempVal2
                rowToGoDown(sScriptID) = tempVal

                tempVal = rowSelected(sScriptDesc)
                tempVal2 = rowToGoDown(sScriptDesc)

                rowSelected(sScriptDesc) = tempVal2
                rowToGoDown(sScriptDesc) = tempVal

                'Select the next row
                .FocusedRowHandle = selectedIdx + 1
                DTS.AcceptChanges()

            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbProcessTypeID_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbProcessTypeID.KeyDown
        Try
            ' The only place the edit buttons become enabled; comparison binds tighter than And,
            ' so this tests Control together with the S key.
            If e.Control And e.KeyCode = Keys.S Then
                EnableEdit(True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
