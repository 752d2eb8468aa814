' Lists funds from the asset-class pricing service in a grid and wires the grid's toolbar events
' to refresh, create, edit and delete actions. Columns are defined once on Load, and FillGrid then
' fetches the list, adds a readable status column, binds it and tries to keep the previously
' focused row. New and edit open FormACuFundSdf modally, with edit first passing the focused row's
' uFundCode. Delete asks for confirmation and calls the service with that code. Each action calls
' FillGrid afterwards so the grid shows the changes, and exceptions go to ExceptionPolicy's
' "PresentationPolicy", which rethrows only when it returns True.
Imports DevExpress.XtraEditors
Imports ObreRo.MainMdl
Imports FendarenServiceRef
Imports DevExpress.Utils.MVVM.Services
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraEditors.Controls

Public Class UcBRILEBEXCuFundSdfList
    ''' <summary>
    ''' Sets the grid title, the new-button text and the toolbar tooltips from MYLanguage; the
    ''' constructor calls it right after InitializeComponent, so the GridUC1 controls already exist.
    ''' </summary>
    Private Sub ApplyUIText()

        GridUC1._Title = MYLanguage.Hdr_UPoolIDList
        GridUC1.BtnNew.Text = MYLanguage.Btn_New
        GridUC1.BtnNew.ToolTipText = MYLanguage.Btn_New

        GridUC1.ToolStripButton2.ToolTipText = MYLanguage.Btn_Refresh
        GridUC1.ToolStripButton3.ToolTipText = MYLanguage.Btn_EditS
        GridUC1.ToolStripButton4.ToolTipText = MYLanguage.Btn_Delete
        GridUC1.ToolStripButton5.ToolTipText = MYLanguage.Btn_ExportToExcel
        GridUC1.ToolStripButton1.ToolTipText = MYLanguage.Btn_Duplicate

    End Sub
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub
    Private Sub UCCustodianList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The field names passed here must match the column names of the table that FillGrid
            ' binds; ActiveStatus does not come from the service but is added in FillGrid.
            GridUC1._AddColumn(MYLanguage.Col_uFundCode, "uFundCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_uFundName, "uFundName", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_uFundCurr, "uFundCurrency", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_PoolID, "qPoolID", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Status, "ActiveStatus", 100, True)
            GridUC1.BtnExcel.Visible = False
            Call FillGrid()
            ' Runs after the first FillGrid; if the toolbar has fewer than nine items, the
            ' resulting error goes to the catch below.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub
    'Refresh grid
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs)
        Call FillGrid()
    End Sub
    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try

            Call FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim frm As FormACuFundSdf
            frm = New FormACuFundSdf
            frm.ShowDialog()

            Call FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so the form is not opened.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim frm As FormACuFundSdf
                frm = New FormACuFundSdf
                Call frm.SetFundCode(GridUC1._GridView.GetFocusedRowCellValue("uFundCode"))
                frm.ShowDialog()

                Call FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub
    Private Sub FillGrid()
        Try

            ' This new table is replaced at once by the service result on the next line.
            Dim _Obj As New FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.aaAAAACFundSdfDataTable
            _Obj = FendarenServices.AssetClassPricingService.GetUFundList()

            ' The column is added on every fetch because each call returns a fresh table; a row
            ' with Active True gets Str_Active and one with False gets Str_Inactive.
            Dim column As New System.Data.DataColumn("ActiveStatus", GetType(System.String))
            _Obj.Columns.Add(column)

            Dim Focused As Integer
            If _Obj.Rows.Count > 0 Then
                Dim intr As Integer
                For intr = 0 To _Obj.Rows.Count - 1
                    If _Obj(intr).Item("Active") Then
                        _Obj(intr).Item("ActiveStatus") = MYLanguage.Str_Active
                    Else
                        _Obj(intr).Item("ActiveStatus") = MYLanguage.Str_Inactive
                    End If
                Next
            End If

            ' The focused handle is read before rebinding so that the same position can be focused
            ' again afterwards, for example row 3 stays focused after a refresh; any error from
            ' restoring it is ignored so the refresh still finishes.
            Focused = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = _Obj

            If Focused >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = Focused
                Catch ex As Exception

                End Try
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            ' Because of AndAlso, the confirmation appears only when a row is focused, and only a
            ' Yes answer leads to a delete.
            If GridUC1._GridView.FocusedRowHandle >= 0 AndAlso System.Windows.Forms.MessageBox.Show("Confirm Delete Fund?", MYLanguage.Hdr_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' Deletes by the focused row's uFundCode, then reports success and reloads the
                ' list.
                Call FendarenServices.AssetClassPricingService.DeleteuFund(GridUC1._GridView.GetFocusedRowCellValue("uFundCode"))
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_DeleteDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call FillGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

End Class
