' Shows the cash CP mapping records from the SDFGeneral service in a grid and lets the user add,
' edit, delete and refresh them. Load builds the columns and fills the grid, and the grid control
' then raises events for refresh, new, edit and delete. New and edit open FormEFMMapCashCPSDF
' modally, and edit passes the focused row's stock code and external CP code as the key. Every
' action reloads the grid afterwards through FillGrid. Exceptions go to ExceptionPolicy under
' "PresentationPolicy" and are rethrown only when it returns True.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class FormEFMMapCashCPList
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_EFMCashCPMapping
        GridUC1._Title = MYLanguage.Str_EFMCashCPMapping
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ApplyUIText()

            ' The field names must match the columns of the service table; edit and delete read
            ' qStockCode and qExtMgrCPCode back as the row key.
            GridUC1._AddColumn(MYLanguage.Col_StockCode, "qStockCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_LocalCPCode, "qCPCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_ExtCPCode, "qExtMgrCPCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_CPFullName, "FullCPName", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_BBGTicker, "BBGTicker", 100, True)

            FillGrid()

            ' This hides the toolbar item at index 8, so it depends on the item order set by the
            ' grid control.
            GridUC1._ToolBar.Items(8).Visible = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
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
            ' Without SetStockCode the detail form opens for a new mapping, and the grid reloads
            ' whether the dialog was saved or cancelled.
            Dim MyForm As Form = New FormEFMMapCashCPSDF
            MyForm.ShowDialog()

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, for example when the grid is empty,
            ' so nothing happens.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim MyForm As FormEFMMapCashCPSDF = New FormEFMMapCashCPSDF
                MyForm.SetStockCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qStockCode")), CStr(GridUC1._GridView.GetFocusedRowCellValue("qExtMgrCPCode")))
                MyForm.ShowDialog()

                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridUC1_DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                ' If the cell has no value, ToString raises an exception, which reaches the policy
                ' handler below.
                Dim qStockCode As String = GridUC1._GridView.GetFocusedRowCellValue("qStockCode").ToString
                Dim qExtMgrCPCode As String = GridUC1._GridView.GetFocusedRowCellValue("qExtMgrCPCode").ToString

                If (MessageBox.Show(MYLanguage.Str_ConfirmDelete & qStockCode & " - " & qExtMgrCPCode & " ?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question)) = DialogResult.Yes Then

                    Dim ds As New RS_SDFGeneral.dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable
                    ' If the row is gone by now, zero rows come back, so nothing is deleted and no
                    ' message appears, but the grid still reloads.
                    ds = FendarenServices.SDFGeneralService.GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode(qStockCode, qExtMgrCPCode)
                    If ds.Rows.Count > 0 Then
                        ' Delete only marks the row, and the Update call sends that change to the
                        ' service.
                        ds(0).Delete()
                        FendarenServices.SDFGeneralService.Update_aaAAAMngExtMapCashCPPdf(ds)
                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    FillGrid()

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim ds As New RS_SDFGeneral.dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable
            ds = FendarenServices.SDFGeneralService.GetaaAAAMngExtMapCashCPPdf()

            ' The handle is kept because rebinding resets focus, but it restores a position rather
            ' than a record, so after deleting row 3 the focus lands on the former row 4.
            Dim focus As Integer = GridUC1._GridView.FocusedRowHandle

            GridUC1._Grid.DataSource = ds

            If focus >= 0 Then
                ' A failure to restore focus is swallowed so that it does not abort the refresh.
                Try
                    GridUC1._GridView.FocusedRowHandle = focus
                Catch ex As Exception

                End Try
            End If

            GridUC1._GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
