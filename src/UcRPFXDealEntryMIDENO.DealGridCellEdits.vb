' Keeps each FX deal row in the grid consistent after one of its cells is edited: the edited
' column decides which of sell amount, buy amount, retail rate, advisor amount and WS profit are
' derived from the others. Whether cmbCurr1 matches a segment of the selected currency pair
' decides whether amounts are multiplied or divided by a rate, and cmbTranType1 decides the sign
' of the profit. CheckCashBalance can wipe a row's amounts to zero and stop processing, and
' CheckFEALimit runs at the end when one side of the deal is MYR. Rows whose fund code equals
' sGlobalFundCode are not recalculated, and with chkManualEdit ticked only the cash checks run.
' Errors are passed to the PresentationPolicy exception policy.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet
Imports System.IO.Compression
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib
Imports ObreRo.frmMain
Imports System.Deployment.Application

Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs after a grid cell value changes; e carries the edited column and its new value. Sell
    ''' and advisor amounts derived below are rounded by UtilityService.CurrencyRound using the
    ''' settlement currency in cmbSettCurr.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim dr As DataRow

            ' Working copies of the row's values: amounts are Double while rate and profit are
            ' Decimal, so the rate is converted back to Double inside each formula.
            Dim _sellamt As Double
            Dim _buyamt As Double

            Dim _rate As Decimal
            Dim _wsprofit As Decimal
            Dim _currencypair As String
            Dim _advisoramt As Double 'For FX & Equity PMS, Advisor Amount Equivalent
            Dim _BuyCurr As String 'For fixing MIDENO hard coded FX PMS

            ' Amounts are read from the focused row, while the checks below read cells through
            ' e.RowHandle. Each branch overwrites only the values it derives and keeps the rest as
            ' read here.
            dr = view.GetFocusedDataRow
            ' With an empty grid nothing is read, recalculated or checked.
            If view.RowCount > 0 Then
                _sellamt = dr("SellAmt")
                _buyamt = dr("BuyAmt")
                _rate = dr("ExchgRateRetail")
                _wsprofit = CDbl(dr("WSProfit"))
                _currencypair = dr("CurrencyPair").ToString
                _advisoramt = dr("AdvisorAmt")

                ' Global fund rows are never recalculated or cash-checked here, but they still
                ' reach the FEA limit check at the end.
                If dr("qFundCode").ToString <> sGlobalFundCode Then
                    ' Unticked means the edited column drives automatic recalculation; ticked
                    ' means amounts stay as typed and only the cash balance is checked in the Else
                    ' branch below.
                    If chkManualEdit.Checked = False Then
                        ' A rate edit keeps whichever amount is already present and recomputes the
                        ' other side from the new rate.
                        If e.Column.FieldName = "ExchgRateRetail" Then

                            ' Without a currency pair and first currency the direction is unknown,
                            ' so the handler leaves, which also skips the FEA limit check at the
                            ' end.
                            If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                                ' _BuyCurr is the segment GetParam returns at position 1 when the
                                ' pair is split on '/'. Every formula below multiplies or divides
                                ' depending on whether cmbCurr1 equals it.
                                _BuyCurr = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString

                                ' Buy amount takes priority: when it is non-zero the sell side is
                                ' rebuilt from it, and the buy side is rebuilt from the sell
                                ' amount only when buy is zero.
                                If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then

                                    ' Example: buy 1000, rate 4.5 and CalcRate1 4.4 give sell 4500
                                    ' and advisor 4400 when cmbCurr1 matches; otherwise they give
                                    ' 1000/4.5 and 1000/4.4. CalcRate1.Text is converted
                                    ' implicitly, so non-numeric text throws and lands in the
                                    ' Catch.
                                    If cmbCurr1.Text = _BuyCurr Then 'Force currency1 to be base currency, base buy, quote sell
                                        _sellamt = UtilityService.CurrencyRound(_buyamt * Convert.ToDouble(_rate), cmbSettCurr.EditValue)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt * CalcRate1.Text, cmbSettCurr.EditValue)
                                    Else
                                        _sellamt = UtilityService.CurrencyRound(_buyamt / Convert.ToDouble(_rate), cmbSettCurr.EditValue)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt / CalcRate1.Text, cmbSettCurr.EditValue) 'For FX & Equity PMS, Advisor Amount Equivalent
                                    End If
                                    ' Profit is sell minus advisor for a buy and advisor minus
                                    ' sell otherwise; with the numbers above that is 100 for a buy
                                    ' and -100 for a sell.
                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If

                                    dr("SellAmt") = _sellamt
                                    dr("AdvisorAmt") = _advisoramt 'For FX & Equity PMS, Advisor Amount Equivalent 
                                    dr("WSProfit") = _wsprofit
                                Else
                                    If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 Then
                                        If cmbCurr1.Text = _BuyCurr Then
                                            ' The derived buy amount is rounded to two decimals
                                            ' away from zero, not by settlement currency as the
                                            ' sell side is; sell 4500 at rate 4.5 gives 1000.00.
                                            _buyamt = Math.Round((_sellamt / Convert.ToDouble(_rate)), 2, MidpointRounding.AwayFromZero)
                                            _advisoramt = UtilityService.CurrencyRound(_buyamt * CalcRate1.Text, cmbSettCurr.EditValue)
                                        Else
                                            _buyamt = Math.Round((_sellamt * Convert.ToDouble(_rate)), 2, MidpointRounding.AwayFromZero)
                                            _advisoramt = UtilityService.CurrencyRound(_buyamt / CalcRate1.Text, cmbSettCurr.EditValue)
                                        End If

                                        If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                            _wsprofit = (_sellamt - _advisoramt)
                                        Else
                                            _wsprofit = (_advisoramt - _sellamt)
                                        End If

                                        dr("BuyAmt") = _buyamt
                                        dr("AdvisorAmt") = _advisoramt
                                        dr("WSProfit") = _wsprofit
                                    Else
                                        ' With neither amount set there is nothing to derive, so
                                        ' only profit is cleared. Unlike the DataRow writes,
                                        ' SetRowCellValue goes through the view and raises this
                                        ' handler again for the WSProfit column, which none of the
                                        ' column branches handle.
                                        view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                                    End If
                                End If
                            Else
                                Exit Sub
                            End If
                        End If

                        ' A sell edit first checks cash for the sell side. It then picks one of
                        ' three cases, depending on whether the buy amount and the rate are set.
                        If e.Column.FieldName = "SellAmt" Then
                            If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then

                                ' Tran type index 0 is checked against cmbCurr2 with the sell
                                ' amount. A failed check zeroes all four amounts and stops, so
                                ' nothing below runs for this edit.
                                If cmbTranType1.SelectedIndex = 0 And _sellamt <> 0 Then
                                    If CheckCashBalance(view.GetRowCellValue(e.RowHandle, "qFundCode"), cmbCurr2.Text, _sellamt, "", True) = False Then
                                        dr("SellAmt") = 0
                                        dr("BuyAmt") = 0
                                        dr("AdvisorAmt") = 0
                                        dr("WSProfit") = 0
                                        Exit Sub
                                    End If
                                End If

                                _BuyCurr = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString

                                ' Case one covers both amounts known but no rate yet, so the rate
                                ' is implied from them.
                                If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") = 0 Then

                                    If cmbCurr1.Text = _BuyCurr Then
                                        ' Rounded to 12 decimals: sell 4500 and buy 1000 give 4.5
                                        ' when cmbCurr1 matches, otherwise 1000/4500 =
                                        ' 0.222222222222.
                                        _rate = Math.Round((_sellamt / _buyamt), 12, MidpointRounding.AwayFromZero)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt * CalcRate1.Text, cmbSettCurr.EditValue)
                                    Else
                                        _rate = Math.Round((_buyamt / _sellamt), 12, MidpointRounding.AwayFromZero)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt / CalcRate1.Text, cmbSettCurr.EditValue)
                                    End If
                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If

                                    dr("ExchgRateRetail") = _rate
                                    dr("AdvisorAmt") = _advisoramt
                                    dr("WSProfit") = _wsprofit
                                ElseIf e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") <> 0 Then
                                    If cmbCurr1.Text = _BuyCurr Then 'Force currency1 to be base currency, base buy, quote sell
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt * CalcRate1.Text, cmbSettCurr.EditValue)
                                    Else
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt / CalcRate1.Text, cmbSettCurr.EditValue) 'For FX & Equity PMS, Advisor Amount Equivalent
                                    End If
                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If

                                    dr("AdvisorAmt") = _advisoramt 'For FX & Equity PMS, Advisor Amount Equivalent
                                    dr("WSProfit") = _wsprofit
                                ElseIf e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") = 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") <> 0 Then
                                    If cmbCurr1.Text = _BuyCurr Then 'Force currency1 to be base currency, base buy, quote sell
                                        _buyamt = Math.Round((_sellamt / Convert.ToDouble(_rate)), 2, MidpointRounding.AwayFromZero)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt * CalcRate1.Text, cmbSettCurr.EditValue)
                                    Else
                                        _buyamt = Math.Round((_sellamt * Convert.ToDouble(_rate)), 2, MidpointRounding.AwayFromZero)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt / CalcRate1.Text, cmbSettCurr.EditValue)
                                    End If

                                    If cmbTranType1.SelectedIndex = 1 And _buyamt <> 0 Then
                                        If CheckCashBalance(view.GetRowCellValue(e.RowHandle, "qFundCode"), cmbCurr1.Text, _buyamt, "", True) = False Then
                                            dr("SellAmt") = 0
                                            dr("BuyAmt") = 0
                                            dr("AdvisorAmt") = 0
                                            dr("WSProfit") = 0
                                            Exit Sub
                                        End If
                                    End If

                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If
                                    dr("BuyAmt") = _buyamt
                                    dr("AdvisorAmt") = _advisoramt
                                    dr("WSProfit") = _wsprofit
                                Else
                                    ' Any other combination, including a zero new value, only
                                    ' clears profit.
                                    view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                                End If

                            Else
                                Exit Sub
                            End If
                        End If

                        ' A buy edit mirrors the sell edit with the roles swapped: it cash-checks
                        ' the buy side first, then either implies the rate from both amounts or
                        ' derives sell from buy and rate.
                        If e.Column.FieldName = "BuyAmt" Then

                            If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then

                                ' Tran type index 1 is checked against cmbCurr1 with the buy
                                ' amount; failure zeroes the row and stops.
                                If cmbTranType1.SelectedIndex = 1 And _buyamt <> 0 Then
                                    If CheckCashBalance(view.GetRowCellValue(e.RowHandle, "qFundCode"), cmbCurr1.Text, _buyamt, "", True) = False Then
                                        dr("BuyAmt") = 0
                                        dr("SellAmt") = 0
                                        dr("AdvisorAmt") = 0
                                        dr("WSProfit") = 0
                                        Exit Sub
                                    End If
                                End If

                                _BuyCurr = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString

                                ' The rate is implied only while it is still zero. Once a rate
                                ' exists, the next branch recomputes sell from buy whatever the
                                ' current sell amount is.
                                If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") = 0 Then

                                    If cmbCurr1.Text = _BuyCurr Then
                                        _rate = Math.Round((_sellamt / _buyamt), 12, MidpointRounding.AwayFromZero)

                                        _advisoramt = UtilityService.CurrencyRound(_buyamt * CalcRate1.Text, cmbSettCurr.EditValue)
                                    Else
                                        _rate = Math.Round((_buyamt / _sellamt), 12, MidpointRounding.AwayFromZero)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt / CalcRate1.Text, cmbSettCurr.EditValue)
                                    End If
                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If

                                    dr("ExchgRateRetail") = _rate
                                    dr("AdvisorAmt") = _advisoramt
                                    dr("WSProfit") = _wsprofit
                                ElseIf e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "ExchgRateRetail") <> 0 Then
                                    If cmbCurr1.Text = _BuyCurr Then 'Force currency1 to be base currency, base buy, quote sell
                                        _sellamt = UtilityService.CurrencyRound(_buyamt * Convert.ToDouble(_rate), cmbSettCurr.EditValue)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt * CalcRate1.Text, cmbSettCurr.EditValue)
                                    Else
                                        _sellamt = UtilityService.CurrencyRound(_buyamt / Convert.ToDouble(_rate), cmbSettCurr.EditValue)
                                        _advisoramt = UtilityService.CurrencyRound(_buyamt / CalcRate1.Text, cmbSettCurr.EditValue)
                                    End If

                                    If _sellamt <> 0 And cmbTranType1.SelectedIndex = 0 Then
                                        If CheckCashBalance(view.GetRowCellValue(e.RowHandle, "qFundCode"), cmbCurr2.Text, _sellamt, "", True) = False Then
                                            dr("SellAmt") = 0
                                            dr("BuyAmt") = 0
                                            dr("AdvisorAmt") = 0
                                            dr("WSProfit") = 0
                                            Exit Sub
                                        End If
                                    End If

                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If
                                    dr("SellAmt") = _sellamt
                                    dr("AdvisorAmt") = _advisoramt
                                    dr("WSProfit") = _wsprofit
                                Else
                                    view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                                End If
                            Else
                                Exit Sub
                            End If
                        End If

                        ' An advisor edit keeps the typed advisor amount as the profit basis. The
                        ' other deal amount is rebuilt from the existing rate, and the advisor
                        ' value itself is not recalculated.
                        If e.Column.FieldName = "AdvisorAmt" Then 'For FX & Equity PMS, Advisor Amount Equivalent
                            If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                                _BuyCurr = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString
                                ' The buy-driven case needs a non-zero new advisor value. The
                                ' sell-driven fallback does not test e.Value, so clearing the
                                ' advisor amount can still rebuild buy from sell.
                                If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
                                    If cmbCurr1.Text = _BuyCurr Then
                                        _sellamt = UtilityService.CurrencyRound(_buyamt * Convert.ToDouble(_rate), cmbSettCurr.EditValue)
                                    Else
                                        _sellamt = UtilityService.CurrencyRound(_buyamt / Convert.ToDouble(_rate), cmbSettCurr.EditValue)
                                    End If

                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If

                                    dr("SellAmt") = _sellamt
                                    dr("WSProfit") = _wsprofit

                                ElseIf view.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 Then

                                    ' Uses the same two-decimal Math.Round as the rate-edit
                                    ' branch.
                                    If cmbCurr1.Text = _BuyCurr Then
                                        _buyamt = Math.Round((_sellamt / Convert.ToDouble(_rate)), 2, MidpointRounding.AwayFromZero)
                                    Else
                                        _buyamt = Math.Round((_sellamt * Convert.ToDouble(_rate)), 2, MidpointRounding.AwayFromZero)
                                    End If

                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        _wsprofit = (_sellamt - _advisoramt)
                                    Else
                                        _wsprofit = (_advisoramt - _sellamt)
                                    End If

                                    dr("BuyAmt") = _buyamt
                                    dr("WSProfit") = _wsprofit

                                Else
                                    view.SetRowCellValue(e.RowHandle, "WSProfit", 0)
                                End If
                            Else
                                Exit Sub
                            End If
                        End If
                    Else
                        ' In manual edit mode amounts stay exactly as typed and only cash is
                        ' checked. A failure also unticks chkAutoDistribute and chkManualEdit, so
                        ' the following edits go back to automatic recalculation.
                        If cmbTranType1.SelectedIndex = 0 And _sellamt <> 0 Then
                            If CheckCashBalance(view.GetRowCellValue(e.RowHandle, "qFundCode"), cmbCurr2.Text, _sellamt, "", True) = False Then
                                dr("SellAmt") = 0
                                dr("BuyAmt") = 0
                                dr("AdvisorAmt") = 0
                                dr("WSProfit") = 0
                                chkAutoDistribute.Checked = False
                                chkManualEdit.Checked = False
                                Exit Sub
                            End If
                        End If

                        ' Tran type indexes 0 and 1 are exclusive, so at most one of these two
                        ' checks runs per edit.
                        If cmbTranType1.SelectedIndex = 1 And _buyamt <> 0 Then
                            If CheckCashBalance(view.GetRowCellValue(e.RowHandle, "qFundCode"), cmbCurr1.Text, _buyamt, "", True) = False Then
                                dr("BuyAmt") = 0
                                dr("SellAmt") = 0
                                dr("AdvisorAmt") = 0
                                dr("WSProfit") = 0
                                chkAutoDistribute.Checked = False
                                chkManualEdit.Checked = False
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                'Outward BNM compliance intervention - warning limit exceeded
                If cmbTranType1.Text = StrCmdTranTypeBuy And cmbCurr2.Text = "MYR" Or cmbTranType1.Text = StrCmdTranTypeSell And cmbCurr1.Text = "MYR" Then
                    ' The enclosing condition relies on And binding tighter than Or: it means a
                    ' buy whose cmbCurr2 is MYR, or a sell whose cmbCurr1 is MYR. For a buy, the
                    ' sell amount is the value measured against the limit.
                    If cmbTranType1.Text = StrCmdTranTypeBuy And view.GetRowCellValue(e.RowHandle, "SellAmt") <> 0 Then
                        ' Reached for global fund rows and in manual edit mode too, unless an
                        ' earlier Exit Sub fired. Amounts are read from the grid after the writes
                        ' above, and a False result only ends a handler that is already at its
                        ' end.
                        If CheckFEALimit(view.GetRowCellValue(e.RowHandle, "qFundCode"), dtpTradeDate.EditValue, view.GetRowCellValue(e.RowHandle, "SellAmt"), "", True) = False Then
                            Exit Sub
                        End If
                    ElseIf cmbTranType1.Text = StrCmdTranTypeSell And view.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
                        ' For a sell the buy amount is checked, and the return value is discarded.
                        CheckFEALimit(view.GetRowCellValue(e.RowHandle, "qFundCode"), dtpTradeDate.EditValue, view.GetRowCellValue(e.RowHandle, "BuyAmt"), "", True)
                    End If
                End If

            End If
        Catch ex As Exception
            ' A True result rethrows the original exception with its stack intact. Otherwise the
            ' error is absorbed, and the row keeps whatever was written before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

End Class
