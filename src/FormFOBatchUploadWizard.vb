' Edits the upload field map for one source ID through a three-page wizard. The first page picks a
' source from a lookup combo filled by the utility service. Moving on loads that source's map rows
' and the full field list into two grids. The add and remove buttons then create map rows or mark
' them deleted, and a row filter built from the selected names hides mapped fields from the left
' grid. Leaving the second page needs a column name on every live map row, and Finish sends the
' whole map table to the matching engine service. A counter shared by the navigation handlers and
' the page-changing handler lets one page change through per click.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns


Public Class FormFOBatchUploadWizard
    ''' <summary>
    ''' Gate for SelectedPageChanging: a handler sets it to 0 before a page move, the changing
    ''' handler raises it to 1 and allows that move, and any later move while it is 1 is cancelled.
    ''' Its starting value of 1 blocks page changes until the welcome page's Next resets it.
    ''' </summary>
    Dim i As Integer = 1
    ''' <summary>
    ''' Every upload field; its DefaultView row filter hides the fields that already have a map row.
    ''' </summary>
    Dim DTFieldList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Map rows for the chosen source, replaced on each SourceID step. Removed rows stay in the
    ''' table marked Deleted, so every loop over it skips that state.
    ''' </summary>
    Dim DTListSelected As New RS_MatchingEngine.DsProGenFo.FoAAAUploadMapSdfDataTable


    Public Sub New()
        InitializeComponent()

        ' Wires the source combo's button presses and typed-value handling to the shared combo
        ' handlers below.
        AddHandler Me.CmbSourceID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbSourceID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Refills a lookup by its control name, and only CMBSOURCEID is handled, so other names leave
    ''' the list untouched. A key narrows the lookup, and Nothing loads every source. Key fields,
    ''' captions and widths are pipe-separated in matching order, giving qSourceID at width 50 and
    ''' SourceName at width 100.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Dim v_CmbProp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCmb.Properties
        Dim v_sKeyField, v_sDisplayText, v_sWidth As String
        Dim v_sTableName As String, v_DT As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBSOURCEID"
                    v_sKeyField = "qSourceID|SourceName"
                    v_sDisplayText = "Source ID | Source Name"
                    v_sWidth = "50|100"
                    v_sTableName = "( Select qSourceID, SourceName from FoAAAUploadSourceIDSdf A) As Source"
                    v_DT = FendarenServices.UtilityService.GetLookUpData(v_sKeyField, v_sTableName, v_sKey, Nothing, Nothing, Nothing)

                    ModClientUtility.SetCMB(v_ObjCmb, v_DT, v_sKeyField, v_sDisplayText, v_sWidth, 0, 0)

            End Select

        Catch ex As Exception
            ' The policy decides whether the error is rethrown; otherwise it is handled there and
            ' the handler just returns.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' The ellipsis reloads the full source list before opening the popup, so sources added
            ' since the last load appear.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = CType(4, ButtonPredefines) Then
                Dim v_sCmbName = UCase(sender.Name)

                Select Case v_sCmbName
                    Case "CMBSOURCEID"
                        AutoWizard.ShowNewRecord("IFoAAAUploadSourceIDSdf")

                End Select
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the lookup key so the popup shows matching sources; empty text
            ' compares equal to Nothing and is skipped.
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

    ''' <summary>
    ''' Replaces DTFieldList with a fresh load, which drops any row filter set earlier, so callers
    ''' must reapply it afterwards. Both grids are bound only when fields exist; with none, both are
    ''' cleared even if map rows were loaded.
    ''' </summary>
    Private Sub LoadFullFieldListIntoGridField()
        Dim v_sTableName, v_sColName As String
        v_sColName = "qFieldName|Description"
        v_sTableName = "FoAAAUploadFieldSDf"
        Try
            DTFieldList = FendarenServices.UtilityService.GetLookUpData(v_sColName, v_sTableName, Nothing, Nothing, Nothing, Nothing)
            If (DTFieldList.Rows.Count > 0) Then
                GridControl1.DataSource = DTFieldList
                DirectCast(GridControl1.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
                GridControl2.DataSource = DTListSelected
                DirectCast(GridControl2.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else
                GridControl1.DataSource = Nothing
                GridControl2.DataSource = Nothing
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rows.Count includes rows marked Deleted, so a map whose rows were all removed is still sent.
    ''' The confirmation shows whether or not anything was sent.
    ''' </summary>
    Private Sub WizardControl_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl.FinishClick
        Try

            If Me.DTListSelected.Rows.Count > 0 Then
                FendarenServices.MatchingEngineService.UpdateUploadMap(Me.DTListSelected)
            End If

            MessageBox.Show("Upload Map Changes Saved.", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub WizardControl_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.NextClick
        Try
            ' Dispatches on the page being left; each branch resets the gate only when its checks
            ' pass.
            Select Case (e.Page.Name)
                Case "WelcomeWizardPage"
                    ' Resetting the gate lets the wizard's own move off the welcome page through.
                    If i = 1 Then
                        i = 0
                    End If
                Case "SourceID"
                    ' On failed validation the gate stays at 1, so the page change is cancelled
                    ' and the user stays on this page.
                    If dvpSourceID.Validate() = False Then
                        Exit Select
                    End If
                    i = 0
                    Me.WizardPage1.DescriptionText = "Please choose field which applies Source ID - " + CmbSourceID.Text
                    Me.GroupControl2.Text = "Source ID - " + CmbSourceID.Text
                    ' The map is fetched before the grids load so the second grid binds to the new
                    ' table. The filter is applied after loading because loading resets
                    ' DTFieldList. For example, with mapped A and B the filter becomes qFieldName
                    ' NOT IN ('A','B').
                    Me.DTListSelected = FendarenServices.MatchingEngineService.GetMapDataBySourceID(CmbSourceID.EditValue.ToString)
                    LoadFullFieldListIntoGridField()
                    If (DTListSelected.Rows.Count > 0) Then
                        Me.DTFieldList.DefaultView.RowFilter = "qFieldName NOT IN (" & Me.SelectedFieldList & ")"
                    End If
                    ' This explicit jump uses up the gate, so the wizard's own following move is
                    ' cancelled.
                    Me.WizardControl.SelectedPageIndex = 1

                Case "WizardPage1"
                    ' Rows.Count includes rows marked Deleted, so this check passes whenever the
                    ' table holds any row.
                    If (Me.DTListSelected.Rows.Count = 0) Then
                        MessageBox.Show("Please assign Field(s) in order to Proceed.", "No Field Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Select
                    End If
                    Dim bExcelColNameEmpty As Boolean = False
                    Dim iPosition As Integer
                    ' Stops at the first live row with no column name and leaves iPosition on it
                    ' for the warning. If none is found, iPosition ends at Rows.Count but is not
                    ' read, because the flag stays false.
                    For iPosition = 0 To DTListSelected.Rows.Count - 1
                        If Not (DTListSelected(iPosition).RowState = DataRowState.Deleted) Then
                            If (DTListSelected(iPosition).ExcelColName = "") Then
                                bExcelColNameEmpty = True
                                Exit For
                            End If
                        End If
                    Next
                    If (bExcelColNameEmpty) Then
                        Dim v_sFieldName As String = DTListSelected(iPosition).qFieldName.ToString()
                        MessageBox.Show("Please insert Attribute Value for  : " & v_sFieldName & " ", "Attribute Values Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Select
                    Else
                        i = 0
                        Me.WizardControl.SelectedPageIndex = 2
                    End If
            End Select

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub WizardControl_PrevClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.PrevClick
        Try
            ' The gate is reset first so only the explicit index change below passes, and the
            ' wizard's own back move is cancelled.
            i = 0
            Select Case (e.Page.Name)
                Case "WizardPage1"
                    Me.WizardControl.SelectedPageIndex = 0
                Case "CompletionWizardPage"
                    Me.WizardControl.SelectedPageIndex = 1
            End Select

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub WizardControl_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl.SelectedPageChanging
        Try
            ' The first change after a reset passes and raises the gate to 1, and every further
            ' change is cancelled until a handler resets it.
            If i < 1 Then
                i += 1
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnFieldAdd_Click(sender As Object, e As EventArgs) Handles btnFieldAdd.Click
        Try
            ' The field name is read from the focused row of the filtered left grid. Nothing
            ' happens when no row is focused.
            If (Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "qFieldName") <> String.Empty) Then

                Dim v_sFieldName As String = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "qFieldName")
                If v_sFieldName <> String.Empty Then
                    Dim iPosition As Integer
                    ' Searches the underlying table, not the filtered view; if no row matches, no
                    ' map row is added.
                    For iPosition = 0 To DTFieldList.Rows.Count - 1
                        If DTFieldList(iPosition).Item("qFieldName") = v_sFieldName Then

                            Dim v_row As RS_MatchingEngine.DsProGenFo.FoAAAUploadMapSdfRow = Me.DTListSelected.NewRow()
                            v_row.qSourceID = CmbSourceID.EditValue.ToString
                            v_row.qFieldName = v_sFieldName

                            ' Text columns start empty; ExcelColName must be filled before the
                            ' second page can be left.
                            v_row.ExcelColName = ""
                            v_row.MapTable = ""
                            v_row.ExtKey = ""
                            v_row.LocalKey = ""
                            v_row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                            v_row.KeyInBy = SecurityManager.CurrentUser.U_ID

                            Me.DTListSelected.Rows.Add(v_row)

                            ' Rebuilding the filter hides the field just added, and an empty list
                            ' clears the filter instead of building an empty IN list.
                            If SelectedFieldList() = "" Then
                                Me.DTFieldList.DefaultView.RowFilter = ""
                            Else
                                Me.DTFieldList.DefaultView.RowFilter = "qFieldName NOT IN (" & Me.SelectedFieldList & ")"
                            End If

                            Me.GridControl2.Focus()
                            ' The new row is appended, so focusing the last row selects it for
                            ' editing.
                            Me.GridView2.FocusedRowHandle = 0
                            Me.GridView2.FocusedRowHandle = Me.GridView2.RowCount - 1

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
    ''' Removes by name from the focused row of the right grid.
    ''' </summary>
    Private Sub BtnFieldRemove_Click(sender As Object, e As EventArgs) Handles btnFieldRemove.Click
        Try
            If Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "qFieldName") <> String.Empty Then
                Dim v_sFieldName As String = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "qFieldName")
                If v_sFieldName <> String.Empty Then
                    Dim iPosition As Integer
                    For iPosition = 0 To DTListSelected.Rows.Count - 1
                        If Not (DTListSelected(iPosition).RowState = DataRowState.Deleted) Then
                            If DTListSelected(iPosition).Item("qFieldName") = v_sFieldName Then

                                ' Delete marks the row instead of dropping it, so Finish sends the
                                ' removal to the service. The rebuilt filter then returns the
                                ' field to the left grid.
                                DTListSelected(iPosition).Delete()
                                If SelectedFieldList() = "" Then
                                    Me.DTFieldList.DefaultView.RowFilter = ""
                                Else
                                    Me.DTFieldList.DefaultView.RowFilter = "qFieldName NOT IN (" & Me.SelectedFieldList & ")"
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
    ''' Joins the names of live map rows as quoted, comma-separated values for an IN filter. For
    ''' example, rows X, Y (deleted) and Z give 'X','Z', and a table with no live rows gives an
    ''' empty string.
    ''' </summary>
    Private Function SelectedFieldList() As String
        Dim iposition As Integer
        Dim v_sReturn As String = ""
        For iposition = 0 To Me.DTListSelected.Rows.Count - 1
            If Not (DTListSelected(iposition).RowState = DataRowState.Deleted) Then
                If v_sReturn <> "" Then
                    v_sReturn += ","
                End If
                v_sReturn += "'" & DTListSelected(iposition).qFieldName.ToString() & "'"
            End If
        Next
        Return v_sReturn

    End Function
End Class
