' Runs the collateral section of the application form. Choosing the second entry of cmbCollateral
' shows the collateral grid and its buttons and loads rows through LoadCollateralMst. Any other
' choice hides them and drops the grid's data. The Insert key and the add button both add rows
' through AddNewCollateralGrid after the same last-row asset class check, and the Delete key and
' the delete button remove the focused row. Every handler passes exceptions to the
' "PresentationPolicy" policy and rethrows only when that policy asks for it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Partial Public Class FormRLApplicationSdf
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmbCollateral_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCollateral.SelectedIndexChanged
        Try
            ' sender is typed Object, so SelectedIndex is read by late binding, and index 1 is the
            ' only value that shows the collateral controls.
            If sender.SelectedIndex = 1 Then
                gcCollateralDetails.Visible = True
                btnAddCollateral.Visible = True
                btnDelCollateral.Visible = True
                LoadCollateralMst()
            Else
                gcCollateralDetails.Visible = False
                gcCollateralMst.DataSource = Nothing
                btnAddCollateral.Visible = False
                btnDelCollateral.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' This handles KeyDown only, so one key press runs this body once.
    ''' </summary>
    Private Sub gvCollateralMst_KeyDown(sender As Object, e As KeyEventArgs) Handles gvCollateralMst.KeyDown
        Try
            If e.KeyCode = Keys.Insert Then
                ' With three rows, RowCount is 3 and the handle is 2, the last row, while an empty
                ' grid gives -1.
                Dim newRowHandle As Integer = gvCollateralMst.RowCount - 1
                ' A new row is added only when the grid is empty (handle -1) or the last row has
                ' an asset class, so a second press adds no extra blank row.
                If gvCollateralMst.GetRowCellValue(newRowHandle, gccCAssetClass) <> "" Or newRowHandle = -1 Then
                    AddNewCollateralGrid()
                End If
            End If
            If e.KeyCode = Keys.Delete Then
                gvCollateralMst.DeleteRow(gvCollateralMst.FocusedRowHandle)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnAddCollateral_Click(sender As Object, e As EventArgs) Handles btnAddCollateral.Click
        Try
            Dim newRowHandleMst As Integer = gvCollateralMst.RowCount - 1
            ' Or evaluates both sides, so the cell read also runs when the grid is empty.
            If gvCollateralMst.GetRowCellValue(newRowHandleMst, gccCAssetClass) <> "" Or newRowHandleMst = -1 Then
                AddNewCollateralGrid()
            Else
                MessageBox.Show("Missing Asset Class Information", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnDelCollateral_Click(sender As Object, e As EventArgs) Handles btnDelCollateral.Click
        Try
            gvCollateralMst.DeleteRow(gvCollateralMst.FocusedRowHandle)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
