' Handles edits to the reallocation grid and to the total-units and final-price boxes, and keeps
' row values consistent before they are revalidated. Each handled grid column turns a blank cell
' into 0. Most columns then rerun ValidateTranPriceSingleRow on the edited row. The ERate column
' instead recomputes WSSettledValue from NetProceed. The text boxes call ValidateTranPrice for the
' whole allocation, and every handler passes its exceptions to ExceptionPolicy under
' "PresentationPolicy".
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices.Entity.RSReAllocationEntity
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports System.Deployment.Application
Imports FendarenServiceRef.FendarenServices.Entity

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Private Methods and Functions"
    ''' <summary>
    ''' Branches on the edited column's field name and reads DT at e.RowHandle, so the grid row
    ''' handle is used directly as the DT row index. Columns not listed here are ignored.
    ''' </summary>
    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            If e.Column.FieldName = "Quantity" Then

                ' A blank cell becomes 0 before any CDbl call, because CDbl of an empty string
                ' raises an exception. Every branch below follows the same pattern.
                If DT(e.RowHandle).Item("Quantity").ToString = "" Then DT(e.RowHandle).Item("Quantity") = 0

                ' Quantity may exceed RuleMax only in a pool fund allocation. Otherwise the error
                ' is shown and row revalidation is skipped, but the entered quantity stays in the
                ' row.
                If CDbl(DT(e.RowHandle).Item("Quantity")) > CDbl(DT(e.RowHandle).Item("RuleMax")) And bPoolFundAllocation = False Then
                    MessageBox.Show(MYLanguage.Str_BreachNotAllowOrderAmendment, MYLanguage.Str_BreachRuleMaximun & DT(e.RowHandle).Item("RuleMax"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' False and an empty field name are passed for the quantity and price edits.
                    ' The fee columns below pass True.
                    ValidateTranPriceSingleRow(e.RowHandle, False, "")
                End If


            ElseIf e.Column.FieldName = "AlloPrice" Then

                If DT(e.RowHandle).Item("AlloPrice").ToString = "" Then DT(e.RowHandle).Item("AlloPrice") = 0

                ValidateTranPriceSingleRow(e.RowHandle, False, "")

            ElseIf e.Column.FieldName = "ERate" Then

                If DT(e.RowHandle).Item("ERate").ToString = "" Then DT(e.RowHandle).Item("ERate") = 0

                If bPoolFundAllocation = True Then
                    ' Rates of 1 or more multiply and other rates above zero divide, so both quote
                    ' forms give the same result. For example, NetProceed 1000 at ERate 4 gives
                    ' 4000, and at ERate 0.25 gives 1000 / 0.25 = 4000; a zero rate gives 0. The
                    ' result is rounded to the fund currency of qFundCode.
                    If DT(e.RowHandle).Item("ERate") >= 1 Then
                        DT(e.RowHandle).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") * DT(e.RowHandle).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                    ElseIf DT(e.RowHandle).Item("ERate") <> 0 Then
                        DT(e.RowHandle).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") / DT(e.RowHandle).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                    Else
                        DT(e.RowHandle).Item("WSSettledValue") = 0
                    End If
                Else
                    ' Outside a pool fund allocation, a SettlementMode company setting of 0 forces
                    ' WSSettledValue to 0 whatever the rate. Any other mode uses the same rate
                    ' conversion as the pool branch.
                    If CInt(FendarenServices.UtilityService.GetCompanySetting("SettlementMode")) = 0 Then
                        DT(e.RowHandle).Item("WSSettledValue") = 0
                    Else
                        If DT(e.RowHandle).Item("ERate") >= 1 Then
                            DT(e.RowHandle).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") * DT(e.RowHandle).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                        ElseIf DT(e.RowHandle).Item("ERate") <> 0 Then
                            DT(e.RowHandle).Item("WSSettledValue") = FendarenServices.UtilityService.CurrencyRound(DT(e.RowHandle).Item("NetProceed") / DT(e.RowHandle).Item("ERate"), FendarenServices.UtilityService.GetFundCurrency(DT(e.RowHandle).Item("qFundCode")))
                        Else
                            DT(e.RowHandle).Item("WSSettledValue") = 0
                        End If
                    End If
                End If

            ElseIf e.Column.FieldName = "BrokerageFee" Then

                If DT(e.RowHandle).Item("BrokerageFee").ToString = "" Then DT(e.RowHandle).Item("BrokerageFee") = 0

                ' The brokerage fee cannot fall below WSProfit. For example, with WSProfit 50 an
                ' entry of 30 shows the error and resets the fee to 50, and the row is then
                ' revalidated with 50.
                If DT(e.RowHandle).Item("BrokerageFee") < CDbl(DT(e.RowHandle).Item("WSProfit")) Then
                    MessageBox.Show(MYLanguage.Str_BrokerageCannotLessThanWSProfit, MYLanguage.Str_InputError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(e.RowHandle).Item("BrokerageFee") = CDbl(DT(e.RowHandle).Item("WSProfit"))
                End If


                ' BrokerageFee, OtherFee and ClearingFee pass their own column name as the third
                ' argument. StampDuty, VAT, VATF, SalesTax and TransactionLevy pass an empty
                ' string instead.
                ValidateTranPriceSingleRow(e.RowHandle, True, e.Column.FieldName)

            ElseIf e.Column.FieldName = "OtherFee" Then

                If DT(e.RowHandle).Item("OtherFee").ToString = "" Then DT(e.RowHandle).Item("OtherFee") = 0

                ValidateTranPriceSingleRow(e.RowHandle, True, e.Column.FieldName)

            ElseIf e.Column.FieldName = "ClearingFee" Then

                If DT(e.RowHandle).Item("ClearingFee").ToString = "" Then DT(e.RowHandle).Item("ClearingFee") = 0

                ValidateTranPriceSingleRow(e.RowHandle, True, e.Column.FieldName)

            ElseIf e.Column.FieldName = "StampDuty" Then

                If DT(e.RowHandle).Item("StampDuty").ToString = "" Then DT(e.RowHandle).Item("StampDuty") = 0

                ValidateTranPriceSingleRow(e.RowHandle, True, "")

            ElseIf e.Column.FieldName = "VAT" Then

                If DT(e.RowHandle).Item("VAT").ToString = "" Then DT(e.RowHandle).Item("VAT") = 0

                ValidateTranPriceSingleRow(e.RowHandle, True, "")
            ElseIf e.Column.FieldName = "VATF" Then

                If DT(e.RowHandle).Item("VATF").ToString = "" Then DT(e.RowHandle).Item("VATF") = 0

                ValidateTranPriceSingleRow(e.RowHandle, True, "")
            ElseIf e.Column.FieldName = "SalesTax" Then

                If DT(e.RowHandle).Item("SalesTax").ToString = "" Then DT(e.RowHandle).Item("SalesTax") = 0

                ValidateTranPriceSingleRow(e.RowHandle, True, "")

            ElseIf e.Column.FieldName = "TransactionLevy" Then
                If DT(e.RowHandle).Item("TransactionLevy").ToString = "" Then DT(e.RowHandle).Item("TransactionLevy") = 0

                ValidateTranPriceSingleRow(e.RowHandle, True, "")
            End If
        Catch ex As Exception
            ' The policy's result decides the outcome. True rethrows the exception to the caller;
            ' otherwise it is dropped and the handler ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Compares the units done with the total order once the box loses focus. For example, 1050
    ''' done against 1000 ordered reports an overflow of 50.00 and returns focus. An amount within
    ''' the order revalidates every row, and an empty box does nothing.
    ''' </summary>
    Private Sub TxtTotalUnitDone_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotalUnitDone.Validated
        Try
            If TxtTotalUnitDone.Text.Length <> 0 Then
                If CDbl(TxtTotalUnitDone.Text) > CDbl(TxtTotalOrder.Text) Then
                    ' FormatNumber shows the excess with two decimals, no forced leading zero, the
                    ' default negative style and digit grouping.
                    MessageBox.Show(MYLanguage.Str_AllocationUnitMoreThanOrderUnit & vbNewLine & FormatNumber(CDbl(TxtTotalUnitDone.Text) - CDbl(TxtTotalOrder.Text), 2, TriState.False, TriState.UseDefault, TriState.True) & MYLanguage.Str_UnitsOverflow, MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Focus goes back to the box so the user corrects the overflow before moving
                    ' on.
                    TxtTotalUnitDone.Focus()
                Else
                    ValidateTranPrice(False, "")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
            Exit Sub
        End Try
    End Sub

    Private Sub TxtFinalPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFinalPrice.KeyPress
        Try
            ' Only the Enter key acts. It copies the box's price into the grid's AlloPrice, then
            ' revalidates the allocation, in that order, so validation sees the new price.
            If Asc(e.KeyChar) = Keys.Enter Then
                UpdateTxtAlloPriceToGridAlloPrice()
                ValidateTranPrice(False, "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
            Exit Sub
        End Try
    End Sub

    Private Sub TxtFinalPrice_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFinalPrice.Validated
        Try
            ' The EditValueChanged handler is run again first, so its effects are in place before
            ' the price is copied to the grid and the allocation is revalidated.
            TxtFinalPrice_EditValueChanged(sender, e)
            UpdateTxtAlloPriceToGridAlloPrice()
            ValidateTranPrice(False, "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
            Exit Sub
        End Try
    End Sub
#End Region

End Class
