' Shows the mappings between external and local stock codes in a grid, filled from the
' matching-engine service's cash mapping table. Adding and editing both open the same modal
' dialog, and deleting goes through the service. Every action that can change data, and any
' refresh the grid asks for, ends in FillGrid so the grid always shows the server's current table.
' Each handler passes exceptions to the presentation policy and rethrows only when the policy
' returns True.
Imports FendarenServiceRef.RS_MatchingEngine.DsProGenFo
Imports FendarenServiceRef

Public Class FormCashNorrotorMappingCode
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_NomCodeMap
        GridUC1._Title = MYLanguage.Str_NomCodeMap
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            ' Field names must match the columns of the table from GetNorrotorCashMappingCode.
            GridUC1._AddColumn(MYLanguage.Col_ExtStockCode, "qExtCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_LocalStockCode, "qLocalCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_SourceType, "SourceType", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInDate, "KeyInDate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInBy, "KeyInBy", 100, True)

            FillGrid()
            ' Columns are added and data is bound before this step. The toolbar item is hidden by
            ' its position, so adding or reordering items in the grid control changes which button
            ' disappears.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The grid control raises this event when it wants its data reloaded.
    ''' </summary>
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
            ' No external code is set on the dialog, so it opens empty for a new mapping. The grid
            ' reloads whatever the dialog result.
            Dim MySDF As New FormCashNorrotorMapCodeSDF
            MySDF.ShowDialog()
            MySDF.Dispose()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row has focus, so nothing happens.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim MySDF As New FormCashNorrotorMapCodeSDF
                ' The external code is the key the dialog uses to load the existing mapping.
                MySDF.SetExtCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qExtCode")))
                MySDF.ShowDialog()
                MySDF.Dispose()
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
                Dim ExtCode = GridUC1._GridView.GetFocusedRowCellValue("qExtCode").ToString()
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & ExtCode & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim tbl As New FoCTMMapStockPdfDataTable
                    ' The record is fetched again by external code. If it no longer exists,
                    ' nothing is deleted and no success message appears, but the grid still
                    ' reloads.
                    tbl = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(ExtCode) 'GET
                    If tbl.Rows.Count > 0 Then
                        ' Delete only marks the row in the table. The update call is what sends
                        ' that change to the service.
                        tbl(0).Delete()
                        FendarenServices.MatchingEngineService.UpdateFoCTMMapStockPdf(tbl) 'UPDATE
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
            Dim tbl As FoCTMMapStockPdfDataTable = FendarenServices.MatchingEngineService.GetNorrotorCashMappingCode() 'GET
            ' The focused handle is saved before rebinding and restored afterwards. For example,
            ' after deleting the record at row 3, focus returns to row 3, which now shows the next
            ' record.
            Dim row As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = tbl
            If row >= 0 Then
                Try
                    ' If restoring focus fails, for example because the new table is shorter, the
                    ' error is ignored so the refresh still succeeds.
                    GridUC1._GridView.FocusedRowHandle = row
                Catch
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
