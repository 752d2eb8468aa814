' A user control for adjusting income from a holding, such as dividends or bond proceeds, kept in
' two currencies: SC fields and FC fields. Edits to FC amounts are checked, forced negative for
' product type "BND", and then rebalanced. Edits to the rate fields restore the saved snapshot and
' rebuild every amount through GenResult. SavingtheValue copies the form into the c_ fields and
' PutBacktheValue copies them back, so a snapshot must exist before any Validating handler falls
' back to it. The dTran amounts are posting figures that each path updates before it calls
' CountTheBalancing.
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports System.ComponentModel

Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' A non-numeric entry is replaced by the saved snapshot value rounded to 2 places; e.Cancel is
    ''' never set, so focus can still leave the field.
    ''' </summary>
    Private Sub txtFCTaxExempGrossProceed_Validating(sender As Object, e As CancelEventArgs) Handles txtFCTaxExempGrossProceed.Validating
        If Not IsNumeric(txtFCTaxExempGrossProceed.Text) Then
            MsgBox("Value must be number.")
            txtFCTaxExempGrossProceed.Text = Math.Round(c_FCTaxExeGrossProceed, 2)
        Else
            ' For "BND" a positive entry is stored negated, so 125.5 becomes -125.5; zero and
            ' negative entries are kept as typed.
            If CmbProductType.Text = "BND" Then
                If CDbl(txtFCTaxExempGrossProceed.Text) > 0 Then
                    txtFCTaxExempGrossProceed.Text = Math.Round(CDbl(txtFCTaxExempGrossProceed.Text) * -1, 2)
                End If
            End If
            CountTheBalancing()
        End If
    End Sub

    ''' <summary>
    ''' Same check and sign rule as the tax-exempt field: a bad entry falls back to
    ''' c_FCOtherCharges, and "BND" values are made negative before rebalancing.
    ''' </summary>
    Private Sub txtFCOtherCharges_Validating(sender As Object, e As CancelEventArgs) Handles txtFCOtherCharges.Validating
        If Not IsNumeric(txtFCOtherCharges.Text) Then
            MsgBox("Value must be number.")
            txtFCOtherCharges.Text = Math.Round(c_FCOtherCharges, 2)
        Else
            If CmbProductType.Text = "BND" Then
                If CDbl(txtFCOtherCharges.Text) > 0 Then
                    txtFCOtherCharges.Text = Math.Round(CDbl(txtFCOtherCharges.Text) * -1, 2)
                End If
            End If
            CountTheBalancing()
        End If
    End Sub

    Private Sub txtFCTaxAmount_Validating(sender As Object, e As CancelEventArgs) Handles txtFCTaxAmount.Validating
        If Not IsNumeric(txtFCTaxAmount.Text) Then
            MsgBox("Value must be number.")
            txtFCTaxAmount.Text = Math.Round(c_FCTaxAmount, 2)
        Else
            ' For "BND" the negated tax amount is also copied into the SC tax-exempt gross field
            ' before rebalancing.
            If CmbProductType.Text = "BND" Then
                If CDbl(txtFCTaxAmount.Text) > 0 Then
                    txtFCTaxAmount.Text = Math.Round(CDbl(txtFCTaxAmount.Text) * -1, 2)
                End If
                txtSCTaxExempGrossProceed.Text = Math.Round(CDbl(txtFCTaxAmount.Text), 2)
            End If
            CountTheBalancing()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other FC fields there is no "BND" sign rule here, and the value also feeds a
    ''' posting amount.
    ''' </summary>
    Private Sub txtFCIncPur_Validating(sender As Object, e As CancelEventArgs) Handles txtFCIncPur.Validating
        If Not IsNumeric(txtFCIncPur.Text) Then
            MsgBox("Value must be number.")
            txtFCIncPur.Text = Math.Round(c_FCIncPur, 2)
        Else
            ' The posting amount takes the opposite sign of the entry, so 150 gives -150.
            dTranPreAcq = Math.Round(CDbl(txtFCIncPur.Text) * -1, 2)
            CountTheBalancing()
        End If
    End Sub

    ''' <summary>
    ''' Records the rate as it was on entering the field, so Validating can tell whether it changed
    ''' and can restore it when the text is invalid.
    ''' </summary>
    Private Sub txtGrossDividend_GotFocus(sender As Object, e As EventArgs) Handles txtGrossDividend.GotFocus
        If txtGrossDividend.Text <> "" Then
            cFrietDividendRate = CDbl(txtGrossDividend.Text)
        End If
    End Sub

    ''' <summary>
    ''' A changed rate only takes effect while the field is LightBlue; in any other colour a valid
    ''' edit is left as typed with no recalculation.
    ''' </summary>
    Private Sub txtGrossDividend_Validating(sender As Object, e As CancelEventArgs) Handles txtGrossDividend.Validating
        If Not IsNumeric(txtGrossDividend.Text) Then
            MsgBox("Value must be number.")
            txtGrossDividend.Text = Math.Round(cFrietDividendRate, 2)
        Else
            If txtGrossDividend.BackColor = Color.LightBlue And IsNumeric(txtGrossDividend.Text) Then
                If cFrietDividendRate <> CDbl(txtGrossDividend.Text) Then
                    ' Case 2 restores every saved amount but not the three rate fields (only case
                    ' 1 does that), so the new rate survives while GenResult rebuilds from the
                    ' snapshot.
                    PutBacktheValue(2)
                    GenResult()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the tax-exempt rate on entry for the change check and the invalid-input fallback in
    ''' txtTaxExemp_Validating.
    ''' </summary>
    Private Sub txtTaxExemp_GotFocus(sender As Object, e As EventArgs) Handles txtTaxExemp.GotFocus
        If txtTaxExemp.Text <> "" Then
            cFrietTEDividendRate = CDbl(txtTaxExemp.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the gross dividend field: restore the snapshot, keep the new rate,
    ''' regenerate, but only for a LightBlue field whose value differs from the one captured on
    ''' focus.
    ''' </summary>
    Private Sub txtTaxExemp_Validating(sender As Object, e As CancelEventArgs) Handles txtTaxExemp.Validating
        If Not IsNumeric(txtTaxExemp.Text) Then
            MsgBox("Value must be number.")
            txtTaxExemp.Text = Math.Round(cFrietTEDividendRate, 2)
        Else
            If txtTaxExemp.BackColor = Color.LightBlue And IsNumeric(txtTaxExemp.Text) Then
                If cFrietTEDividendRate <> CDbl(txtTaxExemp.Text) Then
                    PutBacktheValue(2)
                    GenResult()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the dividend tax value on entry for the change check in txtDividendTax_Validating.
    ''' </summary>
    Private Sub txtDividendTax_GotFocus(sender As Object, e As EventArgs) Handles txtDividendTax.GotFocus
        If txtDividendTax.Text <> "" Then
            cFrietTax = CDbl(txtDividendTax.Text)
        End If
    End Sub

    ''' <summary>
    ''' A changed tax value triggers the same restore-then-GenResult sequence as the two rate fields
    ''' above it.
    ''' </summary>
    Private Sub txtDividendTax_Validating(sender As Object, e As CancelEventArgs) Handles txtDividendTax.Validating
        If Not IsNumeric(txtDividendTax.Text) Then
            MsgBox("Value must be number.")
            txtDividendTax.Text = Math.Round(cFrietTax, 2)
        Else
            If txtDividendTax.BackColor = Color.LightBlue And IsNumeric(txtDividendTax.Text) Then
                If cFrietTax <> CDbl(txtDividendTax.Text) Then
                    PutBacktheValue(2)
                    GenResult()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds all proceeds from the holding and the three rate fields, then mirrors the results
    ''' into both currencies. Example: holding 10000, gross 5 and exempt 2 give 500 and 200; a tax
    ''' field of 0.24 gives 120; FC other charges 10 at c_dFCToSC 4 gives 40; gross 700, net 700 -
    ''' 160 = 540.
    ''' </summary>
    Private Sub GenResult()
        ' c_dCummFV follows every numeric edit of txtCummFV, so the holding used here is the one
        ' last typed.
        Dim iStartOfHolding As Double = c_dCummFV
        Dim dBeforeTaxDiv As Double
        Dim dTaxExeDiv As Double
        Dim dGrossTotal As Double
        Dim dOtherC As Double
        Dim dTax As Double
        Dim dIncPur As Double = CDbl(txtSCIncPur.Text)
        Dim dNet As Double
        Dim dDivRate As Double
        ' An empty rate field leaves its rate at 0, so that component contributes nothing.
        If txtGrossDividend.Text <> "" Then
            dDivRate = CDbl(txtGrossDividend.Text) / 100
        End If
        Dim dTaxExemRate As Double
        If txtTaxExemp.Text <> "" Then
            dTaxExemRate = CDbl(txtTaxExemp.Text) / 100
        End If
        Dim dTaxRate As Double
        If txtDividendTax.Text <> "" Then
            ' The tax field is used as given, without dividing by 100, and is applied to the
            ' taxable dividend only.
            dTaxRate = CDbl(txtDividendTax.Text)
        End If

        dBeforeTaxDiv = Math.Round(iStartOfHolding * dDivRate, 2)
        dTaxExeDiv = Math.Round(iStartOfHolding * dTaxExemRate, 2)
        dTax = Math.Round(dBeforeTaxDiv * dTaxRate, 2)
        dGrossTotal = dBeforeTaxDiv + dTaxExeDiv
        ' Other charges are read from the FC field and converted to SC, since they are not derived
        ' from the rates.
        dOtherC = CDbl(txtFCOtherCharges.Text) * c_dFCToSC
        dNet = (dGrossTotal - (dOtherC + dTax))

        txtSCGrossProceed.Text = dGrossTotal
        txtSCNetProceed.Text = dNet
        txtFCTaxGrossProceed.Text = Math.Round(dBeforeTaxDiv * c_dSCToFC, 2)
        txtFCTaxExempGrossProceed.Text = Math.Round(dTaxExeDiv * c_dSCToFC, 2)
        txtFCOtherCharges.Text = Math.Round(dOtherC * c_dSCToFC, 2)
        txtFCTaxAmount.Text = Math.Round(dTax * c_dSCToFC, 2)
        txtFCIncPur.Text = Math.Round(dIncPur * c_dSCToFC, 2)
        ' FC values come from SC totals through c_dSCToFC; the SC component fields further down
        ' are then derived back from the rounded FC figures.
        txtFCGrossProceed.Text = Math.Round(CDbl(txtSCGrossProceed.Text) * c_dSCToFC, 2)
        If CDbl(txtFCNetProceed.Text) <> 0 Then
            txtFCNetProceed.Text = Math.Round(CDbl(txtSCNetProceed.Text) * c_dSCToFC, 2)
        End If
        txtFCTaxGrossProceed.Text = Math.Round(CDbl(txtFCTaxGrossProceed.Text), 2)
        txtFCTaxExempGrossProceed.Text = Math.Round(CDbl(txtFCTaxExempGrossProceed.Text), 2)
        txtFCNetProceed.Text = Math.Round(CDbl(txtFCNetProceed.Text), 2)
        txtFCOtherCharges.Text = Math.Round(CDbl(txtFCOtherCharges.Text), 2)
        txtFCTaxAmount.Text = Math.Round(CDbl(txtFCTaxAmount.Text), 2)


        txtSCGrossProceed.Text = Math.Round(CDbl(txtSCGrossProceed.Text), 2)
        txtSCNetProceed.Text = Math.Round(CDbl(txtSCNetProceed.Text), 2)
        txtSCTaxGrossProceed.Text = Math.Round(CDbl(txtFCTaxGrossProceed.Text) * c_dFCToSC, 2)
        txtSCTaxExempGrossProceed.Text = Math.Round(CDbl(txtFCTaxExempGrossProceed.Text) * c_dFCToSC, 2)
        ' FC net is finally set from the unrounded SC net, and SC net is re-derived from it, so
        ' both currencies agree after rounding.
        txtFCNetProceed.Text = Math.Round(dNet * c_dSCToFC, 2)
        txtSCNetProceed.Text = Math.Round(CDbl(txtFCNetProceed.Text) * c_dFCToSC, 2)
        txtSCOtherCharges.Text = Math.Round(CDbl(txtFCOtherCharges.Text) * c_dFCToSC, 2)
        txtSCTaxAmount.Text = Math.Round(CDbl(txtFCTaxAmount.Text) * c_dFCToSC, 2)

        ' The SC control posting is the negated net, so a net of 540 posts -540.
        dTranSCControl = Math.Round(CDec(dNet), 2) * -1

        CountTheBalancing()
    End Sub

    ''' <summary>
    ''' Keeps c_dCummFV current while typing; non-numeric or empty text leaves the previous value in
    ''' place.
    ''' </summary>
    Private Sub txtCummFV_EditValueChanged(sender As Object, e As EventArgs) Handles txtCummFV.EditValueChanged
        If txtCummFV.Text <> "" And IsNumeric(txtCummFV.Text) Then
            c_dCummFV = CDbl(txtCummFV.Text)
        End If
    End Sub

    Private Sub txtCummFV_Validating(sender As Object, e As CancelEventArgs) Handles txtCummFV.Validating
        ' Negative or non-numeric holdings revert to the saved holding at 4 decimal places.
        If Not IsNumeric(txtCummFV.Text) OrElse CDbl(txtCummFV.Text) < 0 Then
            MsgBox("Value must greater than 0.")
            txtCummFV.Text = Math.Round(c_Holding, 4)
        Else
            ' Nothing happens unless the value differs from d_Holding, the last holding accepted
            ' here.
            If d_Holding <> CDbl(txtCummFV.Text) Then
                If (txtCummFV.Text <> "" And txtCummFV.BackColor = Color.LightBlue And IsNumeric(txtCummFV.Text)) Then
                    ' With a split label shown, a holding may only shrink. Example: with c_Holding
                    ' 1000, 400 opens ShowSplit(7), while 1500 or 0 shows the range message and
                    ' resets without updating d_Holding.
                    If lblSplit.Text <> "" Then
                        If c_Holding > CDbl(txtCummFV.Text) And CDbl(txtCummFV.Text) <> 0 Then
                            ShowSplit(7)
                        ElseIf c_Holding < CDbl(txtCummFV.Text) Or CDbl(txtCummFV.Text) = 0 Then
                            MsgBox("Holding value must be between 0.01 and " & c_Holding)
                            txtCummFV.Text = Math.Round(c_Holding, 4)
                            Exit Sub
                        End If
                    End If
                End If
                ' Records the accepted holding and flags the change; PutBacktheValue clears the
                ' flag again.
                d_Holding = CDbl(txtCummFV.Text)
                bHoldingChange = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebalances SC proceeds after one figure is edited, choosing by v_iCase which figure is
    ''' derived. Only when auto adjust is checked are the results written back and converted to FC.
    ''' </summary>
    Private Sub ShowDiff(v_iCase As Integer)
        Dim dSCGrossProceed As Double
        Dim dSCNetProceed As Double
        Dim dSCTaxGrossProceed As Double
        Dim dSCTaxExeGrossProceed As Double
        Dim dSCOtherCharges As Double
        Dim dSCTaxAmount As Double
        Dim dSCIncPur As Double

        dSCGrossProceed = CDbl(txtSCGrossProceed.Text)
        dSCNetProceed = CDbl(txtSCNetProceed.Text)
        ' Both gross components are taken as absolute values, so negative "BND" amounts enter the
        ' sums as positive.
        dSCTaxGrossProceed = Math.Abs(CDec(txtSCTaxGrossProceed.Text))
        dSCTaxExeGrossProceed = Math.Abs(CDec(txtSCTaxExempGrossProceed.Text))
        dSCOtherCharges = CDbl(txtSCOtherCharges.Text)
        dSCTaxAmount = CDbl(txtSCTaxAmount.Text)
        dSCIncPur = CDbl(txtSCIncPur.Text)

        Select Case v_iCase
            ' Cases 0 to 3 do the same thing: gross is the sum of its components and net is gross
            ' less charges and tax. Example: 300 + 200 = 500, less 10 + 30 gives net 460.
            Case 0

                If chkAutoAdjust.Checked = True Then
                    dSCGrossProceed = dSCTaxGrossProceed + dSCTaxExeGrossProceed
                    dSCNetProceed = dSCGrossProceed - (dSCOtherCharges + dSCTaxAmount)
                End If
            Case 1
                If chkAutoAdjust.Checked = True Then
                    dSCGrossProceed = dSCTaxGrossProceed + dSCTaxExeGrossProceed
                    dSCNetProceed = dSCGrossProceed - (dSCOtherCharges + dSCTaxAmount)
                End If
            Case 2
                If chkAutoAdjust.Checked = True Then
                    dSCGrossProceed = dSCTaxGrossProceed + dSCTaxExeGrossProceed
                    dSCNetProceed = dSCGrossProceed - (dSCOtherCharges + dSCTaxAmount)
                End If
            Case 3
                If chkAutoAdjust.Checked = True Then
                    dSCGrossProceed = dSCTaxGrossProceed + dSCTaxExeGrossProceed
                    dSCNetProceed = dSCGrossProceed - (dSCOtherCharges + dSCTaxAmount)
                End If
            ' Case 4 keeps the typed gross: net follows from it, and the difference lands on the
            ' taxable part if that is non-zero, otherwise on the tax-exempt part. Example: gross
            ' 600 with exempt 200 makes the taxable part 400.
            Case 4
                If chkAutoAdjust.Checked = True Then

                    dSCNetProceed = dSCGrossProceed - (dSCOtherCharges + dSCTaxAmount)
                    If dSCTaxGrossProceed <> 0 Then
                        dSCTaxGrossProceed = dSCGrossProceed - dSCTaxExeGrossProceed
                    ElseIf dSCTaxExeGrossProceed <> 0 Then
                        dSCTaxExeGrossProceed = dSCGrossProceed - dSCTaxGrossProceed
                    End If
                End If
                ' This FC gross is set from the exchange rate even when auto adjust is off; when
                ' it is on, the write-back below replaces it.
                txtFCGrossProceed.Text = Math.Round(CDbl(txtSCGrossProceed.Text) / CDbl(txtExchangeRate.Text), 2)
            ' Case 5 works backwards from a typed net: gross is net plus charges and tax, so 560 +
            ' 10 + 30 gives 600, and the components are adjusted as in case 4.
            Case 5
                If chkAutoAdjust.Checked = True Then
                    dSCGrossProceed = dSCNetProceed + dSCOtherCharges + dSCTaxAmount
                    If dSCTaxGrossProceed <> 0 Then
                        dSCTaxGrossProceed = dSCGrossProceed - dSCTaxExeGrossProceed
                    ElseIf dSCTaxExeGrossProceed <> 0 Then
                        dSCTaxExeGrossProceed = dSCGrossProceed - dSCTaxGrossProceed
                    End If
                End If
            ' Cases 6 and 7 change nothing, so only the write-back and rebalance below apply.
            Case 6

            Case 7

        End Select
        If chkAutoAdjust.Checked = True Then
            txtSCGrossProceed.Text = Math.Round(dSCGrossProceed, 2)
            txtSCNetProceed.Text = Math.Round(dSCNetProceed, 2)
            txtSCTaxGrossProceed.Text = Math.Round(dSCTaxGrossProceed, 2)
            txtSCTaxExempGrossProceed.Text = Math.Round(dSCTaxExeGrossProceed, 2)
            txtSCOtherCharges.Text = Math.Round(dSCOtherCharges, 2)
            txtSCTaxAmount.Text = Math.Round(dSCTaxAmount, 2)
            txtSCIncPur.Text = Math.Round(dSCIncPur, 2)

            txtFCGrossProceed.Text = Math.Round(dSCGrossProceed * c_dSCToFC, 2)

            txtFCOtherCharges.Text = Math.Round(dSCOtherCharges * c_dSCToFC, 2)
            txtFCTaxAmount.Text = Math.Round(dSCTaxAmount * c_dSCToFC, 2)
            txtFCTaxGrossProceed.Text = Math.Round(dSCTaxGrossProceed * c_dSCToFC, 2)
            txtFCTaxExempGrossProceed.Text = Math.Round(dSCTaxExeGrossProceed * c_dSCToFC, 2)

            txtFCIncPur.Text = Math.Round(dSCIncPur * c_dSCToFC, 2)
        End If
        If chkAutoAdjust.Checked = True Then
            txtFCNetProceed.Text = Math.Round(dSCNetProceed * c_dSCToFC, 2)
        End If
        ' The control posting is refreshed even without auto adjust, using the SC net as read from
        ' its field.
        dTranSCControl = (Math.Round(CDec(dSCNetProceed), 2) * -1)
        CountTheBalancing()
    End Sub

    ''' <summary>
    ''' Snapshots the whole form, rounded amounts, dates, rates, holding and posting amounts, into
    ''' the c_ fields that the Validating handlers and PutBacktheValue restore from.
    ''' </summary>
    Sub SavingtheValue()

        ' SC Currency value
        c_TransCode = txtTranID.Text.ToString
        c_SCGrossProceed = Math.Round(CDbl(txtSCGrossProceed.Text), 2)
        c_SCNetProceed = Math.Round(CDbl(txtSCNetProceed.Text), 2)
        c_SCTaxGrossProceed = Math.Round(CDbl(txtSCTaxGrossProceed.Text), 2)
        c_SCTaxExeGrossProceed = Math.Round(CDbl(txtSCTaxExempGrossProceed.Text), 2)
        c_SCOtherCharges = Math.Round(CDbl(txtSCOtherCharges.Text), 2)
        c_SCTaxAmount = Math.Round(CDbl(txtSCTaxAmount.Text), 2)
        c_SCIncPur = Math.Round(CDbl(txtSCIncPur.Text), 2)

        c_ExchangeRate = CDbl(txtExchangeRate.Text)
        c_FCGrossProceed = Math.Round(CDbl(txtFCGrossProceed.Text), 2)
        c_FCNetProceed = Math.Round(CDbl(txtFCNetProceed.Text), 2)
        c_FCTaxGrossProceed = Math.Round(CDbl(txtFCTaxGrossProceed.Text), 2)
        c_FCTaxExeGrossProceed = Math.Round(CDbl(txtFCTaxExempGrossProceed.Text), 2)
        c_FCOtherCharges = Math.Round(CDbl(txtFCOtherCharges.Text), 2)
        c_FCTaxAmount = Math.Round(CDbl(txtFCTaxAmount.Text), 2)
        c_FCIncPur = Math.Round(CDbl(txtFCIncPur.Text), 2)

        ' The difference is saved but never restored by PutBacktheValue; CountTheBalancing runs
        ' there instead.
        c_Diff = Math.Round(CDbl(txtDiff.Text), 2)
        c_AccDate = dtpAccDate.DateTime.Date
        c_RevDate = dtpRevDate.DateTime.Date

        c_GrossDiv = CDbl(txtGrossDividend.Text)
        c_TaxExeDiv = CDbl(txtTaxExemp.Text)
        c_DivTax = CDbl(txtDividendTax.Text)
        c_Holding = CDbl(txtCummFV.Text)
        c_Remarks = txtRemarks.Text

        'Run at back 
        c_TranPreAcq = Math.Round(dTranPreAcq, 2)
        c_TranFXGnl = Math.Round(dTranFXGnl, 2)
        c_TranSCControl = Math.Round(dTranSCControl, 2)
        c_TranAmortAccre = Math.Round(dTranAmortAccre, 2)
        c_TranEspenses = Math.Round(dTranEspenses, 2)
    End Sub

    ''' <summary>
    ''' Restores the form from the last snapshot. Rate fields are restored only when cas is 1, which
    ''' lets a rate edit survive a cas 2 restore.
    ''' </summary>
    Sub PutBacktheValue(ByVal cas As Integer)

        txtTranID.Text = c_TransCode
        'SC Currency value
        txtSCGrossProceed.Text = Math.Round(c_SCGrossProceed, 2)
        txtSCNetProceed.Text = Math.Round(c_SCNetProceed, 2)
        txtSCTaxGrossProceed.Text = Math.Round(c_SCTaxGrossProceed, 2)
        txtSCTaxExempGrossProceed.Text = Math.Round(c_SCTaxExeGrossProceed, 2)
        txtSCOtherCharges.Text = Math.Round(c_SCOtherCharges, 2)
        txtSCTaxAmount.Text = Math.Round(c_SCTaxAmount, 2)
        txtSCIncPur.Text = Math.Round(c_SCIncPur, 2)

        txtExchangeRate.Text = c_ExchangeRate
        txtFCGrossProceed.Text = Math.Round(c_FCGrossProceed, 2)
        txtFCNetProceed.Text = Math.Round(c_FCNetProceed, 2)
        txtFCTaxGrossProceed.Text = Math.Round(c_FCTaxGrossProceed, 2)
        txtFCTaxExempGrossProceed.Text = Math.Round(c_FCTaxExeGrossProceed, 2)
        txtFCOtherCharges.Text = Math.Round(c_FCOtherCharges, 2)
        txtFCTaxAmount.Text = Math.Round(c_FCTaxAmount, 2)
        txtFCIncPur.Text = Math.Round(c_FCIncPur, 2)

        ' Dates are written back as dd-MMM-yyyy text, leaving the editors to parse them.
        dtpAccDate.Text = c_AccDate.ToString("dd-MMM-yyyy")
        dtpRevDate.Text = c_RevDate.ToString("dd-MMM-yyyy")
        txtCummFV.Text = c_Holding
        txtRemarks.Text = c_Remarks

        'Run at  back
        dTranPreAcq = Math.Round(c_TranPreAcq, 2)
        dTranFXGnl = Math.Round(c_TranFXGnl, 2)
        dTranSCControl = Math.Round(c_TranSCControl, 2)
        dTranAmortAccre = Math.Round(c_TranAmortAccre, 2)
        dTranEspenses = Math.Round(c_TranEspenses, 2)
        ' Any cas value other than 1 leaves the three rate fields untouched.
        If cas = 1 Then
            txtGrossDividend.Text = c_GrossDiv
            txtTaxExemp.Text = c_TaxExeDiv
            txtDividendTax.Text = c_DivTax
        End If
        ' Rebalances the restored figures and clears the holding-change flag, so a restore counts
        ' as having no pending holding edit.
        CountTheBalancing()
        bHoldingChange = False
    End Sub

End Class
