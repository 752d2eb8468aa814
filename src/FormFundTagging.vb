' A form for choosing a fund and managing which principals are tagged to it. Principals move
' between an available grid (GridControl2/GridView3) and a selected grid (GridControl1/GridView1).
' The two grids share two tables. DTPrincipalList holds every principal from the lookup service,
' and DTListSelected holds the fund's tagging rows. The available list is hidden by a row filter
' that excludes active selected principals, and the filter is rebuilt after every load, add and
' remove. Loading runs from init and from the fund combo's change handler. Saving sends the
' selected table to the service, then calls init again.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral

Public Class FormFundTagging
    Dim i As Integer = 1
    ''' <summary>
    ''' Replaced on every load, so its DefaultView.RowFilter must be set after
    ''' LoadFullFundListIntoGridFundList runs.
    ''' </summary>
    Dim DTPrincipalList As New GeneralLookUpDataTable
    ''' <summary>
    ''' Removed rows stay in this table in the Deleted state, so every loop over it skips that
    ''' state.
    ''' </summary>
    Dim DTListSelected As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaTaggingSdfDataTable
    ''' <summary>
    ''' One editor instance is reused for every ControlPerson cell, and its data source is requeried
    ''' each time a cell starts editing.
    ''' </summary>
    Dim cmbControlPerson As New RepositoryItemLookUpEdit
    Private m_FundCode As String
    Public Sub New(ByVal v_Fund As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.m_FundCode = v_Fund
        AppyUIText()
        init()
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
    ''' <summary>
    ''' Clears both grids and disables the group first. Then, only for a non-empty fund code, it
    ''' enables editing, fetches that fund's tagging rows, loads the principal list and hides
    ''' already-tagged principals.
    ''' </summary>
    Private Sub init()
        CmbFundCode.SetMyValue(m_FundCode)
        GroupControl1.Enabled = False
        GridControl2.DataSource = Nothing
        GridControl1.DataSource = Nothing


        If m_FundCode <> "" Then
            GroupControl1.Enabled = True
            DTListSelected = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaTaggingByFundCode(m_FundCode)
            LoadFullFundListIntoGridFundList()
            ' The filter is skipped for an empty selection, because SelectedPrincipalList would
            ' return "" and "NOT IN ()" is not a valid filter expression.
            If DTListSelected.Rows.Count > 0 Then
                DTPrincipalList.DefaultView.RowFilter = "Principal NOT IN (" + SelectedPrincipalList() + ")"
            End If
        End If

    End Sub
    Private Sub AppyUIText()
        Me.GCPrincipalListing.Text = MYLanguage.Hdr_PrincipalListing
        Me.LblFundCode.Text = MYLanguage.Lbl_FundCode
        Me.BtnSave.Text = MYLanguage.Btn_Save
        Me.Text = MYLanguage.Hdr_PrincipalListing
    End Sub
    ''' <summary>
    ''' Dispatches on the upper-cased control name. Only CMBFUNDCODE is handled, loading the
    ''' "FUNDSDF" lookup with the optional key, and any other control name does nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    Call QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' Exceptions go to the "PresentationPolicy" handler, and the exception is rethrown
            ' only when that handler returns True.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a full, unkeyed load before the popup opens.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Typed text is passed as the lookup key, so the popup list is loaded for what the
            ' user entered.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Fetches Principal and Firstname for all principals. Both grids are bound only when at least
    ''' one principal exists; otherwise both are unbound, even if the fund has tagged rows.
    ''' </summary>
    Private Sub LoadFullFundListIntoGridFundList()
        Try
            DTPrincipalList = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("Principal|Firstname", "aaAAAAmlaPrincipalSdf", Nothing, Nothing, Nothing, Nothing)
            If DTPrincipalList.Rows.Count > 0 Then
                GridControl2.DataSource = DTPrincipalList
                DirectCast(GridControl2.FocusedView, GridView).BestFitColumns()
                GridControl1.DataSource = DTListSelected
                DirectCast(GridControl1.FocusedView, GridView).BestFitColumns()
            Else
                GridControl2.DataSource = Nothing
                GridControl1.DataSource = Nothing
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridView1_CustomRowCellEditForEditing(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        Try
            If e.Column.FieldName = "ControlPerson" Then

                ' Display and value members are both Principal, so the ControlPerson cell stores a
                ' principal code chosen from principals of type ControlPerson.
                cmbControlPerson.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("select Principal,Firstname from aaAAAAmlaPrincipalSdf where PrincipalType='ControlPerson'")
                cmbControlPerson.DisplayMember = "Principal"
                cmbControlPerson.ValueMember = "Principal"
                e.RepositoryItem = cmbControlPerson


            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnPrincipalAdd_Click(sender As Object, e As EventArgs) Handles btnPrincipalAdd.Click
        Try
            ' Display text of the focused available row is empty when nothing is focused, which
            ' makes the click do nothing.
            If GridView3.GetRowCellDisplayText(GridView3.FocusedRowHandle, "Principal") <> String.Empty Then

                Dim PrincipalString = GridView3.GetRowCellDisplayText(GridView3.FocusedRowHandle, "Principal")
                ' Computed once per click as one above the highest rank shown. For example, ranks
                ' 1 and 3 give 4, and an empty grid gives 1.
                Dim maxRank = GetMaxRank() + 1
                If PrincipalString <> String.Empty Then

                    ' Adds a row only when the focused principal is found in DTPrincipalList, and
                    ' stops at the first match.
                    For i As Integer = 0 To DTPrincipalList.Rows.Count - 1
                        If DTPrincipalList.Item(i)("Principal") = PrincipalString Then
                            Dim Drselected As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaTaggingSdfRow
                            ' The fund comes from the combo's EditValue. ControlPerson and
                            ' Relationship start empty and BeneficialFlag starts at 0, to be
                            ' filled in the selected grid.
                            Drselected = DTListSelected.NewRow
                            Drselected.qFundCode = CmbFundCode.EditValue
                            Drselected.Principal = PrincipalString
                            Drselected.ControlPerson = ""
                            Drselected.Rank = maxRank
                            Drselected.BeneficialFlag = 0
                            Drselected.Relationship = ""
                            DTListSelected.Rows.Add(Drselected)
                            If SelectedPrincipalList() = "" Then
                                DTPrincipalList.DefaultView.RowFilter = ""
                            Else
                                DTPrincipalList.DefaultView.RowFilter = "Principal NOT IN (" + SelectedPrincipalList() + ")"
                            End If
                            GridControl1.Focus()
                            ' Ends with focus on the handle equal to the last index of
                            ' DTListSelected.Rows, where the new row was appended.
                            GridView1.FocusedRowHandle = 0
                            GridView1.FocusedRowHandle = DTListSelected.Rows.Count - 1

                            Exit For
                        End If

                    Next

                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marks the matching selected row Deleted and rebuilds the filter, so the principal reappears
    ''' in the available grid.
    ''' </summary>
    Private Sub BtnPrincipalRemove_Click(sender As Object, e As EventArgs) Handles btnPrincipalRemove.Click
        Try
            If GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Principal") <> String.Empty Then
                Dim PrincipalString = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Principal")
                If PrincipalString <> String.Empty Then

                    For i As Integer = 0 To DTListSelected.Rows.Count - 1
                        ' Reading a field of a Deleted DataRow throws, so such rows must be
                        ' skipped before comparing Principal.
                        If DTListSelected.Item(i).RowState <> System.Data.DataRowState.Deleted Then
                            If DTListSelected.Item(i)("Principal") = PrincipalString Then
                                DTListSelected.Item(i).Delete()
                                If SelectedPrincipalList() = "" Then
                                    DTPrincipalList.DefaultView.RowFilter = ""
                                Else
                                    DTPrincipalList.DefaultView.RowFilter = "Principal NOT IN (" + SelectedPrincipalList() + ")"
                                End If
                                Exit For
                            End If
                        End If
                    Next

                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Scans only the rows GridView1 shows, ignoring null, DBNull and non-integer Rank values.
    ''' Returns 0 when there are none.
    ''' </summary>
    Private Function GetMaxRank() As Integer
        Dim maxRank As Integer = 0

        For rowHandle As Integer = 0 To GridView1.DataRowCount - 1
            Dim cellValue As Object = GridView1.GetRowCellValue(rowHandle, "Rank") ' Get the value of the "Rank" column in each row
            Dim rankValue As Integer

            ' Check if the cell value is not null before trying to parse it to an integer
            If cellValue IsNot Nothing AndAlso cellValue IsNot DBNull.Value AndAlso Integer.TryParse(cellValue.ToString(), rankValue) Then
                maxRank = Math.Max(maxRank, rankValue) ' Update maxRank if the current row's value is higher
            End If
        Next
        Return maxRank
    End Function
    ''' <summary>
    ''' Builds a quoted, comma-separated list of active principals for a NOT IN filter, doubling
    ''' embedded quotes. For example, A and O'Neil give 'A','O''Neil'. Returns "" when no active
    ''' rows remain.
    ''' </summary>
    Private Function SelectedPrincipalList() As String
        Dim list = ""
        For i As Integer = 0 To DTListSelected.Rows.Count - 1
            If DTListSelected.Item(i).RowState <> System.Data.DataRowState.Deleted Then
                If list <> "" Then
                    list = list + ","
                End If
                list = list + "'" + DTListSelected.Item(i).Principal.ToString.Replace("'", "''") + "'"
            End If
        Next
        Return list
    End Function
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Rows.Count includes Deleted rows, so a table holding only removals is still sent.
            ' The confirmation message is shown whether or not the service was called.
            If DTListSelected.Rows.Count > 0 Then
                FendarenServiceRef.FendarenServices.SDFTranService.DeleteNUpdateAmlaTaggingByFundCode(DTListSelected, CmbFundCode.Text)
            End If
            MessageBox.Show("Amla Tagging Changes Saved.", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloads both grids with the fund currently chosen in the combo.
            m_FundCode = CmbFundCode.Text
            init()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Repeats init's loading using the combo Text. When the text is empty, the group's enabled
    ''' state and both grids are left unchanged.
    ''' </summary>
    Private Sub CmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbFundCode.EditValueChanged
        If CmbFundCode.Text <> "" Then
            GroupControl1.Enabled = True
            DTListSelected = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaTaggingByFundCode(CmbFundCode.Text)
            LoadFullFundListIntoGridFundList()
            If DTListSelected.Rows.Count > 0 Then
                DTPrincipalList.DefaultView.RowFilter = "Principal NOT IN (" + SelectedPrincipalList() + ")"
            End If

        End If
    End Sub
End Class
