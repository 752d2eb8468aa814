' Sets up clicks and drawing for the grids on the unit pricing form. Double-clicking a row in the
' investment, cash flag or fee grid opens a modal drill-down form. That form gets the shared
' valuation fields (fund code, valuation dates, multi-class settings, exchange rate, currency), a
' category label and the focused row's Items text. Cell-draw handlers color negative numbers red
' and skip text label columns. Two check grids also shade named check rows green when zero and
' yellow otherwise. Footer handlers reformat summaries to two decimals, and one display-text
' handler shows named rate rows as percentages.
Imports DevExpress.XtraEditors

Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the drill-down for the investment row under focus, using the "Investment" category.
    ''' </summary>
    Private Sub GridInv_DoubleClick(sender As Object, e As EventArgs) Handles GridInv.DoubleClick
        Try
            Dim frmDrill As FormUnitPricingDrill
            ' The focused row's Items value picks the line to drill into, and the other arguments
            ' pass on the form's current valuation state. VarFundCode is given as both the first
            ' and the last argument.
            frmDrill = New FormUnitPricingDrill(VarFundCode, VarValDate, VarLstValDate, "Investment", Me.GridViewInv.GetFocusedRowCellValue("Items"), VarUPMultiClassType, VarMCR, VarExchgRate, VarMCFCurrency, VarFundCode)
            frmDrill.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' once the dialog returns.
            frmDrill.Dispose()
        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow, and a bare Throw
            ' keeps the original stack trace. Otherwise the error is handled by the policy and the
            ' click does nothing more.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same drill-down flow as the investment grid, but for cash flag rows.
    ''' </summary>
    Private Sub GridCF_DoubleClick(sender As Object, e As EventArgs) Handles GridCF.DoubleClick
        Try

            Dim frmDrill As FormUnitPricingDrill
            frmDrill = New FormUnitPricingDrill(VarFundCode, VarValDate, VarLstValDate, "Cash Flag", Me.GridViewCF.GetFocusedRowCellValue("Items"), VarUPMultiClassType, VarMCR, VarExchgRate, VarMCFCurrency, VarFundCode)
            frmDrill.ShowDialog()
            frmDrill.Dispose()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same drill-down flow, but for fee and charge rows.
    ''' </summary>
    Private Sub GridFee_DoubleClick(sender As Object, e As EventArgs) Handles GridFee.DoubleClick
        Try
            Dim frmDrill As FormUnitPricingDrill
            frmDrill = New FormUnitPricingDrill(VarFundCode, VarValDate, VarLstValDate, "Fee and Charges", Me.GridViewFee.GetFocusedRowCellValue("Items"), VarUPMultiClassType, VarMCR, VarExchgRate, VarMCFCurrency, VarFundCode)
            frmDrill.ShowDialog()
            frmDrill.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridViewInv_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewInv.CustomDrawCell
        Try
            ' Items holds text labels, and CDbl on them would throw, so this column is left with
            ' its default look.
            If e.Column.FieldName = "Items" Then Exit Sub

            ' A DBNull or non-numeric cell makes CDbl throw, which sends that cell to the Catch
            ' block with its default colors.
            If CDbl(e.CellValue) < 0 Then
                e.Appearance.ForeColor = Color.Red
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub GridViewCF_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewCF.CustomDrawCell
        Try
            ' The cash flag grid has a second text column, UPFieldName, which is skipped for the
            ' same reason as Items.
            If e.Column.FieldName = "Items" Or e.Column.FieldName = "UPFieldName" Then Exit Sub

            If CDbl(e.CellValue) < 0 Then
                e.Appearance.ForeColor = Color.Red
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub GridViewUnit_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewUnit.CustomDrawCell
        Try
            If e.Column.FieldName = "Items" Then Exit Sub

            If CDbl(e.CellValue) < 0 Then
                e.Appearance.ForeColor = Color.Red
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub GridViewFee_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewFee.CustomDrawCell
        Try
            If e.Column.FieldName = "Items" Then Exit Sub
            ' Only the fee grid skips empty database values before converting them, so null fee
            ' cells draw with default colors.
            If Convert.IsDBNull(e.CellValue) Then Exit Sub

            If CDbl(e.CellValue) < 0 Then
                e.Appearance.ForeColor = Color.Red
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub GridViewCheckZero_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewCheckZero.CustomDrawCell
        Try

            If e.Column.FieldName = "Items" Then Exit Sub

            If CDbl(e.CellValue) < 0 Then
                e.Appearance.ForeColor = Color.Red
            End If

            ' RowHandle is the row of the cell being drawn, so this reads the label of that same
            ' row.
            Dim iRowInColZAll As Integer
            iRowInColZAll = e.RowHandle

            Dim varItemCheck As String = ""
            varItemCheck = GridViewCheckZero.GetRowCellValue(iRowInColZAll, "Items")

            ' Exact label match: only these five check rows get shading. For example, in row "C5
            ' Check BF TB", a value of 0 turns LightGreen and 12.5 turns Yellow. A value of -3
            ' gets red text, set above, on a yellow background.
            If varItemCheck = "C2 Check BS Asset = GAV" Or varItemCheck = "C1 Check Price and Return" Or varItemCheck = "C3 Check BS & PL Balance" Or varItemCheck = "C5 Check BF TB" Or varItemCheck = "C6 Check Valuation" Then

                ' Any nonzero value, positive or negative, counts as a failed check.
                If CDbl(e.CellValue) = 0 Then
                    e.Appearance.BackColor = Color.LightGreen
                Else
                    e.Appearance.BackColor = Color.Yellow
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub GridViewCheckZeroAll_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewCheckZeroAll.CustomDrawCell
        Try
            If e.Column.FieldName = "Items" Then Exit Sub

            If CDbl(e.CellValue) < 0 Then
                e.Appearance.ForeColor = Color.Red
            End If

            Dim iRowInColZAll As Integer
            iRowInColZAll = e.RowHandle

            Dim varItemCheck As String = ""
            varItemCheck = Me.GridViewCheckZeroAll.GetRowCellValue(iRowInColZAll, "Items")

            ' The C4 units-and-costs check sits in the separate all-checks grid, so only that
            ' label is shaded here, with the same zero-is-green rule.
            If varItemCheck = "C4 Check Units & Costs Change" Then
                If CDbl(e.CellValue) = 0 Then
                    e.Appearance.BackColor = Color.LightGreen
                Else
                    e.Appearance.BackColor = Color.Yellow
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub GridView4_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView4.CustomDrawCell
        Try
            ' Only the Value column is checked, so text columns never reach CDbl.
            If e.Column.FieldName = "Value" Then
                If CDbl(e.CellValue) < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
    End Sub

    Private Sub GridViewInv_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridViewInv.CustomDrawFooterCell
        ' Empty summaries, such as a footer with no rows or no summary item, are left as drawn,
        ' because FormatNumber and CDbl would fail on them.
        If String.IsNullOrEmpty(e.Info.DisplayText) OrElse e.Info.Value Is Nothing OrElse Convert.IsDBNull(e.Info.Value) Then Exit Sub
        ' FormatNumber gives two decimals, a leading zero and parentheses for negatives. Under a
        ' culture that groups with commas, "-1234.5" shows as "(1,234.50)".
        e.Info.DisplayText = FormatNumber(e.Info.DisplayText, 2, TriState.True, TriState.True)
        ' The sign comes from the raw summary value, not the reformatted text, which may now be in
        ' parentheses.
        If CDbl(e.Info.Value) < 0 Then
            e.Appearance.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same footer rule as the investment grid: two-decimal text, and red when negative.
    ''' </summary>
    Private Sub GridViewFee_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridViewFee.CustomDrawFooterCell
        If String.IsNullOrEmpty(e.Info.DisplayText) OrElse e.Info.Value Is Nothing OrElse Convert.IsDBNull(e.Info.Value) Then Exit Sub
        e.Info.DisplayText = FormatNumber(e.Info.DisplayText, 2, TriState.True, TriState.True)
        If CDbl(e.Info.Value) < 0 Then
            e.Appearance.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same footer rule applied to the unit grid.
    ''' </summary>
    Private Sub GridViewUnit_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridViewUnit.CustomDrawFooterCell
        If String.IsNullOrEmpty(e.Info.DisplayText) OrElse e.Info.Value Is Nothing OrElse Convert.IsDBNull(e.Info.Value) Then Exit Sub
        e.Info.DisplayText = FormatNumber(e.Info.DisplayText, 2, TriState.True, TriState.True)
        If CDbl(e.Info.Value) < 0 Then
            e.Appearance.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same footer rule applied to the cash flag grid.
    ''' </summary>
    Private Sub GridViewCF_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridViewCF.CustomDrawFooterCell
        If String.IsNullOrEmpty(e.Info.DisplayText) OrElse e.Info.Value Is Nothing OrElse Convert.IsDBNull(e.Info.Value) Then Exit Sub
        e.Info.DisplayText = FormatNumber(e.Info.DisplayText, 2, TriState.True, TriState.True)
        If CDbl(e.Info.Value) < 0 Then
            e.Appearance.ForeColor = Color.Red
        End If
    End Sub


    Private Sub GridView5_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView5.CustomColumnDisplayText
        Try
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)

            ' Only the Value column is reformatted; every other column keeps the grid's default
            ' text.
            If e.Column.FieldName = "Value" Then
                Dim listSourceRowIndex As Integer = e.ListSourceRowIndex
                ' Both values are read by list-source index, which matches the data-source row
                ' even when the grid is sorted or grouped.
                Dim column As Object = Me.GridView5.GetListSourceRowCellValue(listSourceRowIndex, "UPricingColName")
                Dim Valueee As Object = Me.GridView5.GetListSourceRowCellValue(listSourceRowIndex, "Value")

                ' Rows whose UPricingColName is one of these five rate names show Value as a
                ' two-decimal percent, so 0.0125 shows as about "1.25 %". Any other name keeps the
                ' default text.
                Select Case column
                    Case "TrusteeFeeRate"
                        ' A DBNull Value makes CDec throw, which hands the error to the policy in
                        ' the Catch block.
                        e.DisplayText = String.Format("{0:p2}", CDec(Valueee))
                    Case "TaxRate"
                        e.DisplayText = String.Format("{0:p2}", CDec(Valueee))
                    Case "MngFeeRate"
                        e.DisplayText = String.Format("{0:p2}", CDec(Valueee))
                    Case "MinFeeRate"
                        e.DisplayText = String.Format("{0:p2}", CDec(Valueee))
                    Case "CustodianFeeRate"
                        e.DisplayText = String.Format("{0:p2}", CDec(Valueee))
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
