' Lets a user pick a process type and edit that type's ordered list of scripts, then send the list
' to the SDFCP service. Choosing a type loads three tables from the service: the type's current
' sequence (DTS, right grid), the scripts not yet used (DTL, left grid) and all scripts (DTA). Add
' and Remove change DTS, renumber it 1..n, and rebind the left grid to DTA filtered so it excludes
' the selected IDs. Up and Down swap the contents of neighbouring rows. The edit buttons start
' disabled, and Ctrl+S in the type combo is the only path here that enables them.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Public Class FormRAGProcessSequenceSDF
    ''' <summary>
    ''' Holds the quoted, comma-separated ID list that SelectedScripts rebuilds on each call.
    ''' </summary>
    Private sSelScript As String = ""

    ''' <summary>
    ''' Scripts not yet in the sequence; it feeds the left grid only until the first Add or Remove.
    ''' </summary>
    Private DTL As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgencyProcessSequenceSdfDataTable = New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgencyProcessSequenceSdfDataTable
    ''' <summary>
    ''' The working sequence bound to the right grid; Save sends this table to the service.
    ''' </summary>
    Private DTS As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgencyProcessSequenceSdfDataTable = New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgencyProcessSequenceSdfDataTable
    ''' <summary>
    ''' All scripts for the type; after Add or Remove, its filtered DefaultView replaces DTL as the
    ''' left grid's source.
    ''' </summary>
    Private DTA As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgencyProcessSequenceSdfDataTable = New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgencyProcessSequenceSdfDataTable

    ''' <summary>
    ''' Highest Sequence number currently in DTS; Add numbers a new row as iSeq + 1.
    ''' </summary>
    Private iSeq As Integer = 0
    Private bEnable As Boolean = False
    ''' <summary>
    ''' Buttons that EnableEdit switches together; btnClear is not among them, so it stays enabled.
    ''' </summary>
    Private objBtn As Object()

    '///Control Insert sequence Script Accurately
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Nothing
    ''' <summary>
    ''' Column names read both through the grid views and through DataRow indexers, so they must
    ''' match the table's columns.
    ''' </summary>
    Private Const sScriptID As String = "qScriptID"
    Private Const sScriptDesc As String = "Description"
    '///End

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        objBtn = New Object() {btnSave, btnUp, btnDown, btnAdd, btnRemove}
        Call Initialise()
    End Sub

    ''' <summary>
    ''' Resets the form for startup, Clear and after a successful save: empties the combo, unbinds
    ''' both grids and disables editing. DTS, DTL and DTA keep their contents until the next
    ''' LoadData.
    ''' </summary>
    Private Sub Initialise()

        cmbProcessTypeID.EditValue = ""
        gcScriptList.DataSource = Nothing
        gcScriptListSelected.DataSource = Nothing

        bEnable = False
        Call EnableEdit(False)
    End Sub

    Private Sub ApplyUIText()
        Me.Text = "Process Sequence SDF Entry"

        grpProcessDetails.Text = "Process Details"
        grpSelection.Text = "Process Scripts Selection"

        lblProcessTypeID.Text = "Process Type:"
        lblScriptList.Text = "Process Scripts"
        lblSelScript.Text = "Selected Process Scripts"
        lblRemarks.Text = " * Please note that due to process sensitivity, we do not allow any adding and editing on new or pre-defined process type. " & vbCrLf & "   Please contact system administrator if you wish to edit."

        btnSave.Text = "Save To Grid"
        btnClear.Text = "Clear"

        gccScriptID.Caption = "Script ID"
        gccRootScriptID.Caption = "Root Script ID"
        gccScriptDesc.Caption = "Script Name"

        gccSelScriptID.Caption = "Script ID"
        gccSequence.Caption = "Sequence"
        gccSelScriptDesc.Caption = "Script Name"

        cmbProcessTypeID.ToolTip = "Please Select Process Type"


        btnSave.ToolTip = "Click to save."
        btnClear.ToolTip = "Clear All Fields"
        btnAdd.ToolTip = "Add script to selected Scripts Collection"
        btnRemove.ToolTip = "Remove script from selected Scripts Collection"
        btnUp.ToolTip = "Moves the selected script towards the beginning of the Scripts collection."
        btnDown.ToolTip = "Moves the selected script towards the end of the Scripts collection."


    End Sub

    ''' <summary>
    ''' Sets Enabled late-bound on each entry, since the array is typed as Object.
    ''' </summary>
    Private Sub EnableEdit(ByVal v_bEnable As Boolean)
        For Each oButton As Object In objBtn
            oButton.Enabled = v_bEnable
        Next
    End Sub

    ''' <summary>
    ''' Runs when the process type changes. All three service calls use the combo's EditValue. An
    ''' empty result leaves that grid unbound, but the field still takes the returned table.
    ''' </summary>
    Private Sub LoadData()
        gcScriptList.DataSource = Nothing
        gcScriptListSelected.DataSource = Nothing

        DTS = FendarenServiceRef.FendarenServices.SDFCPService.GetProcessSequecebyRootScript(cmbProcessTypeID.EditValue)
        If DTS.Rows.Count > 0 Then
            gcScriptListSelected.DataSource = DTS
            gvScriptListSelected.BestFitColumns()
            ' Takes the last returned row's Sequence as the current highest. For example, rows
            ' numbered 1, 2, 3 give iSeq = 3, so the next Add starts at 4.
            iSeq = DTS.Item(DTS.Rows.Count - 1).Sequence
        End If

        DTL = FendarenServiceRef.FendarenServices.SDFCPService.GetNonSelectedScriptByRootScript(cmbProcessTypeID.EditValue)
        If DTL.Rows.Count > 0 Then
            gcScriptList.DataSource = DTL
            gvScriptList.BestFitColumns()
        End If

        ' Not bound here; it only becomes the left grid's source after an Add or Remove.
        DTA = FendarenServiceRef.FendarenServices.SDFCPService.GetAllProcessSequecebyRootScript(cmbProcessTypeID.EditValue)

    End Sub

    ''' <summary>
    ''' Builds the list used in a RowFilter NOT IN clause. IDs A and B give 'A','B', and deleted
    ''' rows are skipped.
    ''' </summary>
    Private Function SelectedScripts() As String
        sSelScript = ""

        For iRow As Integer = 0 To DTS.Rows.Count - 1
            If DTS.Item(iRow).RowState <> DataRowState.Deleted Then

                sSelScript += "'" & DTS.Item(iRow).qScriptID.ToString & "'"

                If iRow <> DTS.Rows.Count - 1 Then sSelScript += ","
            End If
        Next

        ' With nothing selected, the filter becomes NOT IN (''), which is still a valid
        ' expression.
        If sSelScript = "" Then
            sSelScript = "''"
        End If

        Return sSelScript
    End Function

    ''' <summary>
    ''' Renumbers rows 1..n in physical row order and sets iSeq to n. For example, removing the
    ''' middle row of three leaves the remaining rows numbered 1 and 2, with iSeq = 2.
    ''' </summary>
    Private Sub UpdateRowSequence()
        Dim iCnt As Integer = 0
        For iRow As Integer = 0 To DTS.Rows.Count - 1
            iCnt += 1
            DTS.Item(iRow).Sequence = iCnt
        Next
        iSeq = iCnt
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Takes the table back from the grid if it is bound; otherwise the current DTS is sent
            ' as is.
            If gcScriptListSelected.DataSource IsNot Nothing Then DTS = gcScriptListSelected.DataSource
            ' Marks every row Unchanged before the whole table and the process type go to the
            ' service.
            DTS.AcceptChanges()

            If FendarenServiceRef.FendarenServices.SDFCPService.UpdateProcessSequenceSdf(
            DTS, cmbProcessTypeID.EditValue) Then

                MessageBox.Show("Record Saved", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Resets only when the service returns True; on False the form keeps its edits and
                ' shows nothing.
                Call Initialise()
            End If
        Catch myException As Exception

            ' The exception policy decides whether to rethrow; every handler in this form uses the
            ' same pattern.
            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch myException As Exception

            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub


    Private Sub cmbProcessTypeID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbProcessTypeID.SelectedIndexChanged
        Try
            Call LoadData()
        Catch myException As Exception

            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' Goes on only if the focused left-grid row has a non-empty script ID; with no focused
            ' row the text is empty.
            If gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptID) <> String.Empty Then
                Dim sID As String = gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptID)
                Dim sDesc As String = gvScriptList.GetRowCellDisplayText(gvScriptList.FocusedRowHandle, sScriptDesc)

                If sID <> String.Empty Then
                    Dim aR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgencyProcessSequenceSdfRow = Nothing
                    aR = DTS.NewRow

                    aR.qScriptID = sID
                    aR.Description = sDesc
                    aR.Sequence = iSeq + 1
                    ' Passes the column name, table name, key column and chosen ID to GetDesc to
                    ' fill RootScript.
                    aR.RootScript = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("RootScript", "_AgencyProcessSequenceSdf", sScriptID, sID, "")
                    aR.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                    aR.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()

                    DTS.Rows.Add(aR)
                    ' Commits the new row at once, so neither the grid nor the later Save sees it
                    ' in the Added state.
                    DTS.AcceptChanges()

                    Call UpdateRowSequence()

                    gcScriptListSelected.DataSource = DTS
                    gvScriptListSelected.BestFitColumns()

                    ' Clears the filter, then applies a new one. For example, if DTA holds A, B
                    ' and C and A is selected, the filter is qScriptID NOT IN ('A') and the left
                    ' grid shows B and C.
                    DTA.DefaultView.RowFilter = ""
                    DTA.DefaultView.RowFilter = "qScriptID NOT IN (" & SelectedScripts() & ") "

                    gcScriptList.DataSource = DTA
                    gvScriptList.BestFitColumns()
                End If

            End If
        Catch myException As Exception

            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Try
            If gvScriptListSelected.GetRowCellDisplayText(gvScriptListSelected.FocusedRowHandle, sScriptID) <> String.Empty Then
                Dim sID As String = gvScriptListSelected.GetRowCellDisplayText(gvScriptListSelected.FocusedRowHandle, sScriptID)

                If sID <> String.Empty Then
                    ' Deletes the first row whose ID matches. Exit For is needed because Delete
                    ' followed by AcceptChanges removes the row, which shrinks Rows and shifts the
                    ' indices the loop is using.
                    For iRow As Integer = 0 To DTS.Rows.Count - 1
                        If DTS.Item(iRow).RowState <> DataRowState.Deleted Then

                            If DTS.Item(iRow).qScriptID = sID Then

                                DTS.Item(iRow).Delete()

                                DTS.AcceptChanges()

                                Call UpdateRowSequence()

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

        Catch myException As Exception

            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' Swaps only qScriptID and Description between the focused row and the one above, so each
    ''' Sequence value stays with its position. A handle of 0 or below (the top row or no row)
    ''' returns at once.
    ''' </summary>
    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        Try

            Dim view As GridView = gvScriptListSelected
            view.GridControl.Focus()
            Dim hnd As Integer = view.FocusedRowHandle
            If hnd <= 0 Then Return
            Dim row1 As DataRow = view.GetDataRow(hnd)
            Dim row2 As DataRow = view.GetDataRow(hnd - 1)

            Dim value1 As Object = row1(sScriptID)
            Dim value2 As Object = row2(sScriptID)
            ' Goes through a temporary ID, so the two rows never hold the same qScriptID at once.
            ' For example, X above Y becomes YTemp, then X, then Y.
            row1(sScriptID) = value2 + "Temp"
            row2(sScriptID) = value1
            row1(sScriptID) = value2

            value1 = row1(sScriptDesc)
            value2 = row2(sScriptDesc)
            row1(sScriptDesc) = value2
            row2(sScriptDesc) = value1

            ' Focus moves with the item, so repeated clicks keep moving it up.
            view.FocusedRowHandle = hnd - 1
            DTS.AcceptChanges()

        Catch myException As Exception

            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        Try

            Dim view As GridView = gvScriptListSelected
            view.GridControl.Focus()
            Dim hnd As Integer = view.FocusedRowHandle
            ' The last data row, at DataRowCount - 1, cannot move down, and a negative handle
            ' means no row is focused.
            If hnd < 0 OrElse hnd >= view.DataRowCount - 1 Then Return
            Dim row1 As DataRow = view.GetDataRow(hnd)
            Dim row2 As DataRow = view.GetDataRow(hnd + 1)
            Dim value1 As Object = row1(sScriptID)
            Dim value2 As Object = row2(sScriptID)
            ' Mirrors btnUp's temporary ID step, this time on the lower row.
            row2(sScriptID) = value1 + "Temp"
            row1(sScriptID) = value2
            row2(sScriptID) = value1

            value1 = row1(sScriptDesc)
            value2 = row2(sScriptDesc)
            row1(sScriptDesc) = value2
            row2(sScriptDesc) = value1

            ' Focus follows the moved item down, so repeated clicks keep moving it.
            view.FocusedRowHandle = hnd + 1
            DTS.AcceptChanges()

        Catch myException As Exception

            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub cmbProcessTypeID_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbProcessTypeID.KeyDown
        Try

            ' In VB the = comparison binds tighter than And, so this is Control And (KeyCode = S),
            ' combining two Booleans.
            If e.Control And e.KeyCode = Keys.S Then

                Call EnableEdit(True)

            End If

        Catch myException As Exception

            If ExceptionPolicy.HandleException(myException, "PresentationPolicy") Then Throw

        End Try
    End Sub
End Class
