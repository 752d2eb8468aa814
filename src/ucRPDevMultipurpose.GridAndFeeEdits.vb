' Recalculates the money columns of the focused row in DTDevMP when a user edits its fund code,
' unit face value, gross proceed or other fee, and refreshes the header fee boxes when a fee
' percentage changes. The row values are derived in a chain: face value, then gross proceed, other
' fee, net proceed and total commission, each rounded by CurrencyRound in the header currency. For
' long trades, CheckCashBalance checks the net proceed after each amount edit; on failure the
' row's amounts are zeroed and a message is shown after the grid is rebound. Percentage edits
' update the header totals first and then call ReCalcGrid.
Imports System.Math
Imports FendarenServiceRef

Partial Public Class ucRPDevMultipurpose
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub gvDevMP_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvDevMP.CellValueChanged
        Try
            ' Resets every row state in DTDevMP to Unchanged before the derived columns are
            ' written.
            DTDevMP.AcceptChanges()
            Dim strCurrIDCheck As String = ""
            Dim strMessage As String = ""
            Dim intSide As Integer
            ' A blank or zero multiplier falls back to 1, so the gross proceed is never zeroed by
            ' an empty box; non-numeric text makes CDbl throw into the Catch.
            Dim dblMultiplier As Double = IIf(txtMultiplier.Text = "" OrElse CDbl(txtMultiplier.Text) = 0, 1, txtMultiplier.Text)
            ' Uses the data source index rather than the visible row handle, so indexing DTDevMP
            ' stays correct when the grid is sorted or filtered.
            Dim gridCDevMPFnColumnRow As Integer = gvDevMP.GetFocusedDataSourceRowIndex

            If e.Column.FieldName = "qFundCode" Then
                Dim DTFund As RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable = New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
                ' If no fund matches the code, FundName and ExchgRateSF keep their previous
                ' values.
                DTFund = FendarenServices.SDFTranService.GetFundByCode(e.Value)
                If DTFund.Rows.Count > 0 Then
                    DTDevMP(gridCDevMPFnColumnRow)("FundName") = DTFund(0).FundName
                    ' Rate from the fund's currency to the header currency on the account date,
                    ' using the fund's own FX source.
                    DTDevMP(gridCDevMPFnColumnRow)("ExchgRateSF") = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.EditValue, DTFund(0).FundCurrency, txtCurrency.Text, 1, "T", 2, "", "", DTFund(0).FXSource)
                End If
            End If
            If e.Column.FieldName = "UnitFaceValue" Then
                'MUST CHECK FIRST WHICH FUND HAS SUFFICIENT CASH BALANCE
                '1.LONG, DO =>PV 
                '2.SHORT, DC =>PV
                '3.SHORT, DG => PV

                If (RadioLongShort.Text = "L" And RadioTrnCode.EditValue = "DO") _
                        OrElse (RadioLongShort.Text = "S" And RadioTrnCode.EditValue = "DC") _
                        OrElse (RadioLongShort.Text = "S" And RadioTrnCode.EditValue = "DG") Then
                    ' Long DO, short DC and short DG give a positive quantity.
                    intSide = 1
                Else
                    ' Every other combination of side and transaction code gives a negative
                    ' quantity.
                    intSide = -1
                End If

                ' Forces the sign whatever the user typed. Example for long DO, price 2,
                ' multiplier 1, other fee 0.001, commission 0.002: input -500 becomes 500, gross
                ' is -1000, other fee 1, net -1001, commission 2.
                DTDevMP(gridCDevMPFnColumnRow)("UnitFaceValue") = intSide * Abs(DTDevMP(gridCDevMPFnColumnRow)("UnitFaceValue"))

                '1. gross proceed
                DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") = -1 * FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("UnitFaceValue") * CDbl(TxtPrice.EditValue) * dblMultiplier, txtCurrency.Text)

                '2. other fee
                DTDevMP(gridCDevMPFnColumnRow)("OtherFee") = Abs(FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") * CDbl(txtOtherFeePerc.EditValue), txtCurrency.Text))

                '3. net proceed
                DTDevMP(gridCDevMPFnColumnRow)("NetProceed") = FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") - DTDevMP(gridCDevMPFnColumnRow)("OtherFee"), txtCurrency.Text)

                '4. total commission
                DTDevMP(gridCDevMPFnColumnRow)("TotalComm") = Abs(FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") * CDbl(txtTotalCommPerc.EditValue), txtCurrency.Text))

                'check cash balance
                If RadioLongShort.Text = "L" Then
                    ' Only long trades are checked, against the absolute net proceed; on failure
                    ' all five amount columns are zeroed together so the row holds no partial
                    ' values.
                    If CheckCashBalance(DTDevMP(gridCDevMPFnColumnRow)("qFundCode"), txtCurrency.Text, Abs(CDbl(DTDevMP(gridCDevMPFnColumnRow)("NetProceed"))), strCurrIDCheck, False) = False Then
                        DTDevMP(gridCDevMPFnColumnRow)("UnitFaceValue") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("OtherFee") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("NetProceed") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("TotalComm") = 0
                        ' Only one field name matches per event, so the message gets at most one
                        ' entry here.
                        If strMessage = "" Then
                            strMessage = strCurrIDCheck
                        Else
                            strMessage = strMessage + vbCrLf + strCurrIDCheck
                        End If

                    End If
                End If
            End If

            ' A direct gross edit skips the sign and price step, so UnitFaceValue is not
            ' recalculated to match.
            If e.Column.FieldName = "GrossProceed" Then
                '2. other fee
                DTDevMP(gridCDevMPFnColumnRow)("OtherFee") = Abs(FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") * CDbl(txtOtherFeePerc.EditValue), txtCurrency.Text))

                '3. net proceed
                DTDevMP(gridCDevMPFnColumnRow)("NetProceed") = FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") - DTDevMP(gridCDevMPFnColumnRow)("OtherFee"), txtCurrency.Text)

                '4. total commission
                DTDevMP(gridCDevMPFnColumnRow)("TotalComm") = Abs(FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") * CDbl(txtTotalCommPerc.EditValue), txtCurrency.Text))

                'check cash balance
                If RadioLongShort.Text = "L" Then
                    ' Same check and zeroing as for a face value edit, using the net proceed
                    ' derived from the typed gross.
                    If CheckCashBalance(DTDevMP(gridCDevMPFnColumnRow)("qFundCode"), txtCurrency.Text, Abs(CDbl(DTDevMP(gridCDevMPFnColumnRow)("NetProceed"))), strCurrIDCheck, False) = False Then
                        DTDevMP(gridCDevMPFnColumnRow)("UnitFaceValue") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("OtherFee") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("NetProceed") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("TotalComm") = 0
                        If strMessage = "" Then
                            strMessage = strCurrIDCheck
                        Else
                            strMessage = strMessage + vbCrLf + strCurrIDCheck
                        End If

                    End If
                End If
            End If

            ' Only the net proceed depends on the fee, so TotalComm is left as it was.
            If e.Column.FieldName = "OtherFee" Then
                '3. net proceed
                DTDevMP(gridCDevMPFnColumnRow)("NetProceed") = FendarenServices.UtilityService.CurrencyRound(DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") - DTDevMP(gridCDevMPFnColumnRow)("OtherFee"), txtCurrency.Text)

                'check cash balance
                If RadioLongShort.Text = "L" Then
                    ' A changed fee can move the net proceed past the available cash, so the check
                    ' is repeated.
                    If CheckCashBalance(DTDevMP(gridCDevMPFnColumnRow)("qFundCode"), txtCurrency.Text, Abs(CDbl(DTDevMP(gridCDevMPFnColumnRow)("NetProceed"))), strCurrIDCheck, False) = False Then
                        DTDevMP(gridCDevMPFnColumnRow)("UnitFaceValue") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("GrossProceed") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("OtherFee") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("NetProceed") = 0
                        DTDevMP(gridCDevMPFnColumnRow)("TotalComm") = 0
                        If strMessage = "" Then
                            strMessage = strCurrIDCheck
                        Else
                            strMessage = strMessage + vbCrLf + strCurrIDCheck
                        End If

                    End If
                End If
            End If

            ' Rebinding makes the grid show the values written straight into the table.
            gcDevMP.DataSource = DTDevMP

            ' Shown after the rebind so the zeroed row is already visible behind the message.
            If strMessage <> "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Insufficient Cash Balance Detected!" & vbCrLf & strMessage, "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Reset Value after changing fund"

    ''' <summary>
    ''' Header commission is the absolute rounded product of header gross and percentage; the grid
    ''' rows are then recalculated to match.
    ''' </summary>
    Private Sub txtTotalCommPerc_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalCommPerc.EditValueChanged
        Try
            ' A blank percentage or currency leaves both the header and the grid as they are.
            If txtTotalCommPerc.Text = "" Or txtCurrency.Text = "" Then Exit Sub
            txtTotalComm.Text = Abs(FendarenServices.UtilityService.CurrencyRound(txtGrossProceed.EditValue * CDbl(txtTotalCommPerc.EditValue), txtCurrency.Text))

            ReCalcGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the commission handler, applied to the other fee.
    ''' </summary>
    Private Sub txtOtherFeePerc_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherFeePerc.EditValueChanged
        Try
            ' A blank percentage or currency exits before any rounding is attempted.
            If txtOtherFeePerc.Text = "" Or txtCurrency.Text = "" Then Exit Sub
            TxtOtherFee.Text = Abs(FendarenServices.UtilityService.CurrencyRound(CDbl(txtGrossProceed.EditValue) * CDbl(txtOtherFeePerc.EditValue), txtCurrency.Text))

            ReCalcGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
