' A user control that shows a grid of general ledger codes against asset account types for one
' chosen group from cmbFinGrp3, with one checkbox per asset type that marks whether a stored link
' exists. Choosing a group enables cmbGLCode and rebuilds the grid through FillGrid, and choosing
' a GL category keeps only the codes whose first character matches it. Checkbox edits are queued
' in accounts by the CellValueChanged handler and are applied one at a time by the save button,
' after which FillGrid reloads the grid and empties the queue. DeleteRecord removes every stored
' link that the selected rows have within the current group.
Imports System.Linq
Imports FendarenServices = FendarenServiceRef.FendarenServices
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFAccounting
Imports FendarenServiceRef.RS_UtilityService
Imports System.IO
Imports FendarenCommonLib
Imports FendarenControls

Imports FendarenCommonLib.ExceptionPolicy
Imports System.ServiceModel
Imports ObreRo.FendarenClientAppConfig
Public Class UCRPGLAssetFinGrpTag
    ''' <summary>
    ''' Holds the group value from cmbFinGrp3. While it is empty FillGrid adds no rows, and it is
    ''' the group key used by IsValidAssetFinGrp, DeleteRecord and every queued edit.
    ''' </summary>
    Private selectedFinGrp3 As String
    ''' <summary>
    ''' Holds the first character of cmbGLCode's value. It starts as Nothing, and in VB both Nothing
    ''' and "" compare equal to "", so an unset or cleared value means no category filter.
    ''' </summary>
    Private selectedGLCategory As String
    ''' <summary>
    ''' Holds pending checkbox edits in the order they were made. FillGrid clears it, so a refresh
    ''' or a change of group or category discards edits that were not saved.
    ''' </summary>
    Dim accounts As New List(Of AccountInfo)

    ''' <summary>
    ''' Describes one queued edit: the GL code, the asset type code cut from the column name, the
    ''' group in force when the edit was made, and the state the checkbox should have.
    ''' </summary>
    Public Class AccountInfo
        Public Property qGLCode As String
        Public Property qAssetAccType As String
        Public Property qRptGrp3ID As String
        Public Property checked As Boolean
    End Class


    ''' <summary>
    ''' Both combos share the same two handlers, and LoadCMB tells them apart by control name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        AddHandler cmbFinGrp3.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbGLCode.ButtonPressed, AddressOf ComboControl_ButtonPressed

        AddHandler cmbFinGrp3.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbGLCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub UCRPGLAssetFinGrpTag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Me.LblTitle.Text = MYLanguage.Hdr_GLAssetFinRptGrp
            ' The GL category combo stays disabled until a group is chosen in
            ' cmbFinGrp3_EditValueChanged.
            cmbGLCode.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        DeleteRecord()
    End Sub

    ''' <summary>
    ''' Builds the confirmation text from the selection. No selection shows a message and stops.
    ''' Selecting every row gives "ALL", selecting more than five gives a count, and any other
    ''' selection lists one line per row, joined by CRLF.
    ''' </summary>
    Public Sub DeleteRecord()
        Try
            Dim selectedRowHandles = gvGLAssetFinGrp.GetSelectedRows()
            Dim recordNames As String = ""
            If selectedRowHandles.Length = 0 Then
                MessageBox.Show(MYLanguage.Str_SelectOneRowtoDel)
                Exit Sub
            ElseIf selectedRowHandles.Length = gvGLAssetFinGrp.RowCount Then
                recordNames = "ALL"
            ElseIf selectedRowHandles.Length > 5 Then
                recordNames = String.Format(MYLanguage.Str_NoOfRowsSelected, selectedRowHandles.Length)
            Else
                For Each rowHandle In selectedRowHandles
                    If recordNames = "" Then
                        recordNames = $"{gvGLAssetFinGrp.GetRowCellValue(rowHandle, "qGLCode")} - {gvGLAssetFinGrp.GetRowCellValue(rowHandle, "qAssetAccType")} - {gvGLAssetFinGrp.GetRowCellValue(rowHandle, "qRptGrp3ID")}"
                    Else
                        recordNames = recordNames & vbCrLf & $"{gvGLAssetFinGrp.GetRowCellValue(rowHandle, "qGLCode")} - {gvGLAssetFinGrp.GetRowCellValue(rowHandle, "qAssetAccType")} - {gvGLAssetFinGrp.GetRowCellValue(rowHandle, "qRptGrp3ID")}"
                    End If
                Next
            End If

            If MessageBox.Show(MYLanguage.Str_DeleteRequest + "?" + vbCrLf + recordNames, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                For Each rowHandle In selectedRowHandles
                    ' Every column except the two text columns is an asset type. Its code is taken
                    ' from the column name before the first hyphen, so "A1 - Land" gives "A1", and
                    ' it is looked up together with the row's GL code and the current group.
                    For Each column As DevExpress.XtraGrid.Columns.GridColumn In gvGLAssetFinGrp.Columns
                        If column.FieldName <> "qGLCode" AndAlso column.FieldName <> "Description" Then
                            Dim dtGLAssetFinGrp As New dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable

                            dtGLAssetFinGrp = FendarenServices.SDFAccoutingService.GetGLAssetFinGrpData(gvGLAssetFinGrp.GetRowCellValue(rowHandle, "qGLCode"), column.FieldName.Split("-"c)(0).Trim(), selectedFinGrp3)
                            ' Only asset columns with a stored link for this GL code return a row.
                            If dtGLAssetFinGrp.Rows.Count > 0 Then
                                ' Delete marks the fetched row as deleted, and
                                ' UpdateGLAssetFinGrpSdf is then called with that table. Columns
                                ' with no stored link are skipped.
                                dtGLAssetFinGrp.Rows(0).Delete()
                                FendarenServices.SDFAccoutingService.UpdateGLAssetFinGrpSdf(dtGLAssetFinGrp)
                            End If
                        End If
                    Next
                Next
                ' Reloading rebuilds the checkboxes from the stored links and also empties the
                ' pending-edit queue.
                FillGrid()
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Try
            ' If the dialog is cancelled, FileName stays empty and nothing is exported.
            Dim SaveFileDialog As New SaveFileDialog With {
                .Filter = "Excel file|*.xls"
            }
            SaveFileDialog.ShowDialog()
            If SaveFileDialog.FileName <> "" Then
                gcGLAssetFinGrp.ExportToXls(SaveFileDialog.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The list is reloaded on every button press, so the popup always shows fresh data.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        LoadCMB(sender)
        sender.ShowPopup()
    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' When text has been typed, it is passed to LoadCMB as the filter key before the popup
            ' opens.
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
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' The name is uppercased so that matching ignores case. Any control with another name
            ' is ignored.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFINGRP3"
                    QuickCMBLoad("FINGROUPING3SDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBGLCODE"
                    QuickCMBLoad("GLCATEGORYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFinGrp3_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFinGrp3.EditValueChanged
        Dim lookupEdit As FendarenLookUpEdit = CType(sender, FendarenLookUpEdit)
        ' The ?. operator gives Nothing when the combo is cleared. Nothing compares equal to "",
        ' so the else branch runs only when a real group is chosen.
        selectedFinGrp3 = lookupEdit.EditValue?.ToString()
        FillGrid()
        If selectedFinGrp3 = "" Then
            cmbGLCode.Enabled = False
            selectedGLCategory = ""
            ' Clearing cmbGLCode raises its own EditValueChanged, which sets the filter again and
            ' reloads the grid once more.
            cmbGLCode.EditValue = Nothing
        Else
            cmbGLCode.Enabled = True
        End If

    End Sub

    Private Sub cmbGLCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbGLCode.EditValueChanged
        Dim lookupEdit As FendarenLookUpEdit = CType(sender, FendarenLookUpEdit)
        ' The ?. operator short-circuits the whole chain, so a cleared combo yields Nothing and
        ' removes the filter. A value of "2" keeps only codes that begin with "2".
        selectedGLCategory = lookupEdit.EditValue?.ToString().Substring(0, 1)
        FillGrid()
    End Sub

    ''' <summary>
    ''' Makes three lookup calls: asset types, GL codes, and the stored links across all groups. It
    ''' then builds a table with two text columns plus one Boolean column per asset type, and fills
    ''' one row per GL code that passes the category filter. It also clears the pending edits.
    ''' </summary>
    Private Sub FillGrid()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading data")
            accounts.Clear()

            Dim AssetFinGrpDT As New dsSDFGeneral.GeneralLookUpDataTable
            AssetFinGrpDT = FendarenServices.UtilityService.GetLookUpData("qAssetAccType|Description", "BoAAAGLAssetCodeSdf", Nothing, Nothing, Nothing, Nothing)

            ' Fetch GLCategory data
            Dim GLCategoryDT As New dsSDFGeneral.GeneralLookUpDataTable
            GLCategoryDT = FendarenServices.UtilityService.GetLookUpData("qGLCode|Description", "BoAAAGLChartSdf", Nothing, Nothing, Nothing, Nothing)

            ' Fetch AssetFinGrp relationships
            Dim AssetFinGrpRelationships As New dsSDFGeneral.GeneralLookUpDataTable
            AssetFinGrpRelationships = FendarenServices.UtilityService.GetLookUpData("qGLCode|qRptGrp3ID|qAssetAccType", "BoAAAGLAssetFinGrpSdf", Nothing, Nothing, Nothing, Nothing)

            ' Create a new DataTable to hold the combined data
            Dim combinedDT As New DataTable()
            Dim column1 As New DataColumn("qGLCode", GetType(String))
            Dim column2 As New DataColumn("Description", GetType(String))
            combinedDT.Columns.Add(column1)
            combinedDT.Columns.Add(column2)

            ' Add dynamic boolean columns for each asset
            For Each assetRow As dsSDFGeneral.GeneralLookUpRow In AssetFinGrpDT
                ' The save and delete paths recover the asset code by splitting this name at its
                ' first hyphen, so the name format and that split must stay in step.
                Dim column As New DataColumn(assetRow("qAssetAccType").ToString & " - " & assetRow("Description").ToString, GetType(Boolean))
                combinedDT.Columns.Add(column)
            Next

            ' Loop through each GLCode row and add it to the combined DataTable
            For Each glCodeRow As DataRow In GLCategoryDT.Rows
                ' With selectedGLCategory "1", code "1100" is kept and "2100" is skipped.
                If selectedGLCategory = "" OrElse glCodeRow("qGLCode").ToString.Substring(0, 1) = selectedGLCategory Then
                    ' With no group chosen, no rows are added, so the grid shows only column
                    ' headers.
                    If selectedFinGrp3 <> "" Then
                        Dim newRow As DataRow = combinedDT.NewRow()
                        newRow("qGLCode") = glCodeRow("qGLCode")
                        newRow("Description") = glCodeRow("Description")

                        For Each assetRow As dsSDFGeneral.GeneralLookUpRow In AssetFinGrpDT
                            Dim sGLCode As String = glCodeRow("qGLCode")
                            Dim sAssetCode As String = assetRow("qAssetAccType")
                            Dim assetColumnName As String = assetRow("qAssetAccType").ToString & " - " & assetRow("Description").ToString
                            ' A cell is checked only when a stored link exists for this GL code,
                            ' asset type and the current group.
                            newRow(assetColumnName) = IsValidAssetFinGrp(sGLCode, sAssetCode, AssetFinGrpRelationships)
                        Next

                        combinedDT.Rows.Add(newRow)
                    End If
                End If
            Next

            ' Rebinding replaces the earlier table, so the grid columns follow the current set of
            ' asset types.
            gcGLAssetFinGrp.DataSource = combinedDT

            gvGLAssetFinGrp.Columns("qGLCode").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            gvGLAssetFinGrp.Columns("Description").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            gvGLAssetFinGrp.Columns("qGLCode").OptionsColumn.AllowEdit = False
            gvGLAssetFinGrp.Columns("Description").OptionsColumn.AllowEdit = False
            gvGLAssetFinGrp.Columns("Description").Width = 200

            ' Only one row can be selected at a time, and this limits what DeleteRecord receives.
            gvGLAssetFinGrp.OptionsSelection.MultiSelect = False

            gvGLAssetFinGrp.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
            gvGLAssetFinGrp.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True

            ' Set width for other columns if needed
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In gvGLAssetFinGrp.Columns
                If column.FieldName <> "qGLCode" AndAlso column.FieldName <> "Description" Then
                    column.Width = 130
                End If
            Next

            ' Removing the handler before adding it keeps exactly one subscription, however many
            ' times FillGrid runs.
            RemoveHandler gvGLAssetFinGrp.CellValueChanged, AddressOf GvGLAssetFinGrp_CellValueChanged
            AddHandler gvGLAssetFinGrp.CellValueChanged, AddressOf GvGLAssetFinGrp_CellValueChanged
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' The wait form closes even when loading fails.
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Scans every stored link once for each cell, so the work grows with GL codes × asset types ×
    ''' links. A missing table gives False.
    ''' </summary>
    Private Function IsValidAssetFinGrp(glCode As String, assetType As String, AssetFinGrpDT As dsSDFGeneral.GeneralLookUpDataTable) As Boolean
        Return If(AssetFinGrpDT Is Nothing, False, AssetFinGrpDT.AsEnumerable().Any(Function(row) row("qGLCode").ToString() = glCode AndAlso
                                                                                row("qAssetAccType").ToString() = assetType AndAlso
                                                                                row("qRptGrp3ID") = selectedFinGrp3))
    End Function

    Private Sub GvGLAssetFinGrp_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        ' Only Boolean cells, which are the asset checkboxes, are queued.
        If TypeOf e.Value Is Boolean Then
            ' Get the QGLCode and AssetCode from the changed cell
            Dim assetCode As String = e.Column.FieldName.Split("-"c)(0).Trim()
            Dim qGLCode As String = gvGLAssetFinGrp.GetRowCellValue(e.RowHandle, "qGLCode")
            Dim isChecked As Boolean = CBool(e.Value)
            ' Every change adds its own entry, so checking and then unchecking the same cell
            ' leaves two entries that are replayed in order.
            accounts.Add(New AccountInfo With {.qGLCode = qGLCode, .qAssetAccType = assetCode, .qRptGrp3ID = selectedFinGrp3, .checked = isChecked})
        End If
    End Sub


    ''' <summary>
    ''' For each queued edit, the handler reads the stored link first. If the cell is checked and no
    ''' link exists, a row is inserted with the service time and the current user. If the cell is
    ''' unchecked and a link exists, that row is deleted. Otherwise the table is sent unchanged.
    ''' Because each entry reads the current state, a check followed by an uncheck on code "1100"
    ''' and type "A1" inserts the link and then deletes it.
    ''' </summary>
    Private Sub btnSaveAssetFinGrp_Click(sender As Object, e As EventArgs) Handles btnSaveAssetFinGrp.Click
        Try
            If accounts.Count = 0 Then
                MessageBox.Show("No changes to save.", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ShowWaitForm(True)
            SetWaitFormText("Saving data")

            For Each account In accounts
                Dim dtGLAssetFinGrp As New dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable
                dtGLAssetFinGrp = FendarenServices.SDFAccoutingService.GetGLAssetFinGrpData(account.qGLCode, account.qAssetAccType, account.qRptGrp3ID)

                If account.checked Then
                    If dtGLAssetFinGrp.Rows.Count = 0 Then
                        ' The row is created from the typed table, so it carries that table's
                        ' schema before the key columns are filled.
                        Dim dr = dtGLAssetFinGrp.NewBoAAAGLAssetFinGrpSdfRow()
                        dr.qGLCode = account.qGLCode
                        dr.qAssetAccType = account.qAssetAccType
                        dr.qRptGrp3ID = account.qRptGrp3ID
                        dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                        dtGLAssetFinGrp.Rows.Add(dr)
                    End If
                Else
                    If dtGLAssetFinGrp.Rows.Count > 0 Then
                        dtGLAssetFinGrp.Rows(0).Delete()
                    End If
                End If

                FendarenServices.SDFAccoutingService.UpdateGLAssetFinGrpSdf(dtGLAssetFinGrp)
            Next

            ' This empties accounts only on success. After a failure the queue remains, and saving
            ' again is still consistent because each entry checks the stored state before it
            ' inserts or deletes.
            FillGrid()

            ' By this point, FillGrid's Finally block has already closed the wait form opened
            ' above.
            MessageBox.Show("Changes saved successfully.", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Any open wait form is closed before a new one is shown, so nested callers such as save
    ''' followed by FillGrid never stack forms. The innermost close ends the form for both.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The text " Please wait..." is always appended, so the default empty description shows only
    ''' that text.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
