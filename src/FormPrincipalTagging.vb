' Lets a user choose a principal and tag funds to it by moving rows between a grid of active funds
' and a grid of that principal's tagged funds. Each load fetches the principal's existing tags
' into DTListSelected, reloads the fund lookup into DTFundList, and hides already-tagged funds
' with a row filter on DTFundList's default view. This load runs from the constructor, after a
' save, or when the principal changes. The add and remove buttons change DTListSelected only in
' memory and rebuild that filter from SelectedFundList each time, so a fund appears in one grid or
' the other. Saving sends the whole tagging table and the principal text to the service, then
' reloads.
Imports FendarenServiceRef
Public Class FormPrincipalTagging

    Dim i As Integer = 1
    ''' <summary>
    ''' Active-fund lookup; it is replaced on every reload, so its DefaultView row filter must be
    ''' set again afterwards.
    ''' </summary>
    Dim DTFundList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Tag rows for the current principal, including rows marked deleted that stay in the table
    ''' until saved.
    ''' </summary>
    Dim DTListSelected As New RS_SDFTran.dsSDFTran.aaAAAAmlaTaggingSdfDataTable
    ''' <summary>
    ''' Lookup editor shared by every ControlPerson cell in the selected-funds grid.
    ''' </summary>
    Dim cmbControlPerson As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim m_PrincipalCode As String

    Sub New(ByVal v_Principal As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Stored before init runs, because init reads this field to pick the principal and load
        ' its tags.
        m_PrincipalCode = v_Principal
        ' Add any initialization after the InitializeComponent() call.
        AppyUIText()
        init()

        ' Both the ellipsis button and typed text go through LoadCMB to fill the principal list
        ' before its popup opens.
        AddHandler Me.CmbPrincipalCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbPrincipalCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub


    ''' <summary>
    ''' Clears both grids and disables the fund group first, so an empty principal leaves nothing
    ''' loaded and nothing editable.
    ''' </summary>
    Private Sub init()
        Me.CmbPrincipalCode.SetMyValue(m_PrincipalCode)
        Me.grpFundAtt.Enabled = False
        gcFundList.DataSource = Nothing
        gcFundListSelected.DataSource = Nothing

        If m_PrincipalCode <> "" Then
            Me.grpFundAtt.Enabled = True

            DTListSelected = _
                FendarenServices.SDFTranService.GetAmlaTaggingByPrincipal(m_PrincipalCode)

            ' Runs after the tags are fetched so the selected grid binds to the newly returned
            ' table.
            LoadFullFundListIntoGridFundList()

            ' The filter is applied only when tags exist, because an empty SelectedFundList would
            ' leave an empty IN list in the filter expression.
            If DTListSelected.Rows.Count > 0 Then
                DTFundList.DefaultView.RowFilter = _
                    "qFundCode NOT IN (" + SelectedFundList() + ")"
            End If
        End If
    End Sub

    Private Sub AppyUIText()
        GCPrincipalListing.Text = MYLanguage.Hdr_PrincipalListing
        LblPrincipalCode.Text = MYLanguage.Lbl_Principal
        BtnSave.Text = MYLanguage.Btn_Save
        Me.Text = MYLanguage.Hdr_PrincipalListing
    End Sub

    ''' <summary>
    ''' Chooses the list to load from the control's upper-cased name; a name with no matching case
    ''' loads nothing, and v_sKey carries any typed search text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPRINCIPALCODE"
                    QuickCMBLoad("AMLAPRINCIPALSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)


            End Select
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or handled here; every
            ' handler in this form follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Loads and pops up the list only when something has been typed.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadFullFundListIntoGridFundList()
        Try
            ' Fetches code and name for funds with Inactive = 0 only.
            DTFundList = _
                    FendarenServices.UtilityService.GetLookUpData _
                        ("qFundCode|FundName", "aaAAAFundSdf", Nothing, "Inactive = 0", Nothing, Nothing)


            If DTFundList.Rows.Count > 0 Then
                gcFundList.DataSource = DTFundList
                CType(gcFundList.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                ' The selected grid is bound only when at least one active fund exists; otherwise
                ' both grids are left unbound.
                gcFundListSelected.DataSource = DTListSelected
                CType(gcFundListSelected.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

            Else
                gcFundList.DataSource = Nothing
                gcFundListSelected.DataSource = Nothing

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each time a ControlPerson cell enters edit mode, the editor's list is refilled with
    ''' principals of type ControlPerson. It displays and stores the Principal code, so the cell's
    ''' value matches its text.
    ''' </summary>
    Private Sub GridViewFundSelected_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridViewFundSelected.CustomRowCellEditForEditing
        Try
            If e.Column.FieldName = "ControlPerson" Then
                cmbControlPerson.DataSource = FendarenServices.UtilityService.GetDynamicData("select Principal,Firstname from aaAAAAmlaPrincipalSdf where PrincipalType='ControlPerson'")
                cmbControlPerson.DisplayMember = "Principal"
                cmbControlPerson.ValueMember = "Principal"
                e.RepositoryItem = cmbControlPerson
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnFundAdd_Click(sender As Object, e As EventArgs) Handles btnFundAdd.Click
        Try

            If GridViewFund.GetRowCellDisplayText(GridViewFund.FocusedRowHandle, "qFundCode") <> String.Empty Then
                Dim v_fundgroupcode As String = GridViewFund.GetRowCellDisplayText(GridViewFund.FocusedRowHandle, "qFundCode")
                ' Computed before the new row is added; for example, existing ranks 1 and 3 give a
                ' new rank of 4.
                Dim v_newrank As Integer = GetMaxRank() + 1

                If v_fundgroupcode <> String.Empty Then
                    ' Checks that the focused code exists in the fund list, and Exit For makes
                    ' sure one click adds at most one tag row.
                    For i As Integer = 0 To DTFundList.Rows.Count - 1
                        If DTFundList.Rows(i).Item("qFundCode") = v_fundgroupcode Then

                            Dim rowNew As RS_SDFTran.dsSDFTran.aaAAAAmlaTaggingSdfRow = DTListSelected.NewRow()
                            rowNew.qFundCode = v_fundgroupcode
                            rowNew.Principal = CmbPrincipalCode.EditValue
                            rowNew.ControlPerson = ""
                            rowNew.Rank = v_newrank
                            rowNew.BeneficialFlag = 0
                            rowNew.Relationship = ""

                            DTListSelected.Rows.Add(rowNew)

                            ' Rebuilding the filter hides the newly tagged fund from the left
                            ' grid.
                            If SelectedFundList() = "" Then
                                DTFundList.DefaultView.RowFilter = ""
                            Else
                                DTFundList.DefaultView.RowFilter = _
                                    "qFundCode NOT IN (" + SelectedFundList() + ")"
                            End If

                            Me.gcFundListSelected.Focus()
                            GridViewFundSelected.FocusedRowHandle = 0

                            'set row focus
                            Me.GridViewFundSelected.FocusedRowHandle = DTListSelected.Rows.Count - 1

                            Exit For
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Finds the focused tagged fund and deletes its first live row, then rebuilds the filter so
    ''' the fund reappears on the left.
    ''' </summary>
    Private Sub BtnFundRemove_Click(sender As Object, e As EventArgs) Handles btnFundRemove.Click
        Try
            If GridViewFundSelected.GetRowCellDisplayText(GridViewFundSelected.FocusedRowHandle, "qFundCode") <> String.Empty Then
                Dim v_fundgroupcode As String = GridViewFundSelected.GetRowCellDisplayText(GridViewFundSelected.FocusedRowHandle, "qFundCode")
                If v_fundgroupcode <> String.Empty Then
                    For i As Integer = 0 To DTListSelected.Rows.Count - 1
                        ' Deleted rows are skipped because ADO.NET throws when reading field
                        ' values from a deleted row.
                        If CBool(DTListSelected.Rows(i).RowState <> System.Data.DataRowState.Deleted) Then
                            If DTListSelected.Rows(i).Item("qFundCode") = v_fundgroupcode Then
                                ' An unsaved added row is removed outright, while a loaded row is
                                ' only marked deleted and kept for the save.
                                DTListSelected.Rows(i).Delete()

                                ' When no live tags remain, the filter is cleared so every active
                                ' fund shows again.
                                If SelectedFundList() = "" Then
                                    DTFundList.DefaultView.RowFilter = ""
                                    Exit Sub
                                Else
                                    DTFundList.DefaultView.RowFilter = _
                                        "qFundCode NOT IN (" + SelectedFundList() + ")"

                                    Exit Sub
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads Rank through the grid view rather than the table. Null or non-numeric ranks are
    ''' ignored, and an empty grid returns 0, so the first added fund gets rank 1.
    ''' </summary>
    Private Function GetMaxRank() As Integer
        Dim maxRank As Integer = 0
        For i As Integer = 0 To Me.GridViewFundSelected.DataRowCount - 1
            Dim value As Object = Me.GridViewFundSelected.GetRowCellValue(i, "Rank")

            Dim intValue As Integer
            If value IsNot Nothing AndAlso value IsNot DBNull.Value AndAlso Integer.TryParse(value.ToString(), intValue) Then
                maxRank = Math.Max(maxRank, intValue)
            End If
        Next
        Return maxRank
    End Function

    ''' <summary>
    ''' Builds a quoted, comma-separated list such as 'F1','F2' for the NOT IN filter, leaving out
    ''' deleted rows.
    ''' </summary>
    Private Function SelectedFundList() As String
        Dim strFund As String = ""

        For i As Integer = 0 To DTListSelected.Rows.Count - 1
            If CBool(DTListSelected.Rows(i).RowState <> System.Data.DataRowState.Deleted) Then
                If strFund <> "" Then strFund += ","
                strFund += "'" + DTListSelected.Item(i).qFundCode.ToString + "'"
            End If
        Next

        Return strFund
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' The service is called only when the table has rows; the completion message is shown
            ' either way.
            If DTListSelected.Rows.Count > 0 Then
                FendarenServices.SDFTranService.DeleteNUpdateAmlaTaggingByPrincipal(DTListSelected, CmbPrincipalCode.Text)
            End If

            MessageBox.Show("Amla Tagging Changes Saved.", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Reloads using the principal given to the constructor and sets the combo back to that
            ' principal.
            init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Repeats init's load steps keyed by the combo text; an empty text leaves the current grids
    ''' and group state unchanged.
    ''' </summary>
    Private Sub CmbPrincipalCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbPrincipalCode.EditValueChanged
        If CmbPrincipalCode.Text <> "" Then
            Me.grpFundAtt.Enabled = True

            DTListSelected = _
                FendarenServices.SDFTranService.GetAmlaTaggingByPrincipal(CmbPrincipalCode.Text)

            LoadFullFundListIntoGridFundList()

            If DTListSelected.Rows.Count > 0 Then
                DTFundList.DefaultView.RowFilter = _
                    "qFundCode NOT IN (" + SelectedFundList() + ")"
            End If
        End If
    End Sub
End Class
