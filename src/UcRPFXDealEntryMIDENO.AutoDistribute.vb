' Spreads a deal's total amount across the fund rows of the FX deal grid when auto-distribute is
' ticked, and zeroes those rows when it is cleared. The last grid row's qFundCode picks the path.
' If it is not sGlobalFundCode, the DTFXDeal table is written and rebound to gcFxTrn. Otherwise
' the cells are written through GridView1, and the last two rows are left alone. Only the ticked
' table path checks cash balances and FEA limits. Its cash failures are gathered into one message
' box shown after the loop, and any exception goes to the PresentationPolicy handler.
Imports DevExpress.XtraEditors
Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Handles both CheckedChanged and EnabledChanged. A disabled checkbox falls through the
    ''' Enabled test, so disabling it never clears amounts that were already distributed.
    ''' </summary>
    Private Sub chkAutoDistribute_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoDistribute.CheckedChanged, chkAutoDistribute.EnabledChanged
        Try

            Dim dblAdvisorAmt As Double = 0
            Dim sVErrMgr As String = ""
            Dim sCashBalMsg As String = ""
            If chkAutoDistribute.Enabled = True Then
                If chkAutoDistribute.Checked Then
                    ' Nothing is distributed or cleared unless the amount is non-zero, both rates
                    ' are positive and ValidateControl passes. In any other case the grid keeps
                    ' its current values.
                    If CalcAmt1.EditValue <> 0 _
                    And CalcRate1.EditValue > 0 And CalcRate2.EditValue > 0 Then
                        If ValidateControl() Then
                            ' A last row that is not the global fund code means the grid holds
                            ' only fund rows, so every row of DTFXDeal takes a share.
                            If GridView1.GetRowCellValue(GridView1.RowCount - 1, "qFundCode") <> sGlobalFundCode Then
                                If DTFXDeal.Rows.Count > 0 Then
                                    For i = 0 To DTFXDeal.Rows.Count - 1

                                        ' Each row gets an equal share rounded to cents. For
                                        ' example, 1000 over 3 rows gives 333.33 each, so the
                                        ' shares add up to 999.99 rather than the entered total.
                                        DTFXDeal.AsEnumerable(i).Item("BuyAmt") = Math.Round(CalcAmt1.Value / DTFXDeal.Rows.Count, 2, MidpointRounding.AwayFromZero)
                                        DTFXDeal.AsEnumerable(i).Item("ExchgRateRetail") = CalcRate2.Value
                                        ' SellAmt is the row's BuyAmt times the retail rate,
                                        ' rounded half away from zero. For example, 333.33 × 4.2 =
                                        ' 1399.986, which becomes 1399.99.
                                        DTFXDeal.AsEnumerable(i).Item("SellAmt") = Math.Round(DTFXDeal.AsEnumerable(i).Item("BuyAmt") * DTFXDeal.AsEnumerable(i).Item("ExchgRateRetail"), 2, MidpointRounding.AwayFromZero)
                                        ' The advisor amount uses CalcRate1 instead of the retail
                                        ' rate. For example, 333.33 × 4.1 = 1366.653, which
                                        ' becomes 1366.65.
                                        dblAdvisorAmt = Math.Round(DTFXDeal.AsEnumerable(i).Item("BuyAmt") * CalcRate1.Value, 2, MidpointRounding.AwayFromZero)
                                        DTFXDeal.AsEnumerable(i).Item("AdvisorAmt") = dblAdvisorAmt

                                        If cmbTranType1.Text = StrCmdTranTypeBuy Then  'Buy

                                            ' For a buy, profit is SellAmt minus AdvisorAmt
                                            ' (1399.99 − 1366.65 = 33.34 in the example above).
                                            ' For a sell the subtraction is reversed.
                                            DTFXDeal.AsEnumerable(i).Item("WSProfit") = DTFXDeal.AsEnumerable(i).Item("SellAmt") - DTFXDeal.AsEnumerable(i).Item("AdvisorAmt")
                                        Else
                                            DTFXDeal.AsEnumerable(i).Item("WSProfit") = DTFXDeal.AsEnumerable(i).Item("AdvisorAmt") - DTFXDeal.AsEnumerable(i).Item("SellAmt")
                                        End If

                                        ' When the first transaction type is selected, the sell
                                        ' side in cmbCurr2 is checked against the fund's cash.
                                        ' Index 1 checks the buy side in cmbCurr1 below. Profit
                                        ' above keys off the combo text, but these checks key off
                                        ' the index.
                                        If DTFXDeal.AsEnumerable(i).Item("SellAmt") <> 0 And cmbTranType1.SelectedIndex = 0 Then
                                            If Not CheckCashBalance(DTFXDeal.AsEnumerable(i).Item("qFundCode"), cmbCurr2.Text, DTFXDeal.AsEnumerable(i).Item("SellAmt"), sVErrMgr, False) Then
                                                ' A fund short of cash has all four amounts zeroed.
                                                ' Its share is not moved to the other funds, so the
                                                ' distributed total drops by that share.
                                                DTFXDeal.AsEnumerable(i).Item("SellAmt") = 0
                                                DTFXDeal.AsEnumerable(i).Item("AdvisorAmt") = 0
                                                DTFXDeal.AsEnumerable(i).Item("WSProfit") = 0
                                                DTFXDeal.AsEnumerable(i).Item("BuyAmt") = 0
                                                ' Messages from every failing fund are joined line
                                                ' by line so that a single box lists them after the
                                                ' loop.
                                                If sCashBalMsg = "" Then
                                                    sCashBalMsg = sVErrMgr
                                                Else
                                                    sCashBalMsg = sCashBalMsg + vbCrLf + sVErrMgr
                                                End If
                                            End If
                                            ' The FEA limit check runs only for MYR and after the
                                            ' cash check. A row that was just zeroed is therefore
                                            ' checked with a 0 amount.
                                            If cmbCurr2.Text = "MYR" Then
                                                Dim DsFEA As String = DTFXDeal.AsEnumerable(i).Item("qFundCode")
                                                Dim DdtpTradeDate As Date = CDate(dtpTradeDate.EditValue)
                                                Dim DSellAmt As Double = DTFXDeal.AsEnumerable(i).Item("SellAmt")
                                                Dim sErrMsg As String = ""
                                                ' The limit alert is a warning: the fund keeps its
                                                ' amounts and the loop goes on to fill the remaining funds.
                                                CheckFEALimit(DsFEA, DdtpTradeDate, DSellAmt, sErrMsg, True)
                                            End If
                                        End If

                                        ' Mirrors the block above for the other transaction type,
                                        ' using BuyAmt and the first currency.
                                        If DTFXDeal.AsEnumerable(i).Item("BuyAmt") <> 0 And cmbTranType1.SelectedIndex = 1 Then
                                            If Not CheckCashBalance(DTFXDeal.AsEnumerable(i).Item("qFundCode"), cmbCurr1.Text, DTFXDeal.AsEnumerable(i).Item("BuyAmt"), sVErrMgr, False) Then
                                                DTFXDeal.AsEnumerable(i).Item("BuyAmt") = 0
                                                DTFXDeal.AsEnumerable(i).Item("AdvisorAmt") = 0
                                                DTFXDeal.AsEnumerable(i).Item("WSProfit") = 0
                                                DTFXDeal.AsEnumerable(i).Item("SellAmt") = 0
                                                If sCashBalMsg = "" Then
                                                    sCashBalMsg = sVErrMgr
                                                Else
                                                    sCashBalMsg = sCashBalMsg + vbCrLf + sVErrMgr
                                                End If
                                            End If
                                            ' Same MYR-only FEA limit check as above, here applied
                                            ' to the buy amount.
                                            If cmbCurr1.Text = "MYR" Then
                                                Dim DsFEA As String = DTFXDeal.AsEnumerable(i).Item("qFundCode")
                                                Dim DdtpTradeDate As Date = CDate(dtpTradeDate.EditValue)
                                                Dim DBuyAmt As Double = DTFXDeal.AsEnumerable(i).Item("BuyAmt")
                                                Dim sErrMsg As String = ""
                                                CheckFEALimit(DsFEA, DdtpTradeDate, DBuyAmt, sErrMsg, True)
                                            End If
                                        End If
                                    Next
                                    ' Rebinding and refitting the columns make the grid show the
                                    ' new table values. Cancel is enabled so the user can back out
                                    ' of the distribution.
                                    gcFxTrn.DataSource = DTFXDeal
                                    GridView1.BestFitColumns()
                                    btnCancel.Enabled = True
                                End If
                            Else  'last row is CASH /fx trade existing
                                ' Reaching this branch means the last row is the global fund code,
                                ' so the test below is always true and sChk is always set.
                                Dim sChk As Integer
                                If GridView1.GetRowCellValue(GridView1.RowCount - 1, "qFundCode") = sGlobalFundCode Then
                                    ' The last two grid rows are left out of the distribution. For
                                    ' example, with 5 rows, rows 0 to 2 each get a third.
                                    sChk = GridView1.RowCount - 3
                                End If
                                For i As Integer = 0 To sChk
                                    ' Divides by the number of rows actually written (sChk + 1).
                                    ' This path does no cash or FEA checks, so no row is zeroed
                                    ' here.
                                    GridView1.SetRowCellValue(i, "BuyAmt", Math.Round(CalcAmt1.Value / (sChk + 1), 2, MidpointRounding.AwayFromZero))
                                    GridView1.SetRowCellValue(i, "ExchgRateRetail", CalcRate2.Value)
                                    ' Reads back the BuyAmt and rate just written to the cell, so
                                    ' SellAmt is built from the rounded share.
                                    GridView1.SetRowCellValue(i, "SellAmt", Math.Round(GridView1.GetRowCellValue(i, "BuyAmt") * GridView1.GetRowCellValue(i, "ExchgRateRetail"), 2, MidpointRounding.AwayFromZero))
                                    dblAdvisorAmt = Math.Round(GridView1.GetRowCellValue(i, "BuyAmt") * CalcRate1.Value, 2, MidpointRounding.AwayFromZero)
                                    GridView1.SetRowCellValue(i, "AdvisorAmt", dblAdvisorAmt)

                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then  'Buy
                                        GridView1.SetRowCellValue(i, "WSProfit", GridView1.GetRowCellValue(i, "SellAmt") - GridView1.GetRowCellValue(i, "AdvisorAmt"))
                                    Else
                                        GridView1.SetRowCellValue(i, "WSProfit", GridView1.GetRowCellValue(i, "AdvisorAmt") - GridView1.GetRowCellValue(i, "SellAmt"))
                                    End If
                                Next
                                GridView1.BestFitColumns()
                                btnCancel.Enabled = True
                            End If
                        End If
                    End If
                Else
                    ' Clearing the tick needs the same guards as distributing. With a zero amount
                    ' or a non-positive rate, unticking leaves the amounts as they are.
                    If CalcAmt1.EditValue <> 0 _
 And CalcRate1.EditValue > 0 And CalcRate2.EditValue > 0 Then
                        If ValidateControl() Then
                            If GridView1.GetRowCellValue(GridView1.RowCount - 1, "qFundCode") <> sGlobalFundCode Then
                                If DTFXDeal.Rows.Count > 0 Then
                                    For i = 0 To DTFXDeal.Rows.Count - 1

                                        ' Amounts are zeroed but the retail rate is still
                                        ' refreshed from CalcRate2, so the rows keep the current
                                        ' rate ready for the next distribution.
                                        GridView1.SetRowCellValue(i, "BuyAmt", 0)
                                        GridView1.SetRowCellValue(i, "ExchgRateRetail", CalcRate2.Value)
                                        GridView1.SetRowCellValue(i, "SellAmt", 0)
                                        GridView1.SetRowCellValue(i, "AdvisorAmt", 0)
                                        GridView1.SetRowCellValue(i, "WSProfit", 0)
                                    Next

                                    gcFxTrn.DataSource = DTFXDeal
                                    GridView1.BestFitColumns()
                                    btnCancel.Enabled = True
                                End If
                            Else  'last row is CASH /fx trade existing
                                ' Same row range as the distribution branch, so only the rows that
                                ' received shares are cleared.
                                Dim sChk As Integer
                                If GridView1.GetRowCellValue(GridView1.RowCount - 1, "qFundCode") = sGlobalFundCode Then
                                    sChk = GridView1.RowCount - 3
                                End If
                                For i As Integer = 0 To sChk

                                    GridView1.SetRowCellValue(i, "BuyAmt", 0)
                                    GridView1.SetRowCellValue(i, "ExchgRateRetail", CalcRate2.Value)
                                    GridView1.SetRowCellValue(i, "SellAmt", 0)
                                    GridView1.SetRowCellValue(i, "AdvisorAmt", 0)
                                    GridView1.SetRowCellValue(i, "WSProfit", 0)
                                Next
                                GridView1.BestFitColumns()
                                btnCancel.Enabled = True
                            End If
                        End If
                    End If
                End If

            End If
            ' Only the ticked DTFXDeal path adds to sCashBalMsg, so this box appears only after
            ' such a distribution.
            If sCashBalMsg <> "" Then
                XtraMessageBox.Show("Insufficient Cash Balance Detected!" & vbCrLf & sCashBalMsg, "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it. Otherwise it is treated
            ' as handled and the control stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
