' Shows the matching engine service's external-to-local stock code mappings in a shared grid
' control and handles the grid's refresh, new, edit and delete events. Load defines five columns
' and then fills the grid. New and edit open a detail dialog modally and refill the grid after it
' closes so changes show. Delete fetches the mapping by external code, marks it deleted and sends
' the table back for update. Each handler passes exceptions to the presentation policy and
' rethrows only when the policy asks.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_MatchingEngine

Public Class FormCTMMapStockList
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_CTMStockMap
        GridUC1._Title = MYLanguage.Str_CTMStockMap
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ApplyUIText()
            GridUC1._AddColumn(MYLanguage.Col_ExtStockCode, "qExtCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_LocalStockCode, "qLocalCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_SourceType, "SourceType", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInDate, "KeyInDate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInBy, "KeyInBy", 100, True)

            FillGrid()
            ' Runs after the first fill and depends on the toolbar's item order, so reordering
            ' items would hide a different button.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; the bare
            ' Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Using myForm As New FormCTMMapStockSDF
                myForm.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so editing with nothing selected
            ' does nothing.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Using myForm As New FormCTMMapStockSDF
                    ' The external code lets the dialog load the existing mapping rather than
                    ' start a blank one.
                    myForm.SetExtCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qExtCode")))
                    myForm.ShowDialog()
                End Using
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1_DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim ExtCode As String = GridUC1._GridView.GetFocusedRowCellValue("qExtCode").ToString
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & ExtCode & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The empty table created here is replaced at once by the service result.
                    Dim dt As New DsProGenFo.FoCTMMapStockPdfDataTable
                    dt = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(ExtCode)
                    ' When no mapping matches, nothing is deleted and no message appears, but the
                    ' grid is still refreshed.
                    If dt.Rows.Count > 0 Then
                        ' Delete only marks the row as Deleted, so the update call sends a delete
                        ' for that row.
                        dt(0).Delete()
                        FendarenServices.MatchingEngineService.UpdateFoCTMMapStockPdf(dt)
                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    FillGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim dt As DsProGenFo.FoCTMMapStockPdfDataTable = FendarenServices.MatchingEngineService.GetFoCTMMapStockPdf()
            ' The focused row is saved before rebinding because assigning a new data source resets
            ' focus.
            Dim i As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dt

            If i >= 0 Then
                ' Any failure to restore focus is ignored, so a stale position, such as row 8
                ' after the list shrinks to 5 rows, does not abort the refresh.
                Try
                    GridUC1._GridView.FocusedRowHandle = i
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
