' Recalculates the derived amounts of the corporate-event grid, and switches the grid between an
' Excel-import column layout and the normal calculation layout. RefreshCalc and RefreshUnitCalc
' read the DataTable bound to gcMPCorpEvt, rewrite derived columns row by row, accept the changes
' and rebind so the grid redraws. Changes to the rounding combos trigger the unit recalculation,
' while the other editor handler only posts the grid's active editor. The transfer-cost checkbox
' locks the gain, expense and tax-free inputs. The wait-form helpers wrap SplashScreenManager, and
' ShowWaitForm(True) must run before SetWaitFormText can target the default wait form.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef

Partial Public Class UCRPMultiPurposeCorpExe
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each of the four amounts is the row's sCalcBasis column times the matching text box, rounded
    ''' to 2 places away from zero. The text is converted by late binding, and there is no Try here,
    ''' so a non-numeric entry throws to the caller. Example: basis 1000 and cost ratio 0.0125 give
    ''' TranCostSC 12.5, and with ExchangeRate 4, 12.5 / 4 = 3.125 rounds to TranCostFC 3.13.
    ''' </summary>
    Private Sub RefreshCalc()
        If Not gcMPCorpEvt.DataSource Is Nothing Then
            Dim rowDt As New DataTable

            ' rowDt now refers to the table the grid is bound to, so each edit below changes the
            ' bound rows and the New DataTable is discarded.
            rowDt = gcMPCorpEvt.DataSource
            For c As Integer = 0 To rowDt.Rows.Count - 1
                rowDt(c)("TranCostSC") = Math.Round(rowDt(c).Item(sCalcBasis) * TxtCostRatio.Text, 2, MidpointRounding.AwayFromZero)
                rowDt(c)("Gains") = Math.Round(rowDt(c).Item(sCalcBasis) * TxtGain.Text, 2, MidpointRounding.AwayFromZero)
                rowDt(c)("Expenses") = Math.Round(rowDt(c).Item(sCalcBasis) * TxtExpenses.Text, 2, MidpointRounding.AwayFromZero)
                rowDt(c)("TaxFreeIncomeRatio") = Math.Round(rowDt(c).Item(sCalcBasis) * TxtTaxFree.Text, 2, MidpointRounding.AwayFromZero)
                ' A zero rate sets the foreign-currency cost to 0 rather than dividing by zero.
                If rowDt(c)("ExchangeRate") <> 0 Then
                    rowDt(c)("TranCostFC") = Math.Round(rowDt(c)("TranCostSC") / rowDt(c)("ExchangeRate"), 2, MidpointRounding.AwayFromZero)
                Else
                    rowDt(c)("TranCostFC") = 0
                End If
                ' Proceed is tax-free income plus gains plus expenses minus the transaction cost.
                ' Example: 5 + 20 + 3 - 12.5 = 15.5.
                rowDt(c)("Proceed") = Math.Round(rowDt(c)("TaxFreeIncomeRatio"), 2, MidpointRounding.AwayFromZero) + Math.Round(rowDt(c)("Gains"), 2, MidpointRounding.AwayFromZero) + Math.Round(rowDt(c)("Expenses"), 2, MidpointRounding.AwayFromZero) - Math.Round(rowDt(c)("TranCostSC"), 2, MidpointRounding.AwayFromZero)
                ' Adds this event's cost to the row's existing TotalCost to give the cost after
                ' the event.
                rowDt(c)("NewTotalCost") = (rowDt(c)("TranCostSC") + rowDt(c)("TotalCost"))
            Next
            ' Marks the recalculated values as unchanged. Clearing and then reassigning DataSource
            ' forces the grid to rebind and show the new values.
            rowDt.AcceptChanges()
            gcMPCorpEvt.DataSource = Nothing
            gcMPCorpEvt.DataSource = rowDt
        End If
    End Sub
    ''' <summary>
    ''' TranUnitFaceValue is TotalHolding times numerator over denominator, passed to CustomRound
    ''' with the combo positions (SelectedIndex), not their displayed text, as the decimal and
    ''' rounding arguments. Example: holding 1000 with 1/4 gives 250, and NewTotalHolding becomes
    ''' 1250.
    ''' </summary>
    Private Sub RefreshUnitCalc()
        If Not gcMPCorpEvt.DataSource Is Nothing Then
            Dim rowDt As New DataTable

            rowDt = gcMPCorpEvt.DataSource
            For c As Integer = 0 To rowDt.Rows.Count - 1
                rowDt(c)("TranUnitFaceValue") = FendarenServices.UtilityService.CustomRound(rowDt(c)("TotalHolding") * (txtUnitNumerator.EditValue / txtUnitDenominator.EditValue), cboRoundingDecPoint.SelectedIndex, cboRoundingOpt.SelectedIndex)
                rowDt(c)("NewTotalHolding") = (rowDt(c)("TotalHolding") + rowDt(c)("TranUnitFaceValue"))
            Next
            rowDt.AcceptChanges()
            gcMPCorpEvt.DataSource = Nothing
            gcMPCorpEvt.DataSource = rowDt
        End If
    End Sub

    ''' <summary>
    ''' Both rounding combos land here, so changing either the decimal places or the rounding option
    ''' reruns the unit calculation with the current ratio.
    ''' </summary>
    Private Sub cboRoundingOpt_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboRoundingOpt.SelectedIndexChanged, cboRoundingDecPoint.SelectedIndexChanged
        Try
            RefreshUnitCalc()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Hides the import identification columns and shows the calculation columns. It does not undo
    ''' the VisibleIndex order set by SetExcelImportScreen, nor reshow NewTotalHolding and
    ''' NewTotalCost, which that method hides.
    ''' </summary>
    Private Sub ClearExcelImportScreen()
        Try
            With gvMPCorpEvt
                .Columns.Item("AssetClass").Visible = False
                .Columns.Item("Currency").Visible = False
                .Columns.Item("StockCode").Visible = False
                .Columns.Item("Remark").Visible = False
                .Columns.Item("TradeDate").Visible = False
                .Columns.Item("PayDate").Visible = False
                .Columns.Item("TranUnitFaceValue").Visible = True
                .Columns.Item("TranCostSC").Visible = True
                .Columns.Item("TranCostFC").Visible = True
                .Columns.Item("ExchangeRate").Visible = True
                .Columns.Item("TotalHolding").Visible = True
                .Columns.Item("TotalCost").Visible = True
                .Columns.Item("Proceed").Visible = True
                .Columns.Item("Gains").Visible = True
                .Columns.Item("Expenses").Visible = True
                .Columns.Item("TaxFreeIncomeRatio").Visible = True
                .Columns.Item("FundCode").Visible = True
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shows the identification columns, hides the holding and new-total columns, and fixes display
    ''' positions 1 to 15 starting with FundCode.
    ''' </summary>
    Private Sub SetExcelImportScreen()
        Try
            With gvMPCorpEvt
                .Columns.Item("AssetClass").Visible = True
                .Columns.Item("Currency").Visible = True
                .Columns.Item("StockCode").Visible = True
                .Columns.Item("Remark").Visible = True
                .Columns.Item("TradeDate").Visible = True
                .Columns.Item("PayDate").Visible = True
                .Columns.Item("TranUnitFaceValue").Visible = True
                .Columns.Item("TotalCost").Visible = False
                .Columns.Item("TranCostFC").Visible = False
                .Columns.Item("ExchangeRate").Visible = True
                .Columns.Item("Proceed").Visible = True
                .Columns.Item("TotalHolding").Visible = False
                .Columns.Item("NewTotalHolding").Visible = False
                .Columns.Item("NewTotalCost").Visible = False
                .Columns.Item("FundCode").VisibleIndex = 1
                .Columns.Item("AssetClass").VisibleIndex = 2
                .Columns.Item("Currency").VisibleIndex = 3
                .Columns.Item("StockCode").VisibleIndex = 4
                .Columns.Item("Remark").VisibleIndex = 5
                .Columns.Item("TradeDate").VisibleIndex = 6
                .Columns.Item("PayDate").VisibleIndex = 7
                .Columns.Item("TranUnitFaceValue").VisibleIndex = 8
                .Columns.Item("TranCostSC").VisibleIndex = 9
                .Columns.Item("TaxFreeIncomeRatio").VisibleIndex = 10
                .Columns.Item("Gains").VisibleIndex = 11
                .Columns.Item("Expenses").VisibleIndex = 12
                .Columns.Item("Proceed").VisibleIndex = 13
                .Columns.Item("ExchangeRate").VisibleIndex = 14
                .Columns.Item("qBankAccNo").VisibleIndex = 15
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Many inputs share this handler. It only commits the grid's in-place editor value and does
    ''' not recalculate, so the rounding recalculation comes from the SelectedIndexChanged handler.
    ''' </summary>
    Private Sub txtValue_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtUnitDenominator.EditValueChanged, txtUnitNumerator.EditValueChanged, cboRoundingOpt.EditValueChanged, cboRoundingDecPoint.EditValueChanged, TxtExpenses.EditValueChanged, TxtTaxFree.EditValueChanged, TxtCostRatio.EditValueChanged, TxtGain.EditValueChanged, rgCalcBasis.EditValueChanged, txtValue.EditValueChanged
        Try
            gvMPCorpEvt.PostEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkTransferCost_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkTransferCost.CheckedChanged
        Try
            If chkTransferCost.Checked = True Then
                ' The two stock codes are compared as text. On a match the box is unchecked, which
                ' raises this event again with Checked False and runs the Else branch, restoring
                ' the editable state.
                If CmbStock.Text = OutputStockCode.Text Then
                    MessageBox.Show("Stock Code and Output Stock Code must not be the same. Kindly change the Output Stock Code. ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    chkTransferCost.Checked = False
                    Exit Sub
                End If
                ' Transfer mode makes the gain, expense and tax-free grid columns and their ratio
                ' boxes read-only, and greys them.
                TaxFreeIncome.OptionsColumn.AllowEdit = False
                Expenses.OptionsColumn.AllowEdit = False
                Gains.OptionsColumn.AllowEdit = False
                TaxFreeIncome.AppearanceCell.BackColor = Color.WhiteSmoke
                Expenses.AppearanceCell.BackColor = Color.WhiteSmoke
                Gains.AppearanceCell.BackColor = Color.WhiteSmoke
                TxtTaxFree.Enabled = False
                TxtExpenses.Enabled = False
                TxtGain.Enabled = False
                TxtTaxFree.BackColor = Color.WhiteSmoke
                TxtExpenses.BackColor = Color.WhiteSmoke
                TxtGain.BackColor = Color.WhiteSmoke
                ' With tax-free and expenses at 0 and gain equal to the cost ratio, RefreshCalc
                ' gives each row Gains equal to TranCostSC. Proceed is then 0 + Gains + 0 -
                ' TranCostSC = 0.
                TxtTaxFree.Text = 0
                TxtExpenses.Text = 0
                TxtGain.Text = TxtCostRatio.Text
            Else
                ' Unchecking re-enables the inputs but does not restore the ratio values that were
                ' overwritten when the box was checked.
                TaxFreeIncome.OptionsColumn.AllowEdit = True
                Expenses.OptionsColumn.AllowEdit = True
                Gains.OptionsColumn.AllowEdit = True
                TaxFreeIncome.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                Expenses.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                Gains.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                TxtTaxFree.Enabled = True
                TxtExpenses.Enabled = True
                TxtGain.Enabled = True
                TxtTaxFree.BackColor = Color.White
                TxtExpenses.BackColor = Color.White
                TxtGain.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Closes any open wait form first, so showing never stacks a second FormProcessing. False only
    ''' closes.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The description always ends with " Please wait...", appended after the caller's text.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
