' Validates the SC (and a few FC) amount text boxes of the income adjustment control as each one
' loses focus. Every handler follows the same path: reject non-numeric (and, for most fields,
' negative) text by restoring the matching c_ value, skip work when the number equals the last
' accepted d_ value, then either recalculate dependent boxes and call CountTheBalancing or
' ShowDiff, or, when lblSplit has text, check the value against its c_ limit and call ShowSplit.
' The d_ fields are updated only after the checks pass. The Cancel flag of the event is never set,
' so a message does not keep focus in the box.
Imports FendarenServiceRef
Imports FendarenControls
Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    ' *Var than uses to save the original data

#Region "Validation"

#Region "NOT Individual Validation"


#End Region
    ''' <summary>
    ''' Field index 4 is the one passed to ShowDiff and ShowSplit for this box; the other handlers
    ''' pass 0 to 5 in the same way.
    ''' </summary>
    Private Sub txtSCGrossProceed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSCGrossProceed.Validating

        ' OrElse stops CDbl from running on non-numeric text. Both bad and negative input are
        ' replaced with the c_ value rounded to two places.
        If (Not IsNumeric(txtSCGrossProceed.Text)) OrElse CDbl(txtSCGrossProceed.Text) < 0 Then
            MsgBox("Value must greater than 0.")
            txtSCGrossProceed.Text = Math.Round(c_SCGrossProceed, 2)
        Else
            ' Comparing with d_, the last accepted value, keeps an unchanged value from triggering
            ' recalculation each time focus passes through.
            If CDbl(txtSCGrossProceed.Text) <> d_SCGrossProceed Then
                ' The text is already known to be numeric here, so this branch only catches zero.
                ' Zero shows the message and skips the d_ update at the end.
                If txtSCGrossProceed.Text <> "" And CDbl(txtSCGrossProceed.Text) = 0 And IsNumeric(txtSCGrossProceed.Text) Then
                    MsgBox(MYLanguage.Str_SCGrossProceedCantZero)
                Else
                    ' Only a box painted LightBlue drives recalculation. Otherwise the value is
                    ' just recorded in d_.
                    If txtSCGrossProceed.BackColor = Color.LightBlue Then
                        ' An empty lblSplit means normal entry, where dependent boxes are
                        ' recomputed. Text in lblSplit switches to the split range check below.
                        If lblSplit.Text = "" Then
                            If CmbProductType.Text = "BND" Then
                                ' For BND the SC net proceed mirrors the SC gross proceed.
                                txtSCNetProceed.Text = Math.Round(CDbl(txtSCGrossProceed.Text), 2)
                                ' dTranSCControl is rewritten only when it already holds a value.
                                ' It becomes the negated net, for example net 1000 gives -1000.
                                If dTranSCControl <> 0 Then
                                    dTranSCControl = Math.Round(CDbl(txtSCNetProceed.Text) * -1, 2)
                                End If
                                ' The FC gross is the SC gross divided by the exchange rate. For
                                ' example, 1000 at a rate of 4 gives 250.
                                txtFCGrossProceed.Text = Math.Round(CDbl(txtSCGrossProceed.Text) / CDbl(txtExchangeRate.Text), 2)
                                ' The FC net is refreshed only when it is already non-zero, so a
                                ' zero FC net stays zero.
                                If CDbl(txtFCNetProceed.Text) <> 0 Then
                                    txtFCNetProceed.Text = Math.Round(CDbl(txtFCGrossProceed.Text), 2)
                                End If
                                If CDbl(txtFCTaxAmount.Text) <> 0 Then
                                    ' The FC taxable gross is the negated sum of FC gross, other
                                    ' charges and tax. For example, 250 + 10 + 5 gives -265.
                                    ' Without tax it is just the negated gross.
                                    txtFCTaxGrossProceed.Text = Math.Round((CDbl(txtFCGrossProceed.Text) + CDbl(txtFCOtherCharges.Text) + CDbl(txtFCTaxAmount.Text)) * -1, 2)
                                Else
                                    txtFCTaxGrossProceed.Text = Math.Round(CDbl(txtFCGrossProceed.Text) * -1, 2)
                                End If
                                CountTheBalancing()
                            ElseIf GridView1.GetFocusedRowCellValue("qTrnCode") = "SI" Then
                                ShowDiff(4)
                            Else
                                CountTheBalancing()
                            End If
                        Else
                            ' In split mode the value must lie above zero and below c_. For
                            ' example, with c_ = 1000, entering 600 calls ShowSplit(4), while 1200
                            ' or 0 shows the range message. Exactly 1000 matches neither branch
                            ' and is simply recorded.
                            If c_SCGrossProceed > CDbl(txtSCGrossProceed.Text) And CDbl(txtSCGrossProceed.Text) <> 0 Then
                                ShowSplit(4)
                            ElseIf c_SCGrossProceed < CDbl(txtSCGrossProceed.Text) Or CDbl(txtSCGrossProceed.Text) = 0 Then
                                MsgBox(MYLanguage.Str_SCGrossProceedBetween & c_SCGrossProceed)
                                ' Leaving before the d_ update keeps the previous accepted value,
                                ' so the rejected number is checked again on the next validation.
                                Exit Sub
                            End If
                        End If
                    End If
                    d_SCGrossProceed = CDbl(txtSCGrossProceed.Text)
                End If
            End If
        End If
    End Sub

    Private Sub txtSCNetProceed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSCNetProceed.Validating
        If (Not IsNumeric(txtSCNetProceed.Text)) OrElse CDbl(txtSCNetProceed.Text) < 0 Then
            MsgBox("Value must greater than 0.")
            txtSCNetProceed.Text = Math.Round(c_SCNetProceed, 2)
        Else
            If CDbl(txtSCNetProceed.Text) <> d_SCNetProceed Then
                ' A zero net on an editable box is refused and leaves d_ unchanged.
                If txtSCNetProceed.Text <> "" And CDbl(txtSCNetProceed.Text) = 0 And IsNumeric(txtSCNetProceed.Text) And txtSCNetProceed.BackColor = Color.LightBlue Then
                    MsgBox(MYLanguage.Str_SCNetProceedCantZero)
                    Exit Sub
                End If
                If txtSCNetProceed.BackColor = Color.LightBlue Then

                    If lblSplit.Text = "" Then
                        ' Product type text selects the rule. Any type other than BND, EQT or SBL
                        ' does no recalculation but still records d_.
                        Select Case CmbProductType.Text
                            '*** Direct Placement
                            Case "BND"
                                ' For BND, the gross is copied from the net and converted to FC
                                ' with the same division by the exchange rate used in the gross
                                ' handler.
                                txtSCGrossProceed.Text = Math.Round(CDbl(txtSCNetProceed.Text), 2)
                                txtFCGrossProceed.Text = Math.Round(CDbl(txtSCGrossProceed.Text) / CDbl(txtExchangeRate.Text), 2)
                                CountTheBalancing()
                                '*** Equity
                            Case "EQT"
                                If GridView1.GetFocusedRowCellValue("qTrnCode") = "SI" Then
                                    ShowDiff(5)
                                Else
                                    CountTheBalancing()
                                End If
                                '*** Syndicated Loan
                            Case "SBL"
                                CountTheBalancing()
                        End Select
                    Else
                        If c_SCNetProceed > CDbl(txtSCNetProceed.Text) And CDbl(txtSCNetProceed.Text) <> 0 Then
                            ShowSplit(5)
                        ElseIf c_SCNetProceed < CDbl(txtSCNetProceed.Text) Or CDbl(txtSCNetProceed.Text) = 0 Then
                            MsgBox(MYLanguage.Str_SCNetProceedBetween & c_SCNetProceed)
                            Exit Sub
                        End If
                    End If
                End If
                ' The value is recorded even when the box is not LightBlue, so later validations
                ' compare against it.
                d_SCNetProceed = CDbl(txtSCNetProceed.Text)
            End If
        End If
    End Sub

    Private Sub txtSCTaxGrossProceed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSCTaxGrossProceed.Validating

        Dim dTempTaxGross As Double

        ' Only a numeric check is made, so a negative taxable gross is accepted. The split branch
        ' compares its absolute value.
        If Not IsNumeric(txtSCTaxGrossProceed.Text) Then
            MsgBox("Value must greater than 0.")
            txtSCTaxGrossProceed.Text = Math.Round(c_SCTaxGrossProceed, 2)
        Else
            If d_SCTaxGrossProceed <> CDbl(txtSCTaxGrossProceed.Text) Then
                If txtSCTaxGrossProceed.Text <> "" And txtSCTaxGrossProceed.BackColor = Color.LightBlue And IsNumeric(txtSCTaxGrossProceed.Text) Then
                    If lblSplit.Text = "" Then
                        ' For BND, or for a focused row with code SZ, the control rebalances.
                        ' Every other case shows the difference for field 0.
                        If CmbProductType.Text = "BND" Then
                            CountTheBalancing()
                        ElseIf GridView1.GetFocusedRowCellValue("qTrnCode") = "SZ" Then
                            CountTheBalancing()
                        Else
                            ShowDiff(0)
                        End If
                    Else
                        ' A zero c_ skips the split range check entirely, so any value is accepted
                        ' and recorded.
                        If Not c_SCTaxGrossProceed = 0 Then

                            ' Math.Abs lets a negative entry pass the range check. For example,
                            ' -300 against c_ = 500 calls ShowSplit(0).
                            dTempTaxGross = Math.Abs(CDbl(txtSCTaxGrossProceed.Text))
                            If c_SCTaxGrossProceed > dTempTaxGross And dTempTaxGross <> 0 Then
                                ShowSplit(0)
                            ElseIf c_SCTaxGrossProceed < dTempTaxGross Or dTempTaxGross = 0 Then
                                MsgBox(MYLanguage.Str_SCTaxableGrossProceedBetween & Math.Round(c_SCTaxGrossProceed, 2))
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                d_SCTaxGrossProceed = CDbl(txtSCTaxGrossProceed.Text)
            End If
        End If
    End Sub

    Private Sub txtSCTaxExempGrossProceed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSCTaxExempGrossProceed.Validating

        ' Negative values are accepted here as well, and BND forces the sign negative below.
        If Not IsNumeric(txtSCTaxExempGrossProceed.Text) Then
            MsgBox("Value must greater than 0.")
            txtSCTaxExempGrossProceed.Text = Math.Round(c_SCTaxExeGrossProceed, 2)
        Else
            If d_SCTaxExeGrossProceed <> CDbl(txtSCTaxExempGrossProceed.Text) Then
                If txtSCTaxExempGrossProceed.BackColor = Color.LightBlue And txtSCTaxExempGrossProceed.Text <> "" And IsNumeric(txtSCTaxExempGrossProceed.Text) Then
                    Dim dTempTaxExemp As Double
                    If lblSplit.Text = "" Then

                        Select Case CmbProductType.Text
                            '*** Direct Placement
                            Case "BND"
                                ' A positive BND entry is negated and then copied into the FC tax
                                ' amount. For example, 150 becomes -150 in both boxes.
                                If txtSCTaxExempGrossProceed.Text > 0 Then
                                    txtSCTaxExempGrossProceed.Text = Math.Round(CDbl(txtSCTaxExempGrossProceed.Text) * -1, 2)
                                End If
                                txtFCTaxAmount.Text = Math.Round(CDbl(txtSCTaxExempGrossProceed.Text), 2)
                                CountTheBalancing()
                                '*** Equity
                            Case "EQT"
                                If GridView1.GetFocusedRowCellValue("qTrnCode") = "SI" Then
                                    ShowDiff(1)
                                Else
                                    CountTheBalancing()
                                End If
                                '*** Syndicated Loan
                            Case "SBL"
                                CountTheBalancing()
                        End Select
                    Else
                        If Not c_SCTaxExeGrossProceed = 0 Then
                            dTempTaxExemp = CDbl(txtSCTaxExempGrossProceed.Text)
                            ' Unlike the taxable gross check, this range test uses the raw value
                            ' without Math.Abs, so a negative entry falls into the message branch.
                            If c_SCTaxExeGrossProceed > dTempTaxExemp And dTempTaxExemp <> 0 Then
                                ShowSplit(1)
                            ElseIf c_SCTaxExeGrossProceed < dTempTaxExemp Or dTempTaxExemp = 0 Then
                                MsgBox(MYLanguage.Str_TaxExemptedGrossProceedBetween & Math.Round(c_SCTaxExeGrossProceed, 2))
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                d_SCTaxExeGrossProceed = CDbl(txtSCTaxExempGrossProceed.Text)
            End If
        End If
    End Sub

    Private Sub txtSCOtherCharges_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSCOtherCharges.Validating

        ' Other charges reuses the common pattern with field index 2.
        If (Not IsNumeric(txtSCOtherCharges.Text)) OrElse CDbl(txtSCOtherCharges.Text) < 0 Then
            MsgBox("Value must greater than 0.")
            txtSCOtherCharges.Text = Math.Round(c_SCOtherCharges, 2)
        Else
            If d_SCOtherCharges <> CDbl(txtSCOtherCharges.Text) Then
                If txtSCOtherCharges.Text <> "" And IsNumeric(txtSCOtherCharges.Text) = True And txtSCOtherCharges.BackColor = Color.LightBlue Then
                    If lblSplit.Text = "" Then
                        Select Case CmbProductType.Text
                            '*** Direct Placement
                            Case "BND"
                                CountTheBalancing()
                            Case "EQT"
                                If GridView1.GetFocusedRowCellValue("qTrnCode") = "SI" Then
                                    ShowDiff(2)
                                Else
                                    CountTheBalancing()
                                End If
                            Case "SBL"
                                ' For SBL, the SC net is tax-exempt gross plus tax minus other
                                ' charges. For example, 500 + 20 - 30 gives a net of 490. A result
                                ' of zero or less restores the last accepted charges instead.
                                If Math.Round(CDbl(txtSCTaxExempGrossProceed.Text) + CDbl(txtSCTaxAmount.Text) - CDbl(txtSCOtherCharges.Text), 2) <= 0 Then
                                    MsgBox("SC Net Proceed must be greater than 0.")
                                    ' Restoring d_ means the d_ assignment after the Select
                                    ' records the same value again. CountTheBalancing still runs
                                    ' with the restored figure.
                                    txtSCOtherCharges.Text = Me.d_SCOtherCharges
                                Else
                                    txtSCNetProceed.Text = Math.Round(CDbl(txtSCTaxExempGrossProceed.Text) + CDbl(txtSCTaxAmount.Text) - CDbl(txtSCOtherCharges.Text), 2)
                                End If
                                CountTheBalancing()
                        End Select

                    Else
                        If c_SCOtherCharges > CDbl(txtSCOtherCharges.Text) And CDbl(txtSCOtherCharges.Text) <> 0 Then
                            ShowSplit(2)
                        ElseIf c_SCOtherCharges < CDbl(txtSCOtherCharges.Text) Or CDbl(txtSCOtherCharges.Text) = 0 Then
                            MsgBox("Other Charges must be between 0.01 and " & c_SCOtherCharges)
                            Exit Sub
                        End If
                    End If
                End If
                d_SCOtherCharges = CDbl(txtSCOtherCharges.Text)
            End If
        End If
    End Sub

    Private Sub txtSCTaxAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSCTaxAmount.Validating

        If (Not IsNumeric(txtSCTaxAmount.Text)) OrElse CDbl(txtSCTaxAmount.Text) < 0 Then
            MsgBox("Value must greater than 0.")
            txtSCTaxAmount.Text = Math.Round(c_SCTaxAmount, 2)
        Else
            If d_SCTaxAmount <> CDbl(txtSCTaxAmount.Text) Then
                If txtSCTaxAmount.Text <> "" And txtSCTaxAmount.BackColor = Color.LightBlue And IsNumeric(txtSCTaxAmount.Text) Then

                    If lblSplit.Text = "" Then

                        ' The tax amount follows the same product rules as other charges, using
                        ' field index 3 and the same SBL net formula.
                        Select Case CmbProductType.Text
                            '*** Direct Placement
                            Case "BND"
                                CountTheBalancing()
                                '*** Equity
                            Case "EQT"
                                If GridView1.GetFocusedRowCellValue("qTrnCode") = "SI" Then
                                    ShowDiff(3)
                                Else
                                    CountTheBalancing()
                                End If
                                '*** Syndicated Loan
                            Case "SBL"
                                If Math.Round(CDbl(txtSCTaxExempGrossProceed.Text) + CDbl(txtSCTaxAmount.Text) - CDbl(txtSCOtherCharges.Text), 2) <= 0 Then
                                    MsgBox("SC Net Proceed must be greater than 0.")
                                    ' A non-positive SBL net puts back the previously accepted tax
                                    ' amount.
                                    txtSCTaxAmount.Text = Me.d_SCTaxAmount
                                Else
                                    txtSCNetProceed.Text = Math.Round(CDbl(txtSCTaxExempGrossProceed.Text) + CDbl(txtSCTaxAmount.Text) - CDbl(txtSCOtherCharges.Text), 2)
                                End If
                                CountTheBalancing()
                        End Select
                    Else
                        ' The split range test works as in the other handlers: values above zero
                        ' and below c_ call ShowSplit(3), and values above c_ or equal to zero are
                        ' refused.
                        If c_SCTaxAmount > CDbl(txtSCTaxAmount.Text) And CDbl(txtSCTaxAmount.Text) <> 0 Then
                            ShowSplit(3)
                        ElseIf c_SCTaxAmount < CDbl(txtSCTaxAmount.Text) Or CDbl(txtSCTaxAmount.Text) = 0 Then
                            MsgBox("Other Charges must be between 0.01 and " & c_SCTaxAmount)
                            Exit Sub
                        End If
                    End If
                End If
                d_SCTaxAmount = CDbl(txtSCTaxAmount.Text)
            End If
        End If


    End Sub

    Private Sub txtSCIncPur_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSCIncPur.Validating

        If (Not IsNumeric(txtSCIncPur.Text)) OrElse CDbl(txtSCIncPur.Text) < 0 Then
            MsgBox("Value must greater than 0.")
            txtSCIncPur.Text = Math.Round(c_SCIncPur, 2)
        Else
            If d_SCIncPur <> CDbl(txtSCIncPur.Text) Then
                If txtSCIncPur.Text <> "" And IsNumeric(txtSCIncPur.Text) = True And txtSCIncPur.BackColor = Color.LightBlue Then

                    ' In split mode this field is only range-checked. No ShowSplit call follows,
                    ' and an in-range value goes straight on to conversion.
                    If lblSplit.Text <> "" AndAlso (c_SCIncPur < CDbl(txtSCIncPur.Text) Or CDbl(txtSCIncPur.Text) = 0) Then

                        MsgBox("Other Charges must be between 0.01 and " & c_SCIncPur)
                        Exit Sub
                    End If
                    ' The FC amount is the SC amount divided by the exchange rate, and dTranPreAcq
                    ' holds its negation. For example, 400 at a rate of 4 gives 100 and -100.
                    txtFCIncPur.Text = Math.Round(CDbl(txtSCIncPur.Text) / CDbl(txtExchangeRate.Text), 2)
                    dTranPreAcq = Math.Round(CDbl(txtFCIncPur.Text) * -1, 2)
                    CountTheBalancing()
                End If
                d_SCIncPur = CDbl(txtSCIncPur.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' There is no d_ comparison here, so every numeric entry causes a rebalance.
    ''' </summary>
    Private Sub txtFCNetProceed_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtFCNetProceed.Validating
        If Not IsNumeric(txtFCNetProceed.Text) Then
            MsgBox("Value must be number.")
            txtFCNetProceed.Text = Math.Round(c_FCNetProceed, 2)
        Else
            ' For BND the FC net is always reset to 0 whatever was typed.
            If CmbProductType.Text = "BND" Then
                txtFCNetProceed.Text = Math.Round(0, 2)
            End If
            CountTheBalancing()
        End If
    End Sub


    Private Sub txtFCTaxGrossProceed_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtFCTaxGrossProceed.Validating
        If Not IsNumeric(txtFCTaxGrossProceed.Text) Then
            MsgBox("Value must be number.")
            txtFCTaxGrossProceed.Text = Math.Round(c_FCTaxGrossProceed, 2)
        Else
            ' For BND a positive FC taxable gross is flipped negative. For example, 80 becomes -80
            ' before balancing.
            If CmbProductType.Text = "BND" AndAlso (CDbl(txtFCTaxGrossProceed.Text) > 0) Then
                txtFCTaxGrossProceed.Text = Math.Round(CDbl(txtFCTaxGrossProceed.Text) * -1, 2)
            End If
            CountTheBalancing()

        End If


    End Sub


#End Region

End Class
