' Handles the price override and unit-rounding checks for the matching edit grid. Ticking the
' override box enables the final price box, and leaving that box with a nonzero value writes it
' into every grid row's price column. Unit amounts are checked against each row's UnitRounding in
' two places: as a TranUnit cell is edited, and for the whole table before saving. Rows that fail
' the save check go into the shared errorIDs list, which the RowStyle handler reads to paint them
' red.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenServiceRef.RS_RadarUTF

Partial Public Class UcUTFMatchingEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub chkOvrAllPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOvrGridPrice.CheckedChanged
        Try
            If chkOvrGridPrice.Checked = True Then
                calcFinalPrice.Enabled = True
            Else
                ' Zeroing the price also stops the LostFocus handler from copying it into rows
                ' later, because that handler acts only on nonzero values.
                calcFinalPrice.Value = 0
                calcFinalPrice.Enabled = False
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub cmbCPCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCPCode.EditValueChanged
        Try
            ' Dependent fields are cleared only when a new code is chosen; clearing the code to
            ' Nothing leaves them as they are.
            If cmbCPCode.EditValue IsNot Nothing Then
                cmbStockCode.SetMyValue("")
                txtStockName.Text = ""
                txtOrderID.Text = ""
                calcFinalPrice.Text = 0
                chkDisableGridCalc.Checked = False
                Grid_Data.DataSource = Nothing
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView_ValidatingEditor(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView.ValidatingEditor
        ' Only allow unit amount is within the fund unit rounding setting
        Dim view As GridView = TryCast(sender, GridView)
        ' Only the TranUnit column is validated; edits in other columns pass through unchecked.
        If view Is Nothing OrElse view.FocusedColumn Is Nothing OrElse view.FocusedColumn.FieldName <> "TranUnit" Then Exit Sub

        If e.Value Is Nothing OrElse e.Value.ToString().Trim() = "" Then
            e.Valid = False
            e.ErrorText = "Only numeric values are accepted."
            Exit Sub
        End If

        Dim value As Decimal = 0
        If Not Decimal.TryParse(e.Value.ToString(), value) Then
            e.Valid = False
            e.ErrorText = "Only numeric values are accepted."
            Exit Sub
        End If

        Dim row = TryCast(CType(sender, GridView).GetFocusedDataRow(), DsProUTFFo.spUTFMatchingProcessEditRow)
        ' If the focused row is not of the typed matching row type, the rounding check is skipped
        ' and the value is accepted.
        If row Is Nothing Then Exit Sub

        ' For example, "1.2500" with UnitRounding 2 passes because trailing zeros drop and leave
        ' "25", while "1.255" fails with three places.
        If Not IsWithinUnitRounding(e.Value, row.UnitRounding) Then
            e.Valid = False
            e.ErrorText = "Unit decimal places cannot exceed fund unit rounding setting of " & row.UnitRounding & "."
        End If
    End Sub

    Private Sub calcFinalPrice_LostFocus(sender As Object, e As EventArgs) Handles calcFinalPrice.LostFocus
        Try
            If calcFinalPrice.Value <> 0 Then
                ' Sorting is cleared before the loop so that writing prices cannot reorder rows
                ' while handles are walked by index.
                GridView.ClearSorting()
                For i As Integer = 0 To GridView.RowCount - 1
                    GridView.FocusedRowHandle = i
                    GridView.SetRowCellValue(i, gvColTranPrice, calcFinalPrice.Value)
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function IsWithinUnitRounding(ByVal value As Object, ByVal unitRounding As Integer) As Boolean
        If value Is Nothing OrElse IsDBNull(value) Then Return False
        ' Signs are removed so only digits count, and the decimal part is whatever follows the
        ' first dot, minus trailing zeros. A value with no dot, such as "12", or "12." with
        ' nothing after it, always passes.
        Dim s = value.ToString().Trim().Replace("-", "").Replace("+", "")
        If s.Contains(".") Then
            Dim dec = s.Split("."c)(1).TrimEnd("0"c)
            Return dec.Length <= unitRounding
        End If
        Return True
    End Function

    Private Function ValidateUnitRoundingBeforeSave(ByVal DTCheck As DsProUTFFo.spUTFMatchingProcessEditDataTable) As Boolean
        Try
            ' The list is rebuilt on each run, and RefreshData then repaints the grid so RowStyle
            ' highlights only the latest failures.
            errorIDs.Clear()
            For Each row As DsProUTFFo.spUTFMatchingProcessEditRow In DTCheck.Rows
                If Not IsWithinUnitRounding(row.TranUnit, row.UnitRounding) Then
                    errorIDs.Add(row.qUTFTrnID)
                End If
            Next
            If errorIDs.Count > 0 Then
                GridView.RefreshData()
                Dim message As String = "Unit decimal places cannot exceed the fund unit rounding setting. Please check highlighted rows."
                MessageBox.Show(message, "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Exceptions go to the caller unchanged rather than through the presentation policy.
            Throw
        End Try
    End Function

    Private Sub GridView_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GridView.RowStyle
        If e.RowHandle >= 0 Then ' Skip group rows
            Dim row As DataRow = CType(sender, GridView).GetDataRow(e.RowHandle)
            ' Rows are matched by qUTFTrnID against the list filled before saving. HighPriority
            ' makes the red colouring win over other appearance settings.
            If row IsNot Nothing AndAlso errorIDs.Contains(row("qUTFTrnID")) Then
                e.HighPriority = True
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub
End Class
