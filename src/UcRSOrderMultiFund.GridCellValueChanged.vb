' Validates and reconciles a single edited cell in the multi-fund order grid, writing any
' corrections back into the same row. An edit to any of the five broker quantity columns is
' checked in turn against the row's Veto flag, the broker's validity for the fund, the current
' holding (on sells) and the dealer unit and value limits. If it passes, it is lot-rounded and
' turned into a new target percentage. An edit to the exchange rate fetches fresh RuleMax and
' Threshold unit limits from the limit service and recomputes the percentage. An edit to the
' target percentage works backwards to a Broker1 quantity. Rejected input gets a message box, and
' the quantities are zeroed or TPercent is set back rather than the edit being cancelled; the
' total summary and column widths are then refreshed.
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Data

Imports ObreRo.CrystalRS
Imports Ionic.Zip

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The edited field is read both from e.Value and back from the row (for example Broker1 before
    ''' the holding check), and both are treated as the same new value. The column blocks below are
    ''' separate Ifs keyed on distinct column names, so one edit runs at most one of the per-column
    ''' blocks, plus the shared broker pre-step.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        ' Passed to RefreshDealerLimit_SingleRow before each limit comparison and then read as the
        ' units and value still allowed. Both start at 0, and the comparisons below use whatever
        ' they hold after that call.
        Dim fundlimitUnitLeft, fundlimitValueLeft As Double

        ' Set only when the unit check fails. Each broker block resets it to False before its own
        ' limit check.
        Dim breachUnit As Boolean
        ' Every failure below ends up in the Catch at the end. That includes CDbl on blank price
        ' or rate text, the service calls and the limit lookups.
        Try
            ' A cleared (DBNull) cell skips every block, including the summary refresh at the end.
            If Not IsDBNull(e.Value) Then
                ' Shared pre-step for all five broker columns, run before the per-broker blocks
                ' further down.
                If e.Column.Name = "GvColBroker1" Or e.Column.Name = "GvColBroker2" Or e.Column.Name = "GvColBroker3" Or e.Column.Name = "GvColBroker4" Or e.Column.Name = "GvColBroker5" Then 'Update to TPer calculation
                    ' Any Veto value other than the string "True" rejects the edit. All five
                    ' broker quantities are zeroed, not just the edited one, and Exit Sub skips
                    ' the per-broker checks and the summary refresh.
                    If DT(e.RowHandle).Item("Veto") <> "True" Then
                        XtraMessageBox.Show(MYLanguage.Str_VetoDetected, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DT(e.RowHandle).Item("Broker1") = 0
                        DT(e.RowHandle).Item("Broker2") = 0
                        DT(e.RowHandle).Item("Broker3") = 0
                        DT(e.RowHandle).Item("Broker4") = 0
                        DT(e.RowHandle).Item("Broker5") = 0
                        Exit Sub
                    Else
                        'Check for Dir limit (Unit & Value)
                        RefreshDailyThreshold()
                        ' RefreshDailyThreshold and CalGrossProceed run before the checks below,
                        ' so they see the quantity as typed. Neither is called again after a later
                        ' zeroing or lot rounding in the per-broker block.
                        CalGrossProceed()
                    End If
                End If

                ' Broker1 slot. It is reached only when the veto pre-step passed, because a vetoed
                ' broker edit has already exited.
                If e.Column.Name = "GvColBroker1" Then
                    ' Slot 1 must be valid for this fund. If it is not, only a non-zero entry is
                    ' rejected (see the Else below), so a 0 typed into an invalid slot stays
                    ' without a message.
                    If CheckValidBroker(DT(e.RowHandle).Item("qFundCode"), 1) Then
                        ' Holding check on the sell side (SelectedIndex 1). For example, 5,000
                        ' typed against a CurrentHolding of 3,000 is warned about and reset to 0.
                        ' For a buy, the holding is not consulted.
                        If DT(e.RowHandle).Item("Broker1") > DT(e.RowHandle).Item("CurrentHolding") And CmbBuySell.SelectedIndex = 1 Then
                            XtraMessageBox.Show(MYLanguage.Str_QuantityMoreThanHolding, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            DT(e.RowHandle).Item("Broker1") = 0
                        Else
                            breachUnit = False
                            'Call the function for showing the Dealer Limit [Validation]
                            Call RefreshDealerLimit_SingleRow(DT(GridView.FocusedRowHandle).Item("qFundCode").ToString, GvColBroker1.Caption, DT(GridView.FocusedRowHandle).Item("ERate"), fundlimitUnitLeft, fundlimitValueLeft, e.Value)

                            ' The limit lookup takes the fund code and ERate from the focused row,
                            ' while the results are applied at e.RowHandle. e.Value is compared as
                            ' entered, before lot rounding. Example: with 2,000 units left, an
                            ' entry of 2,500 shows the UNIT message and zeroes the slot.
                            If e.Value > fundlimitUnitLeft Then
                                ' Both figures are shown with two decimals, digit grouping and no
                                ' leading zero below 1. Math.Abs affects only the displayed
                                ' amount, not the comparison above.
                                XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitUnitLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                DT(e.RowHandle).Item("Broker1") = 0
                                breachUnit = True
                            ElseIf e.Value > fundlimitValueLeft Then
                                ' This branch is reached only when the unit check passed, so
                                ' breachUnit is still False and the VALUE message always shows
                                ' here. The same entered quantity e.Value is compared with
                                ' fundlimitValueLeft.
                                If Not breachUnit Then
                                    XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitValueLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    DT(e.RowHandle).Item("Broker1") = 0
                                End If
                            Else
                                ' Within both limits, the stored quantity is replaced by its
                                ' lot-rounded form for the security in CmbSec. The rounded figure,
                                ' not e.Value, feeds the percentage below.
                                DT(e.RowHandle).Item("Broker1") = ModClientUtility.OrderLotRounding(CmbSec.Text, CDbl(e.Value), False)
                                If CmbBuySell.SelectedIndex = 0 Then
                                    ' TPercent = CPercent + (Broker1..Broker5 total × TxtPrice /
                                    ' ERate) × 100 / FundValue, which is the current weight plus
                                    ' the order value as a share of the fund. Example: CPercent 2,
                                    ' brokers totalling 1,000, price 5, ERate 1, FundValue 500,000
                                    ' gives 2 + 5,000 × 100 / 500,000 = 3.
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) + ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                Else
                                    ' Any BuySell index other than 0 subtracts the same share.
                                    ' With the numbers above the target becomes 1.
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                End If
                            End If
                        End If
                    Else
                        ' Invalid slot: a non-zero entry is reported and reset to 0, with no limit
                        ' check or percentage recalculation.
                        If e.Value <> 0 Then
                            XtraMessageBox.Show(MYLanguage.Str_ThisIsNotValidBroker, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(e.RowHandle).Item("Broker1") = 0
                        End If
                    End If
                End If
                ' Broker2 repeats the Broker1 path, passing slot 2 to CheckValidBroker and
                ' GvColBroker2.Caption to the dealer-limit lookup. The percentage still sums all
                ' five broker columns.
                If e.Column.Name = "GvColBroker2" Then
                    If CheckValidBroker(DT(e.RowHandle).Item("qFundCode"), 2) Then
                        If DT(e.RowHandle).Item("Broker2") > DT(e.RowHandle).Item("CurrentHolding") And CmbBuySell.SelectedIndex = 1 Then
                            XtraMessageBox.Show(MYLanguage.Str_QuantityMoreThanHolding, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            DT(e.RowHandle).Item("Broker2") = 0
                        Else
                            breachUnit = False
                            'Call the function for showing the Dealer Limit [Validation]
                            Call RefreshDealerLimit_SingleRow(DT(GridView.FocusedRowHandle).Item("qFundCode").ToString, GvColBroker2.Caption, DT(GridView.FocusedRowHandle).Item("ERate"), fundlimitUnitLeft, fundlimitValueLeft, e.Value)

                            If e.Value > fundlimitUnitLeft Then
                                XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitUnitLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                DT(e.RowHandle).Item("Broker2") = 0
                                breachUnit = True
                            ElseIf e.Value > fundlimitValueLeft Then
                                If Not breachUnit Then
                                    XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitValueLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    DT(e.RowHandle).Item("Broker2") = 0
                                End If
                            Else
                                ' The rounded Broker2 replaces the typed value before TPercent is
                                ' rebuilt, so the other four slots keep their earlier quantities
                                ' in the total.
                                DT(e.RowHandle).Item("Broker2") = ModClientUtility.OrderLotRounding(CmbSec.Text, CDbl(e.Value), False)
                                If CmbBuySell.SelectedIndex = 0 Then
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) + ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                Else
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                End If
                            End If
                        End If
                    Else
                        If e.Value <> 0 Then
                            XtraMessageBox.Show(MYLanguage.Str_ThisIsNotValidBroker, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(e.RowHandle).Item("Broker2") = 0
                        End If
                    End If
                End If
                ' Broker3 follows the same path with slot 3 and GvColBroker3.Caption.
                If e.Column.Name = "GvColBroker3" Then
                    If CheckValidBroker(DT(e.RowHandle).Item("qFundCode"), 3) Then
                        If DT(e.RowHandle).Item("Broker3") > DT(e.RowHandle).Item("CurrentHolding") And CmbBuySell.SelectedIndex = 1 Then
                            XtraMessageBox.Show(MYLanguage.Str_QuantityMoreThanHolding, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            DT(e.RowHandle).Item("Broker3") = 0
                        Else
                            breachUnit = False
                            'Call the function for showing the Dealer Limit [Validation]
                            Call RefreshDealerLimit_SingleRow(DT(GridView.FocusedRowHandle).Item("qFundCode").ToString, GvColBroker3.Caption, DT(GridView.FocusedRowHandle).Item("ERate"), fundlimitUnitLeft, fundlimitValueLeft, e.Value)

                            If e.Value > fundlimitUnitLeft Then
                                XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitUnitLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                DT(e.RowHandle).Item("Broker3") = 0
                                breachUnit = True
                            ElseIf e.Value > fundlimitValueLeft Then
                                If Not breachUnit Then
                                    XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitValueLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    DT(e.RowHandle).Item("Broker3") = 0
                                End If
                            Else
                                DT(e.RowHandle).Item("Broker3") = ModClientUtility.OrderLotRounding(CmbSec.Text, CDbl(e.Value), False)
                                If CmbBuySell.SelectedIndex = 0 Then
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) + ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                Else
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                End If
                            End If
                        End If
                    Else
                        If e.Value <> 0 Then
                            XtraMessageBox.Show(MYLanguage.Str_ThisIsNotValidBroker, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(e.RowHandle).Item("Broker3") = 0
                        End If
                    End If
                End If
                ' Broker4 follows the same path with slot 4 and GvColBroker4.Caption.
                If e.Column.Name = "GvColBroker4" Then
                    If CheckValidBroker(DT(e.RowHandle).Item("qFundCode"), 4) Then
                        If DT(e.RowHandle).Item("Broker4") > DT(e.RowHandle).Item("CurrentHolding") And CmbBuySell.SelectedIndex = 1 Then
                            XtraMessageBox.Show(MYLanguage.Str_QuantityMoreThanHolding, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            DT(e.RowHandle).Item("Broker4") = 0
                        Else
                            breachUnit = False
                            'Call the function for showing the Dealer Limit [Validation]
                            Call RefreshDealerLimit_SingleRow(DT(GridView.FocusedRowHandle).Item("qFundCode").ToString, GvColBroker4.Caption, DT(GridView.FocusedRowHandle).Item("ERate"), fundlimitUnitLeft, fundlimitValueLeft, e.Value)

                            If e.Value > fundlimitUnitLeft Then
                                XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitUnitLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                DT(e.RowHandle).Item("Broker4") = 0
                                breachUnit = True
                            ElseIf e.Value > fundlimitValueLeft Then
                                If Not breachUnit Then
                                    XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitValueLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    DT(e.RowHandle).Item("Broker4") = 0
                                End If
                            Else
                                DT(e.RowHandle).Item("Broker4") = ModClientUtility.OrderLotRounding(CmbSec.Text, CDbl(e.Value), False)
                                If CmbBuySell.SelectedIndex = 0 Then
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) + ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                Else
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                End If
                            End If
                        End If
                    Else
                        If e.Value <> 0 Then
                            XtraMessageBox.Show(MYLanguage.Str_ThisIsNotValidBroker, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(e.RowHandle).Item("Broker4") = 0
                        End If
                    End If
                End If
                ' Broker5 follows the same path with slot 5 and GvColBroker5.Caption.
                If e.Column.Name = "GvColBroker5" Then
                    If CheckValidBroker(DT(e.RowHandle).Item("qFundCode"), 5) Then
                        If DT(e.RowHandle).Item("Broker5") > DT(e.RowHandle).Item("CurrentHolding") And CmbBuySell.SelectedIndex = 1 Then
                            XtraMessageBox.Show(MYLanguage.Str_QuantityMoreThanHolding, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            DT(e.RowHandle).Item("Broker5") = 0
                        Else
                            breachUnit = False
                            'Call the function for showing the Dealer Limit [Validation]
                            Call RefreshDealerLimit_SingleRow(DT(GridView.FocusedRowHandle).Item("qFundCode").ToString, GvColBroker5.Caption, DT(GridView.FocusedRowHandle).Item("ERate"), fundlimitUnitLeft, fundlimitValueLeft, e.Value)

                            If e.Value > fundlimitUnitLeft Then
                                XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitUnitLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                DT(e.RowHandle).Item("Broker5") = 0
                                breachUnit = True
                            ElseIf e.Value > fundlimitValueLeft Then
                                If Not breachUnit Then
                                    XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitValueLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(e.Value).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    DT(e.RowHandle).Item("Broker5") = 0
                                End If
                            Else
                                DT(e.RowHandle).Item("Broker5") = ModClientUtility.OrderLotRounding(CmbSec.Text, CDbl(e.Value), False)
                                If CmbBuySell.SelectedIndex = 0 Then
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) + ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                Else
                                    DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                End If
                            End If
                        End If
                    Else
                        If e.Value <> 0 Then
                            XtraMessageBox.Show(MYLanguage.Str_ThisIsNotValidBroker, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            DT(e.RowHandle).Item("Broker5") = 0
                        End If
                    End If
                End If


                ' A new exchange rate changes the price per unit in fund terms, so the limits and
                ' the percentage are recomputed.
                If e.Column.Name = "GvColERate" Then
                    ' A vetoed row is fully reset: TPercent goes back to CPercent, and Quantity,
                    ' every broker quantity and the edited ERate itself are set to 0.
                    If DT(e.RowHandle).Item("Veto") <> "True" Then
                        XtraMessageBox.Show(MYLanguage.Str_VetoDetected, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DT(e.RowHandle).Item("TPercent") = DT(e.RowHandle).Item("CPercent")
                        DT(e.RowHandle).Item("Quantity") = 0
                        DT(e.RowHandle).Item("Broker1") = 0
                        DT(e.RowHandle).Item("Broker2") = 0
                        DT(e.RowHandle).Item("Broker3") = 0
                        DT(e.RowHandle).Item("Broker4") = 0
                        DT(e.RowHandle).Item("Broker5") = 0
                        DT(e.RowHandle).Item("ERate") = 0
                    Else
                        'if change ERate then recalculate daily limit
                        Dim tempRuleMax As Double = 0
                        ' The max-unit figure is looked up by the exchange code in CmbExchange and
                        ' passed through to the limit engine. CInt throws if the lookup does not
                        ' return a number, which leads to the Catch below.
                        Dim tempMaxUnit As Integer = CInt(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", CmbExchange.Text, ""))
                        Dim strBuySell As String = ""

                        ' The limit side comes from the combo text: "BUY" in any letter case gives
                        ' "B", and any other text gives "S". The percentage formulas further down
                        ' choose by SelectedIndex instead.
                        If CmbBuySell.Text.ToUpper = "BUY" Then
                            strBuySell = "B"
                        Else
                            strBuySell = "S"
                        End If

                        ' Passed to GetLimit together with tempRuleMax, and read afterwards as set
                        ' by that call.
                        Dim DLBreached As Boolean = False
                        ' GetLimit's result is divided by the unit price in fund terms, TxtPrice /
                        ' ERate rounded half away from zero to 4 places, which turns a value limit
                        ' into units. Example: price 3 and ERate 7 give 0.428571…, rounded to
                        ' 0.4286, so a limit of 10,000 becomes about 23,331.78 units.
                        Dim RuleLimit As Double = FendarenServiceRef.FendarenServices.LimitEngineService.GetLimit(DLBreached, DT(e.RowHandle).Item("qFundCode").ToString, CmbSec.Text, strBuySell, "O", tempMaxUnit, 1, tempRuleMax) / Math.Round(CDbl(TxtPrice.Text) / CDbl(DT(e.RowHandle).Item("ERate").ToString), 4, MidpointRounding.AwayFromZero)
                        ' The daily threshold comes from tempRuleMax, as filled by the GetLimit
                        ' call, and is converted with the same rounded ratio.
                        Dim DLimitThreshold As Double = tempRuleMax / Math.Round(CDbl(TxtPrice.Text) / CDbl(DT(e.RowHandle).Item("ERate").ToString), 4, MidpointRounding.AwayFromZero)

                        ' Negative limits are floored at 0 before being stored.
                        If RuleLimit < 0 Then RuleLimit = 0
                        If DLimitThreshold < 0 Then DLimitThreshold = 0

                        ' Math.Truncate drops the fractional unit instead of rounding, so
                        ' 23,331.78 is stored as 23,331 and the unit limit cannot round up past
                        ' the value allowed.
                        DT(e.RowHandle).Item("RuleMax") = Math.Truncate(RuleLimit)                    'Normal Limit
                        DT(e.RowHandle).Item("Threshold") = Math.Truncate(DLimitThreshold)           'Daily Threshold Limit
                        ' For a sell, a zero RuleMax falls back to the row's CurrentHolding unless
                        ' DLBreached was set. A zero that follows a reported breach stays 0.
                        If DT(e.RowHandle).Item("RuleMax") = 0 And strBuySell = "S" Then
                            If Not DLBreached Then
                                DT(e.RowHandle).Item("RuleMax") = DT(e.RowHandle).Item("CurrentHolding")
                            End If
                        End If

                        ' Same sell-side fallback for the daily Threshold, under the same
                        ' DLBreached condition.
                        If DT(e.RowHandle).Item("Threshold") = 0 And strBuySell = "S" Then
                            If Not DLBreached Then
                                DT(e.RowHandle).Item("Threshold") = DT(e.RowHandle).Item("CurrentHolding")
                            End If
                        End If

                        ' The broker quantities are not rescaled, so TPercent is rebuilt from the
                        ' existing quantities at the new rate. Example: brokers 1,000, price 5,
                        ' FundValue 500,000, CPercent 2 give 3 at ERate 1 and 2.5 at ERate 2.
                        If CmbBuySell.SelectedIndex = 0 Then
                            DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) + ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                        Else
                            DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                        End If
                    End If
                End If
                ' A typed target percentage is turned back into a Broker1 quantity.
                If e.Column.Name = "GvColTargetPerc" Then
                    ' A vetoed row has its target and broker quantities reset, while Quantity and
                    ' ERate are left alone, unlike the ERate veto above.
                    If DT(e.RowHandle).Item("Veto") <> "True" Then
                        XtraMessageBox.Show(MYLanguage.Str_VetoDetected, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DT(e.RowHandle).Item("TPercent") = DT(e.RowHandle).Item("CPercent")
                        DT(e.RowHandle).Item("Broker1") = 0
                        DT(e.RowHandle).Item("Broker2") = 0
                        DT(e.RowHandle).Item("Broker3") = 0
                        DT(e.RowHandle).Item("Broker4") = 0
                        DT(e.RowHandle).Item("Broker5") = 0
                    Else
                        ' The range check uses e.Value. Out-of-range input sets TPercent to 0, not
                        ' back to CPercent, and clears every broker slot.
                        If e.Value < 0 Or e.Value > 100 Then
                            XtraMessageBox.Show(MYLanguage.Str_PercentageMustBe0To100, MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            DT(e.RowHandle).Item("TPercent") = 0
                            DT(e.RowHandle).Item("Broker1") = 0
                            DT(e.RowHandle).Item("Broker2") = 0
                            DT(e.RowHandle).Item("Broker3") = 0
                            DT(e.RowHandle).Item("Broker4") = 0
                            DT(e.RowHandle).Item("Broker5") = 0
                        Else
                            ' SelectedIndex 0 is the buy side, where the target may only rise.
                            If CmbBuySell.SelectedIndex = 0 Then
                                ' This compares the row's TPercent, which already holds the edited
                                ' value, with CPercent. A lower target on a buy is rejected and
                                ' the row returns to its current weight.
                                If DT(e.RowHandle).Item("TPercent") < DT(e.RowHandle).Item("CPercent") Then
                                    XtraMessageBox.Show(MYLanguage.Str_CannotLessThanCurrentPerc, MYLanguage.Str_InvalidTargetPerc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    DT(e.RowHandle).Item("TPercent") = DT(e.RowHandle).Item("CPercent")
                                    DT(e.RowHandle).Item("Broker1") = 0
                                    DT(e.RowHandle).Item("Broker2") = 0
                                    DT(e.RowHandle).Item("Broker3") = 0
                                    DT(e.RowHandle).Item("Broker4") = 0
                                    DT(e.RowHandle).Item("Broker5") = 0
                                Else
                                    ' A zero target on a buy reaches this point only when CPercent
                                    ' is 0 or below. It clears every slot without recomputing
                                    ' TPercent.
                                    If DT(e.RowHandle).Item("TPercent") = 0 Then
                                        DT(e.RowHandle).Item("Broker1") = 0
                                        DT(e.RowHandle).Item("Broker2") = 0
                                        DT(e.RowHandle).Item("Broker3") = 0
                                        DT(e.RowHandle).Item("Broker4") = 0
                                        DT(e.RowHandle).Item("Broker5") = 0
                                    Else
                                        ' The whole difference goes to Broker1. FundValue ×
                                        ' (TPercent − CPercent) / 100 gives the value to buy, and
                                        ' dividing by TxtPrice / ERate (not rounded to 4 places
                                        ' here) gives units, rounded half away from zero and then
                                        ' lot-rounded. Example: FundValue 1,000,000, CPercent 2,
                                        ' target 3, price 5, ERate 1 gives 10,000 / 5 = 2,000
                                        ' units.
                                        DT(e.RowHandle).Item("Broker1") = ModClientUtility.OrderLotRounding(CmbSec.Text, Math.Round((((DT(e.RowHandle).Item("FundValue") * (DT(e.RowHandle).Item("TPercent") - DT(e.RowHandle).Item("CPercent"))) / 100) / (CDbl(TxtPrice.Text) / CDbl(DT(e.RowHandle).Item("ERate").ToString))), 0, MidpointRounding.AwayFromZero), False)
                                        ' Set only by the unit branch, so the VALUE message below
                                        ' shows whenever the unit check passed and the value check
                                        ' fails.
                                        Dim breachValue As Boolean = False
                                        'Check if Broker1, its value must be checked against both VALUE and UNIT limit
                                        Call RefreshDealerLimit_SingleRow(DT(GridView.FocusedRowHandle).Item("qFundCode").ToString, GvColBroker1.Caption, DT(GridView.FocusedRowHandle).Item("ERate"), fundlimitUnitLeft, fundlimitValueLeft, DT(e.RowHandle).Item("Broker1"))

                                        ' The lot-rounded Broker1, not the typed percentage, is
                                        ' checked against the dealer limits for slot 1. On a
                                        ' breach it is zeroed, which leaves this order empty.
                                        If DT(e.RowHandle).Item("Broker1") > fundlimitUnitLeft Then
                                            XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitUnitLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(DT(e.RowHandle).Item("Broker1")).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            DT(e.RowHandle).Item("Broker1") = 0
                                            breachValue = True
                                        ElseIf DT(e.RowHandle).Item("Broker1") > fundlimitValueLeft Then
                                            If Not breachValue Then
                                                XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitValueLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(DT(e.RowHandle).Item("Broker1")).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                DT(e.RowHandle).Item("Broker1") = 0
                                            End If
                                        End If

                                        ' The other four slots are cleared, so the computed order
                                        ' replaces any earlier split across brokers and sits
                                        ' entirely in Broker1.
                                        DT(e.RowHandle).Item("Broker2") = 0
                                        DT(e.RowHandle).Item("Broker3") = 0
                                        DT(e.RowHandle).Item("Broker4") = 0
                                        DT(e.RowHandle).Item("Broker5") = 0

                                        ' TPercent is rebuilt from the final quantities, so it
                                        ' reflects lot rounding and drops back to CPercent when a
                                        ' breach zeroed Broker1. The outer check already chose
                                        ' index 0, so the addition formula is the one that runs.
                                        If CmbBuySell.SelectedIndex = 0 Then
                                            DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) + ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                        Else
                                            DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                        End If
                                    End If
                                End If
                            Else
                                ' On a sell the target may not rise above the current weight. The
                                ' check and reset mirror the buy side.
                                If DT(e.RowHandle).Item("TPercent") > DT(e.RowHandle).Item("CPercent") Then
                                    XtraMessageBox.Show(MYLanguage.Str_CannotMoreThanCurrentPerc, MYLanguage.Str_InvalidTargetPerc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    DT(e.RowHandle).Item("TPercent") = DT(e.RowHandle).Item("CPercent")
                                    DT(e.RowHandle).Item("Broker1") = 0
                                    DT(e.RowHandle).Item("Broker2") = 0
                                    DT(e.RowHandle).Item("Broker3") = 0
                                    DT(e.RowHandle).Item("Broker4") = 0
                                    DT(e.RowHandle).Item("Broker5") = 0
                                Else
                                    ' A target of exactly 0 sells the whole holding. This path
                                    ' skips the lot rounding and dealer-limit checks used in the
                                    ' partial-sell path below.
                                    If e.Value = 0 Then
                                        DT(e.RowHandle).Item("Broker1") = DT(e.RowHandle).Item("CurrentHolding")
                                        DT(e.RowHandle).Item("Broker2") = 0
                                        DT(e.RowHandle).Item("Broker3") = 0
                                        DT(e.RowHandle).Item("Broker4") = 0
                                        DT(e.RowHandle).Item("Broker5") = 0
                                        ' Example: CurrentHolding 4,000, price 5, ERate 1,
                                        ' FundValue 1,000,000, CPercent 2 gives 2 − 20,000 × 100 /
                                        ' 1,000,000 = 0.
                                        DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                    Else
                                        ' Partial sell: the units are FundValue × (CPercent −
                                        ' TPercent) / 100 divided by TxtPrice / ERate, then
                                        ' rounded and lot-rounded as on the buy side. Example:
                                        ' FundValue 1,000,000, CPercent 2, target 1.5, price 5,
                                        ' ERate 1 gives 5,000 / 5 = 1,000 units.
                                        DT(e.RowHandle).Item("Broker1") = ModClientUtility.OrderLotRounding(CmbSec.Text, Math.Round((((DT(e.RowHandle).Item("FundValue") * (DT(e.RowHandle).Item("CPercent") - DT(e.RowHandle).Item("TPercent"))) / 100) / (CDbl(TxtPrice.Text) / CDbl(DT(e.RowHandle).Item("ERate").ToString))), 0, MidpointRounding.AwayFromZero), False)
                                        ' Capped at CurrentHolding after lot rounding, so the
                                        ' computed sale does not exceed the holding. The capped
                                        ' figure is what the limit check below sees.
                                        If DT(e.RowHandle).Item("Broker1") > DT(e.RowHandle).Item("CurrentHolding") Then DT(e.RowHandle).Item("Broker1") = DT(e.RowHandle).Item("CurrentHolding")

                                        Dim breachValue As Boolean = False
                                        'Check if Broker1, its value must be checked against both VALUE and UNIT limit
                                        Call RefreshDealerLimit_SingleRow(DT(GridView.FocusedRowHandle).Item("qFundCode").ToString, GvColBroker1.Caption, DT(GridView.FocusedRowHandle).Item("ERate"), fundlimitUnitLeft, fundlimitValueLeft, DT(e.RowHandle).Item("Broker1"))

                                        ' Same dealer-limit check as on the buy side. A breach
                                        ' zeroes Broker1, so the TPercent recomputed below returns
                                        ' to CPercent.
                                        If DT(e.RowHandle).Item("Broker1") > fundlimitUnitLeft Then
                                            XtraMessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitUnitLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(DT(e.RowHandle).Item("Broker1")).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            DT(e.RowHandle).Item("Broker1") = 0
                                            breachValue = True
                                        ElseIf DT(e.RowHandle).Item("Broker1") > fundlimitValueLeft Then
                                            If Not breachValue Then
                                                XtraMessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbNewLine & "Limit Available: " & FormatNumber(fundlimitValueLeft.ToString, 2, False, , True) & vbNewLine & "Total Transaction Amount: " & FormatNumber(Math.Abs(DT(e.RowHandle).Item("Broker1")).ToString, 2, False, , True).ToString & vbNewLine & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                DT(e.RowHandle).Item("Broker1") = 0
                                            End If
                                        End If

                                        ' As on the buy side, the computed sale replaces any
                                        ' earlier split and sits entirely in Broker1.
                                        DT(e.RowHandle).Item("Broker2") = 0
                                        DT(e.RowHandle).Item("Broker3") = 0
                                        DT(e.RowHandle).Item("Broker4") = 0
                                        DT(e.RowHandle).Item("Broker5") = 0

                                        ' Only the subtracting formula is needed here, because
                                        ' this code is already inside the sell branch.
                                        DT(e.RowHandle).Item("TPercent") = CDbl(DT(e.RowHandle).Item("CPercent")) - ((CDbl(DT(e.RowHandle).Item("Broker1").ToString) + CDbl(DT(e.RowHandle).Item("Broker2").ToString) + CDbl(DT(e.RowHandle).Item("Broker3").ToString) + CDbl(DT(e.RowHandle).Item("Broker4").ToString) + CDbl(DT(e.RowHandle).Item("Broker5").ToString)) * (TxtPrice.Text / DT(e.RowHandle).Item("ERate").ToString)) * 100 / DT(e.RowHandle).Item("FundValue").ToString
                                    End If
                                End If
                            End If

                        End If

                    End If
                End If

                ' Runs after every non-null edit except the broker veto exit, including edits to
                ' columns no block above handles, so footer totals and column widths follow the
                ' corrected row values.
                GridView.UpdateTotalSummary()
                GridView.BestFitColumns()
            End If

        Catch ex2 As Exception
            ' HandleException applies the configured "PresentationPolicy" and returns True when
            ' that policy asks for a rethrow, and Throw then keeps the original stack. Otherwise
            ' the exception stops here, and any row fields written before the failure keep their
            ' new values.
            If ExceptionPolicy.HandleException(ex2, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
