' Handles manual rate edits on the FX deal entry control and the cash and FEA limit checks that go
' with them. Editing the second rate rewrites each DTFXDeal row's retail rate, sell amount and
' profit, and calls CheckCashBalance to zero out rows the fund cannot cover. Editing the first
' rate rewrites advisor amount and profit through GridView1. Both handlers rebind gcFxTrn
' afterwards so the grid shows the new values. The remaining members reset the fund group, clear
' validation marks, count worksheet rows and open the reversal listing.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenException
Imports DevExpress.XtraEditors

Imports FendarenTransferObject
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenControls
Imports DevExpress.Utils.MVVM.Services

Imports DevExpress.XtraSpreadsheet.Home
Imports System.Dynamic

Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CalcRate2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcRate2.EditValueChanged
        Dim sMsg As String = ""
        Dim sCashErrMsg As String = ""
        Dim BaseCur As String = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString()
        ' A manual rate entry turns auto distribution off before any amounts are recalculated.
        chkAutoDistribute.Checked = False

        ' Resetting the rate to 0 further down raises this event again, and this positive-rate
        ' guard stops that second pass from recalculating.
        If DTFXDeal.Rows.Count > 0 And CalcRate2.EditValue > 0 Then

            For Con = 0 To DTFXDeal.Rows.Count - 1
                DTFXDeal(Con)("ExchgRateRetail") = CalcRate2.Value
                ' Rows with a zero buy amount keep their existing sell amount.
                If (DTFXDeal(Con)("BuyAmt") <> 0) Then 'calc sell amt

                    ' The pair's base currency is taken with GetParam index 1. If it matches the
                    ' first currency, the rate multiplies, otherwise it divides: BuyAmt 1000 at
                    ' 1.25 gives 1250 or 800, rounded for the settlement currency.
                    If cmbCurr1.Text = BaseCur Then
                        DTFXDeal(Con)("SellAmt") = FendarenServices.UtilityService.CurrencyRound(DTFXDeal(Con)("BuyAmt") * CalcRate2.Value, cmbSettCurr.EditValue)
                    Else
                        DTFXDeal(Con)("SellAmt") = FendarenServices.UtilityService.CurrencyRound(DTFXDeal(Con)("BuyAmt") / CalcRate2.Value, cmbSettCurr.EditValue)
                    End If

                End If

                ' The cash check runs only for the first transaction type. It is called with
                ' popups off so that every failing fund is gathered into one message.
                If DTFXDeal(Con)("SellAmt") <> 0 And cmbTranType1.SelectedIndex = 0 Then
                    If Not CheckCashBalance(DTFXDeal(Con)("qFundCode"), cmbCurr2.Text, DTFXDeal(Con)("SellAmt"), sMsg, False) Then
                        ' A failed row has its amounts and rate cleared, so the profit computed
                        ' below comes out as 0 - 0 = 0.
                        DTFXDeal(Con)("SellAmt") = 0
                        DTFXDeal(Con)("AdvisorAmt") = 0
                        DTFXDeal(Con)("WSProfit") = 0
                        DTFXDeal(Con)("ExchgRateRetail") = 0
                        If sCashErrMsg = "" Then
                            sCashErrMsg = sMsg
                        Else
                            sCashErrMsg = sCashErrMsg & vbNewLine & sMsg
                        End If
                    End If
                End If

                ' For a buy, profit is sell minus advisor amount, and for other types it is the
                ' reverse. For example, sell 1250 and advisor 1240 give 10 for a buy.
                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                    DTFXDeal(Con)("WSProfit") = DTFXDeal(Con)("SellAmt") - DTFXDeal(Con)("AdvisorAmt")
                Else
                    DTFXDeal(Con)("WSProfit") = DTFXDeal(Con)("AdvisorAmt") - DTFXDeal(Con)("SellAmt")
                End If

            Next

            gcFxTrn.DataSource = DTFXDeal
            GridView1.BestFitColumns()

            If sCashErrMsg <> "" Then
                XtraMessageBox.Show("Insufficient Cash Balance Detected!" + vbNewLine + sCashErrMsg, "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing the rate after the warning makes the user enter it again.
                CalcRate2.EditValue = 0
            End If

        End If

    End Sub

    Private Sub CalcRate1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcRate1.EditValueChanged
        Dim BaseCur As String = ClassCommonLib.GetParam(cmbCurrPair.EditValue, "/", 1).ToString()
        chkAutoDistribute.Checked = False

        If DTFXDeal.Rows.Count > 0 And CalcRate1.EditValue > 0 Then

            ' Unlike the second-rate handler, this one reads and writes through the grid view,
            ' runs no cash check and leaves ExchgRateRetail as it is.
            For Con = 0 To DTFXDeal.Rows.Count - 1
                With GridView1
                    ' Profit is updated only for rows with a nonzero buy amount, and it uses the
                    ' sell amount those rows already hold.
                    If (.GetRowCellValue(Con, "BuyAmt") <> 0) Then

                        If cmbCurr1.Text = BaseCur Then
                            .SetRowCellValue(Con, "AdvisorAmt", FendarenServices.UtilityService.CurrencyRound(.GetRowCellValue(Con, "BuyAmt") * CalcRate1.Value, cmbSettCurr.EditValue))
                        Else
                            .SetRowCellValue(Con, "AdvisorAmt", FendarenServices.UtilityService.CurrencyRound(.GetRowCellValue(Con, "BuyAmt") / CalcRate1.Value, cmbSettCurr.EditValue))
                        End If

                        If cmbTranType1.Text = StrCmdTranTypeBuy Then
                            .SetRowCellValue(Con, "WSProfit", .GetRowCellValue(Con, "SellAmt") - .GetRowCellValue(Con, "AdvisorAmt"))
                        Else
                            .SetRowCellValue(Con, "WSProfit", .GetRowCellValue(Con, "AdvisorAmt") - .GetRowCellValue(Con, "SellAmt"))
                        End If

                    End If
                End With
            Next
            gcFxTrn.DataSource = DTFXDeal
            GridView1.BestFitColumns()

        End If

    End Sub

    ''' <summary>
    ''' Clears the error-provider mark from every control held in objValidate.
    ''' </summary>
    Private Sub RemoveDVPControlError()
        For Each objMemTarget In objValidate
            With dvpFXDeal
                .RemoveControlError(objMemTarget)
            End With
        Next
    End Sub

    Private Sub cmbTranType1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTranType1.SelectedIndexChanged
        Try
            ' Changing the transaction type blanks the fund group selection. The exception policy
            ' decides whether an error is rethrown.
            cmbFundGrp.SetMyValue("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the opposite of bValue.
    ''' </summary>
    Private Function Negate(ByVal bValue As Boolean) As Boolean
        If bValue Then
            Negate = False
        Else
            Negate = True
        End If
    End Function


    Private Function GetMaxRecord(Optional ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing) As Integer

        Try

            ' CountA counts non-empty cells in column I, and +1 gives the next row when the data
            ' runs unbroken from the top. A header plus 9 rows gives 11. If an exception is
            ' handled and not rethrown, the function returns 0.
            GetMaxRecord = (xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("I:I"))) + 1

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function

    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Try

            ' Opens the listing modally with reversal and group reversal already switched on.
            Dim objFormFRXListing As New FormFRXListing
            objFormFRXListing.SetReversalFlag(True)
            objFormFRXListing.SetReversalByGroup(True)
            objFormFRXListing.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Public Function CheckCashBalance(ByVal v_sFundCode As String, ByVal v_sCur As String, _
                                     ByVal v_dInputAmt As Double, _
                                     Optional ByRef r_sMsg As String = "", Optional ByVal b_ShowErrorMsg As Boolean = True) As Boolean

        ' The check is skipped unless the setting is exactly the string "False".
        If sAllowNegativeBankBalance <> "False" Then
            Return True
        End If

        Dim dblAvailableCash As Double = FendarenServices.AccountingService.GetFundBizDateBankBal(v_sFundCode, "500000", v_sCur)

        ' An amount equal to the balance passes. With 900 available and 1000 requested, it returns
        ' False with a message like "F1- Available Cash: USD 900.00".
        If dblAvailableCash < v_dInputAmt Then
            r_sMsg = v_sFundCode & "- Available Cash: " & v_sCur & " " & dblAvailableCash.ToString("N2")

            If b_ShowErrorMsg Then
                XtraMessageBox.Show("Insufficient Cash Balance Detected!" + vbNewLine + r_sMsg, "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return False
        End If

        Return True

    End Function

    Public Function CheckFEALimit(ByVal v_sFundCode As String, dTradeDate As Date, dAmount As Double, Optional ByRef r_sMsg As String = "", Optional ByVal b_ShowErrorMsg As Boolean = True) As Boolean

        Dim dtFEA As New DataTable
        dtFEA = FendarenServices.LimitEngineService.GetFEALimit(v_sFundCode, dTradeDate)
        Dim sAccType As String
        Dim dTotal1 As Double = 0
        Dim dTotal2 As Double = 0
        Dim drFEA As DataRow

        ' Total1 and Total2 are summed across every returned row, and the account type is taken
        ' from the last row read.
        If dtFEA.Rows.Count > 0 Then
            For Each drFEA In dtFEA.Rows
                sAccType = drFEA("AccType")
                dTotal1 = dTotal1 + drFEA("Total1")
                dTotal2 = dTotal2 + drFEA("Total2")
            Next
        End If

        ' The usage percentage is Total1 / Total2 * 100. NonD fails at 80 or more and Disc fails
        ' at 45 or more, so 40 / 100 = 40% passes either way. Any other account type passes.
        If sAccType = "NonD" Then
            If (dTotal1 / dTotal2 * 100 >= 80) Then
                r_sMsg = v_sFundCode & "Current % of FEA Limit (Non-Discretionary): " & (dTotal1 / dTotal2 * 100)
                If b_ShowErrorMsg Then
                    XtraMessageBox.Show(r_sMsg, "Alert", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Return False
            End If
        ElseIf sAccType = "Disc" Then
            If (dTotal1 / dTotal2 * 100 >= 45) Then
                r_sMsg = v_sFundCode & "Current % of FEA Limit (Discretionary): " & (dTotal1 / dTotal2 * 100)
                If b_ShowErrorMsg Then
                    XtraMessageBox.Show(r_sMsg, "Alert", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Return False
            End If
        End If

        Return True

    End Function


End Class
