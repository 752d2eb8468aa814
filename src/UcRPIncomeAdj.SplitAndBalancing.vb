' Rescales an income adjustment's amounts in proportion to one edited field and recomputes the
' balancing difference shown in txtDiff. ShowSplit turns an edited field into a ratio against its
' cached original value. With auto-adjust on and a finite ratio it calls SplitValue, which reloads
' every field from the cached values, scales the amounts and works out the difference. Otherwise
' CountTheBalancing works out the difference from the fields as they stand. For equity it first
' calls AutoBalanceFC, which can fill in one foreign-currency tax field from the others.
Imports FendarenCommonLib.MainMdl
Imports DevExpress.Utils.Menu
Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub SplitValue(ratio As Double)
        ' Every field is reset from the cached values first, so repeated splits always scale from
        ' the original amounts and never compound earlier rounding.
        txtTranID.Text = c_TransCode
        txtExchangeRate.Text = c_ExchangeRate
        txtGrossDividend.Text = c_GrossDiv
        txtTaxExemp.Text = c_TaxExeDiv
        txtDividendTax.Text = c_DivTax
        txtRemarks.Text = c_Remarks
        dtpAccDate.Text = c_AccDate.ToString("dd-MMM-yyyy")
        dtpRevDate.Text = c_RevDate.ToString("dd-MMM-yyyy")
        If bHoldingChange = False Then
            ' Holding is kept to 4 decimals and money to 2. It is left alone once bHoldingChange
            ' is set.
            txtCummFV.Text = Math.Round(c_Holding * ratio, 4)
        End If

        txtSCGrossProceed.Text = Math.Round(c_SCGrossProceed * ratio, 2)
        txtSCNetProceed.Text = Math.Round(c_SCNetProceed * ratio, 2)
        txtSCTaxGrossProceed.Text = Math.Round(c_SCTaxGrossProceed * ratio, 2)
        txtSCTaxExempGrossProceed.Text = Math.Round(c_SCTaxExeGrossProceed * ratio, 2)
        txtSCOtherCharges.Text = Math.Round(c_SCOtherCharges * ratio, 2)
        txtSCTaxAmount.Text = Math.Round(c_SCTaxAmount * ratio, 2)
        ' The text is compared numerically. At a rate of 1, FC must equal SC, so the already
        ' scaled SC values are copied rather than scaling the cached FC amounts separately.
        If txtExchangeRate.Text = 1 Then
            txtFCGrossProceed.Text = Math.Round(CDec(txtSCGrossProceed.Text), 2)
            txtFCNetProceed.Text = Math.Round(CDec(txtSCNetProceed.Text), 2)
            txtFCTaxGrossProceed.Text = Math.Round(CDec(txtSCTaxGrossProceed.Text), 2)
            txtFCTaxExempGrossProceed.Text = Math.Round(CDec(txtSCTaxExempGrossProceed.Text), 2)
            txtFCOtherCharges.Text = Math.Round(CDec(txtSCOtherCharges.Text), 2)
            txtFCTaxAmount.Text = Math.Round(CDec(txtSCTaxAmount.Text), 2)
        Else
            txtFCGrossProceed.Text = Math.Round(c_FCGrossProceed * ratio, 2)
            txtFCNetProceed.Text = Math.Round(c_FCNetProceed * ratio, 2)
            txtFCTaxGrossProceed.Text = Math.Round(c_FCTaxGrossProceed * ratio, 2)
            txtFCTaxExempGrossProceed.Text = Math.Round(c_FCTaxExeGrossProceed * ratio, 2)
            txtFCOtherCharges.Text = Math.Round(c_FCOtherCharges * ratio, 2)
            txtFCTaxAmount.Text = Math.Round(c_FCTaxAmount * ratio, 2)
        End If

        ' "SZ" rows use the product-specific balancing. Other rows get a difference that also
        ' scales the FX gain/loss and SC control amounts by the same ratio.
        If GridView1.GetFocusedRowCellValue("qTrnCode") = "SZ" Then
            CountTheBalancing()
            Exit Sub
        Else
            txtDiff.Text = Math.Round(txtFCNetProceed.Text - txtFCTaxGrossProceed.Text - txtFCTaxExempGrossProceed.Text + txtFCOtherCharges.Text + txtFCTaxAmount.Text + txtSCNetProceed.Text + Math.Round(dTranFXGnl * ratio, 2) + Math.Round(dTranSCControl * ratio, 2), 2)
        End If
    End Sub
    ''' <summary>
    ''' v_iCase names the edited field: 0 tax gross, 1 tax-exempt gross, 2 other charges, 3 tax
    ''' amount, 4 gross proceeds, 5 net proceeds, 7 holding. Any other value keeps ratio at 1.
    ''' </summary>
    Private Sub ShowSplit(v_iCase As Integer)
        Dim ratio As Double = 1
        Select Case v_iCase
            Case 0
                If chkAutoAdjust.Checked = True Then
                    ' Ratio is the absolute edited value over the cached original. For example, a
                    ' cached 1000 edited to -250 gives 0.25, so every amount becomes a quarter.
                    ratio = Math.Abs(CDec(txtSCTaxGrossProceed.Text)) / c_SCTaxGrossProceed
                End If
            Case 1
                If chkAutoAdjust.Checked = True Then
                    ratio = Math.Abs(CDec(txtSCTaxExempGrossProceed.Text)) / c_SCTaxExeGrossProceed
                End If
            Case 2
                If chkAutoAdjust.Checked = True Then
                    ratio = Math.Abs(CDec(txtSCOtherCharges.Text)) / c_SCOtherCharges
                End If
            Case 3
                If chkAutoAdjust.Checked = True Then
                    ratio = Math.Abs(CDec(txtSCTaxAmount.Text)) / c_SCTaxAmount
                End If
            Case 4
                If chkAutoAdjust.Checked = True Then
                    ratio = Math.Abs(CDec(txtSCGrossProceed.Text)) / c_SCGrossProceed
                Else
                    ' Without auto-adjust, FC gross is derived from SC gross at the entered rate.
                    ' For example, 1000 at rate 4 gives 250.
                    txtFCGrossProceed.Text = Math.Round(txtSCGrossProceed.Text / txtExchangeRate.Text, 2)
                End If
            Case 5
                If chkAutoAdjust.Checked = True Then
                    ratio = Math.Abs(CDec(txtSCNetProceed.Text)) / c_SCNetProceed
                Else
                    ' SC control is set to offset the net proceeds, so 500 becomes -500.
                    dTranSCControl = Math.Round(CDec(txtSCNetProceed.Text) * -1, 2)

                End If
            Case 7
                If chkAutoAdjust.Checked = True Then
                    ratio = Math.Abs(CDec(txtCummFV.Text)) / c_Holding
                End If
        End Select
        ' With auto-adjust and a usable ratio every field is rescaled; otherwise only the difference is recomputed.
        If chkAutoAdjust.Checked = True AndAlso Not (Double.IsNaN(ratio) OrElse Double.IsInfinity(ratio)) Then
            SplitValue(ratio)
        Else
            CountTheBalancing()
        End If

    End Sub

    Public Sub CountTheBalancing()
        ' Only BND, EQT and SBL are handled. Any other product type leaves txtDiff unchanged.
        Select Case CmbProductType.Text
            Case "BND" 'Bond
                ' CDbl on the first operand makes each following + numeric addition instead of
                ' joining the text strings.
                txtDiff.Text = Math.Round(CDbl(txtFCNetProceed.Text) + txtFCTaxGrossProceed.Text + txtFCTaxExempGrossProceed.Text + txtFCOtherCharges.Text + txtFCTaxAmount.Text + txtSCNetProceed.Text + txtFCIncPur.Text + dTranAmortAccre + dTranSCControl + dTranEspenses, 2)
            Case "EQT" 'Equity
                AutoBalanceFC()
                If GridView1.GetFocusedRowCellValue("qTrnCode") = "SI" Then
                    ' For "SI" rows, the full proceeds formula is used only when income purchased
                    ' plus pre-acquisition nets to zero. Otherwise the difference is other charges
                    ' plus pre-acquisition.
                    If Math.Round(CDbl(txtFCIncPur.Text) + dTranPreAcq, 2) = 0 Then
                        txtDiff.Text = Math.Round(txtFCNetProceed.Text - txtFCTaxGrossProceed.Text - txtFCTaxExempGrossProceed.Text + txtFCOtherCharges.Text + txtFCTaxAmount.Text + txtSCNetProceed.Text + dTranFXGnl + dTranSCControl, 2)
                    Else
                        txtDiff.Text = Math.Round(txtFCOtherCharges.Text + dTranPreAcq, 2)
                    End If
                Else
                    txtDiff.Text = Math.Round(txtFCGrossProceed.Text - txtFCNetProceed.Text + txtSCGrossProceed.Text - txtSCNetProceed.Text, 2)
                End If
            Case "SBL"
                txtDiff.Text = Math.Round(CDbl(txtSCNetProceed.Text) + txtSCOtherCharges.Text - txtSCTaxAmount.Text - txtSCTaxExempGrossProceed.Text, 2)
        End Select
    End Sub

    Public Sub AutoBalanceFC()
        ' At an exchange rate of 1 there is nothing to balance, because FC mirrors SC.
        If c_dExchgRate = 1 Then Exit Sub
        If chkAutoAdjust.Checked = True And btnSaveSett.Text = MYLanguage.Btn_Save Then
            ' Acts only when the SC side balances, i.e. net = tax gross + exempt − tax − other
            ' charges. For example, 900 = 1000 + 0 − 100 − 0.
            If Math.Round(txtSCNetProceed.Text - (CDbl(txtSCTaxGrossProceed.Text) + txtSCTaxExempGrossProceed.Text - txtSCTaxAmount.Text - txtSCOtherCharges.Text), 2, MidpointRounding.AwayFromZero) = 0 Then
                If txtFCGrossProceed.Text <> 0 Then
                    ' The FC tax gross is derived with the same identity. For example, FC net 450,
                    ' exempt 0, other 0 and tax 50 give 500. When FC gross is zero, the exempt
                    ' amount is derived instead.
                    txtFCTaxGrossProceed.Text = txtFCNetProceed.Text - (txtFCTaxExempGrossProceed.Text - txtFCOtherCharges.Text - txtFCTaxAmount.Text)
                Else
                    txtFCTaxExempGrossProceed.Text = txtFCNetProceed.Text - (txtFCTaxGrossProceed.Text - txtFCOtherCharges.Text - txtFCTaxAmount.Text)
                End If
                Exit Sub
            End If
        End If
    End Sub


End Class
