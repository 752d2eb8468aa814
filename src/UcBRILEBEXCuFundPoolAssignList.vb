' Shows fund pool assignments in a shared grid control and lets the user create, edit, delete and
' reload them. The Load handler defines the columns and then fills the grid. The grid's toolbar
' raises events for reload, new, edit and delete, and each handler calls FillGrid when it finishes
' so the list reflects the change. New and edit open FormACFundPoolAssigned as a modal dialog.
' Errors go to the "PresentationPolicy" exception policy, and the handler rethrows only when that
' policy asks for it.
Imports FendarenServiceRef

Public Class UcBRILEBEXCuFundPoolAssignList
    ' ── Apply translated strings to GridUC toolbar & title ──────────────────────
    Private Sub ApplyUIText()
        GridUC1._Title = MYLanguage.Hdr_UFundList
        GridUC1.BtnNew.Text = MYLanguage.Btn_New
        GridUC1.BtnNew.ToolTipText = MYLanguage.Btn_New
        GridUC1.ToolStripButton2.ToolTipText = MYLanguage.Btn_Refresh
        GridUC1.ToolStripButton3.ToolTipText = MYLanguage.Btn_EditS
        GridUC1.ToolStripButton4.ToolTipText = MYLanguage.Btn_Delete
        GridUC1.ToolStripButton5.ToolTipText = MYLanguage.Btn_ExportToExcel
        GridUC1.ToolStripButton1.ToolTipText = MYLanguage.Btn_Duplicate

    End Sub

    ' ── Constructor ─────────────────────────────────────────────────────────────
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Columns are added before FillGrid so that field names such as "qPoolID" bind to the table
    ''' the service returns.
    ''' </summary>
    Private Sub UCCustodianList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GridUC1._AddColumn(MYLanguage.Col_PoolID, "qPoolID", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_PoolIDName, "PoolIDName", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Description, "Description", 100, True)

            GridUC1._AddColumn(MYLanguage.Col_AuditorFees, "AuditorFeeAmt", 100, True)

            GridUC1._AddColumn(MYLanguage.Col_OtherCharges1, "OtherCharges1", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_OtherCharges2, "OtherCharges2", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_OtherCharges3, "OtherCharges3", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_CustodianFee, "CustodianFeeAmt", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_BrokerageFee, "BrokerageFeeAmt", 100, True)
            GridUC1.BtnExcel.Visible = False
            FillGrid()
            ' The toolbar item is hidden by position, so reordering the toolbar's items changes
            ' which button disappears.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillGrid()
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim Form As New FormACFundPoolAssigned
            ' ShowDialog blocks until the dialog closes, so the grid reloads afterwards whether or
            ' not the user saved anything.
            Form.SetPoolID("")
            Form.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            Dim intRowHandle As Integer

            intRowHandle = Me.GridUC1._GridView.FocusedRowHandle
            ' A negative handle means no data row has focus, for example on an empty grid, so
            ' there is nothing to edit.
            If intRowHandle < 0 Then
                Exit Sub
            End If

            Dim Form As New FormACFundPoolAssigned
            ' The focused row's "qPoolID" value tells the dialog which pool to load.
            Form.SetPoolID(CType(Me.GridUC1._GridView.GetFocusedRowCellValue("qPoolID"), String))
            Form.ShowDialog()
            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub FillGrid()
        Try

            Dim dtUFund As New RS_AssetClassPricingService.DsProGenAc.BoAAAACFundPoolAssignedDataTable

            ' The service call returns a new table, which replaces the one allocated just above.
            dtUFund = FendarenServices.AssetClassPricingService.GetPoolDetails("%%", "%%")


            ' The focused handle is saved before rebinding because assigning DataSource resets
            ' focus. It is restored by position, not by pool: if row 3 had focus, row 3 of the new
            ' data gets it.
            Dim focused As Integer = Me.GridUC1._GridView.FocusedRowHandle
            Me.GridUC1._Grid.DataSource = dtUFund
            If focused >= 0 Then
                ' A failed restore is ignored, so a stale handle, such as 5 when only 3 rows
                ' remain, cannot abort the reload.
                Try
                    Me.GridUC1._GridView.FocusedRowHandle = focused
                Catch ex As Exception

                End Try

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If Me.GridUC1._GridView.FocusedRowHandle < 0 Then
                Exit Sub
            End If
            ' Only a Yes answer goes on to the dependency check and the delete.
            If MessageBox.Show("Confirm Delete Pool ID?", MYLanguage.Hdr_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim dtCustodian As New RS_AssetClassPricingService.DsProGenAc.aaAAAACFundSdfDataTable
                Dim dtFund As FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.aaAAAACFundSdfDataTable = FendarenServices.AssetClassPricingService.GetUFundbyPoolID(CType(Me.GridUC1._GridView.GetFocusedRowCellValue("qPoolID"), String))

                ' The pool cannot be deleted while any umbrella fund row references it, and in
                ' that case the grid is not reloaded.
                If dtFund.Rows.Count > 0 Then
                    MessageBox.Show("Cannot delete Pool ID while there is Umbrella Fund Assigned to it.", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' The delete sends both the focused row's "qPoolID" value and its "Pools" value.
                FendarenServices.AssetClassPricingService.DeletePoolIDAssign(CType(Me.GridUC1._GridView.GetFocusedRowCellValue("qPoolID"), String), CType(Me.GridUC1._GridView.GetFocusedRowCellValue("Pools"), String))

                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_DeleteDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
