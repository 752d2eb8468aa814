' Lists the external-to-transaction code mappings from the compliance service in a shared grid
' control. The grid's fill, new, edit and delete events each end in FillGrid, so the grid is
' re-read from the service after every change. New and edit open a modal detail form. Delete looks
' up the row by its external code, marks it deleted and sends the table back to the service.
Imports FendarenServiceRef

Public Class FormRAAMLTrnCodeMapping

    Private Sub ApplyUIText()
        Me.Text = "AML Transaction Code Mapping"
        GridUC1._Title = "AML Transaction Code Mapping"
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ApplyUIText()

            GridUC1._AddColumn(MYLanguage.Col_ExtStockCode, "qExtCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_LocalStockCode, "qTrnCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_SourceType, "SourceType", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInDate, "KeyInDate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_KeyInBy, "KeyInBy", 100, True)

            FillGrid()

            ' Hides the toolbar item at index 8, which depends on the grid control's item order.
            GridUC1._ToolBar.Items(8).Visible = False

        Catch ex As Exception
            ' The policy decides whether the error is rethrown. A bare Throw keeps the original
            ' stack trace.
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
            Dim f As New FormRAAMLTrnCodeMappingSDF
            f.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so the action does nothing.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then

                Dim F As New FormRAAMLTrnCodeMappingSDF
                ' The detail form is given the key to load before it is shown, and the grid is
                ' refreshed after it closes.
                F.SetExtCode(CStr(GridUC1._GridView.GetFocusedRowCellValue("qExtCode")))
                F.ShowDialog()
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
                Dim ExtCode As String = GridUC1._GridView.GetFocusedRowCellValue("qExtCode").ToString()
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & ExtCode & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim objDs As New RS_SDFCompliance.dsSDFCompliance.AML_TransactionCodeMappingDataTable
                    objDs = FendarenServices.SDFComplianceService.GetAMLTransactionCodeMappingByExtCode(ExtCode)
                    If objDs.Rows.Count > 0 Then
                        ' Delete only marks the row as deleted, so the update call sends a delete.
                        ' Only the first matching row is removed.
                        objDs(0).Delete()
                        FendarenServices.SDFComplianceService.UpdateAMLTransactionCodeMapping(objDs)

                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The grid is refreshed even when no row matched, which drops a row already
                    ' removed elsewhere.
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
            Dim objDs As RS_SDFCompliance.dsSDFCompliance.AML_TransactionCodeMappingDataTable
            objDs = FendarenServices.SDFComplianceService.GetAMLTransactionCodeMapping()

            ' Focus is captured before rebinding because replacing the DataSource resets it. Focus
            ' is restored by position: if row 3 is deleted, focus 3 then lands on the former row
            ' 4. The inner Try ignores a position that no longer exists.
            Dim FocRowIdx As Integer
            FocRowIdx = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = objDs
            If FocRowIdx >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = FocRowIdx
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
