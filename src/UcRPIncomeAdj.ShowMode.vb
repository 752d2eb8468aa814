' Sets the editing state of the income-adjustment panel: for a numeric mode code it gives each
' amount text box a background colour and an enabled flag, and sets the split button's caption,
' image and enabled state and the auto-adjust check box. Modes 0 and 1 lock every field, mode 2
' unlocks fields according to the product type text in cmbProductType, and mode 3 unlocks only the
' local-currency amounts that already hold a positive value. After the mode branch, the same
' product type text rewrites the field captions, so for BND, EQT and SBL the captions follow the
' product type whatever mode was chosen. In every branch here a box coloured LightBlue is left
' enabled and a box coloured LightYellow or LightGray is left disabled, so a change to one of
' these properties for a field should be matched by the other. Mode 2 and the caption block both
' read cmbProductType.Text, so the product type has to be set before this is called for the layout
' to match it.
Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' v_iCase picks the mode, 0 to 3; any other value skips the mode branch and leaves colours,
    ''' enabled flags and split controls as they were, while the caption block at the end still
    ''' runs.
    ''' </summary>
    Private Sub fShwMode(ByVal v_iCase As Integer)

        Select Case v_iCase

            ' Mode 0 locks everything: every field grey and disabled, with splitting and
            ' auto-adjust switched off.
            Case 0
                ' Clearing lblSplit and restoring the split caption and image undo the look that
                ' mode 3 applies; modes 1 and 2 reset them the same way.
                lblSplit.Text = ""
                btnSplit.Text = MYLanguage.Lbl_SplitTransaction
                btnSplit.Image = My.Resources.Fendaren_Split

                ' Auto-adjust is unchecked as well as disabled, so no checked state left by mode 2
                ' or 3 survives into a locked mode.
                btnSplit.Enabled = False
                chkAutoAdjust.Enabled = False
                chkAutoAdjust.Checked = False

                ' Grey is the only thing that sets mode 0 apart from mode 1; the enabled flags
                ' that follow are identical in both.
                txtTranID.BackColor = Color.LightGray

                txtSCGrossProceed.BackColor = Color.LightGray
                txtSCNetProceed.BackColor = Color.LightGray
                txtSCTaxGrossProceed.BackColor = Color.LightGray
                txtSCTaxExempGrossProceed.BackColor = Color.LightGray
                txtSCOtherCharges.BackColor = Color.LightGray
                txtSCTaxAmount.BackColor = Color.LightGray
                txtSCIncPur.BackColor = Color.LightGray
                txtExchangeRate.BackColor = Color.LightGray
                txtFCGrossProceed.BackColor = Color.LightGray
                txtFCNetProceed.BackColor = Color.LightGray
                txtFCTaxGrossProceed.BackColor = Color.LightGray
                txtFCTaxExempGrossProceed.BackColor = Color.LightGray
                txtFCOtherCharges.BackColor = Color.LightGray
                txtFCTaxAmount.BackColor = Color.LightGray
                txtFCIncPur.BackColor = Color.LightGray
                txtDiff.BackColor = Color.LightGray
                txtGrossDividend.BackColor = Color.LightGray
                txtTaxExemp.BackColor = Color.LightGray
                txtDividendTax.BackColor = Color.LightGray
                txtCummFV.BackColor = Color.LightGray
                txtRemarks.BackColor = Color.LightGray

                txtTranID.Enabled = False
                txtSCGrossProceed.Enabled = False
                txtSCNetProceed.Enabled = False
                txtSCTaxGrossProceed.Enabled = False
                txtSCTaxExempGrossProceed.Enabled = False
                txtSCOtherCharges.Enabled = False
                txtSCTaxAmount.Enabled = False
                txtSCIncPur.Enabled = False
                txtExchangeRate.Enabled = False
                txtFCGrossProceed.Enabled = False
                txtFCNetProceed.Enabled = False
                txtFCTaxGrossProceed.Enabled = False
                txtFCTaxExempGrossProceed.Enabled = False
                txtFCOtherCharges.Enabled = False
                txtFCTaxAmount.Enabled = False
                txtFCIncPur.Enabled = False
                txtDiff.Enabled = False
                txtGrossDividend.Enabled = False
                txtTaxExemp.Enabled = False
                txtDividendTax.Enabled = False
                txtCummFV.Enabled = False
                txtRemarks.Enabled = False

            ' Mode 1 is the same lockdown as mode 0 over the same fields, but with LightYellow,
            ' the colour other modes use for read-only boxes.
            Case 1
                lblSplit.Text = ""
                btnSplit.Text = MYLanguage.Lbl_SplitTransaction
                btnSplit.Image = My.Resources.Fendaren_Split

                btnSplit.Enabled = False
                chkAutoAdjust.Enabled = False
                chkAutoAdjust.Checked = False

                txtTranID.BackColor = Color.LightYellow
                txtSCGrossProceed.BackColor = Color.LightYellow
                txtSCNetProceed.BackColor = Color.LightYellow
                txtSCTaxGrossProceed.BackColor = Color.LightYellow
                txtSCTaxExempGrossProceed.BackColor = Color.LightYellow
                txtSCOtherCharges.BackColor = Color.LightYellow
                txtSCTaxAmount.BackColor = Color.LightYellow
                txtSCIncPur.BackColor = Color.LightYellow
                txtExchangeRate.BackColor = Color.LightYellow
                txtFCGrossProceed.BackColor = Color.LightYellow
                txtFCNetProceed.BackColor = Color.LightYellow
                txtFCTaxGrossProceed.BackColor = Color.LightYellow
                txtFCTaxExempGrossProceed.BackColor = Color.LightYellow
                txtFCOtherCharges.BackColor = Color.LightYellow
                txtFCTaxAmount.BackColor = Color.LightYellow
                txtFCIncPur.BackColor = Color.LightYellow
                txtDiff.BackColor = Color.LightYellow
                txtGrossDividend.BackColor = Color.LightYellow
                txtTaxExemp.BackColor = Color.LightYellow
                txtDividendTax.BackColor = Color.LightYellow
                txtCummFV.BackColor = Color.LightYellow
                txtRemarks.BackColor = Color.LightYellow

                txtTranID.Enabled = False
                txtSCGrossProceed.Enabled = False
                txtSCNetProceed.Enabled = False
                txtSCTaxGrossProceed.Enabled = False
                txtSCTaxExempGrossProceed.Enabled = False
                txtSCOtherCharges.Enabled = False
                txtSCTaxAmount.Enabled = False
                txtSCIncPur.Enabled = False
                txtExchangeRate.Enabled = False
                txtFCGrossProceed.Enabled = False
                txtFCNetProceed.Enabled = False
                txtFCTaxGrossProceed.Enabled = False
                txtFCTaxExempGrossProceed.Enabled = False
                txtFCOtherCharges.Enabled = False
                txtFCTaxAmount.Enabled = False
                txtFCIncPur.Enabled = False
                txtDiff.Enabled = False
                txtGrossDividend.Enabled = False
                txtTaxExemp.Enabled = False
                txtDividendTax.Enabled = False
                txtCummFV.Enabled = False
                txtRemarks.Enabled = False

            ' Defaults are applied first and the product type Selects then override some of them,
            ' so moving those Selects above these defaults would lose the SBL overrides on the
            ' gross proceed box.
            Case 2 'New or Modify Mode
                txtTranID.BackColor = Color.LightYellow
                ' The gross proceed box defaults to editable (blue here, enabled further down);
                ' only SBL turns it back to yellow and disabled.
                txtSCGrossProceed.BackColor = Color.LightBlue

                ' A product type other than BND, EQT or SBL matches no case, so the boxes set only
                ' inside this Select keep whatever colour the previous mode gave them; for BND,
                ' txtCummFV is set in neither product Select.
                Select Case cmbProductType.Text
                    Case "BND"
                        txtSCNetProceed.BackColor = Color.LightYellow
                        txtSCTaxGrossProceed.BackColor = Color.LightYellow
                        txtSCTaxExempGrossProceed.BackColor = Color.LightYellow
                        txtSCOtherCharges.BackColor = Color.LightYellow
                        txtSCTaxAmount.BackColor = Color.LightYellow
                        txtSCIncPur.BackColor = Color.LightYellow
                        txtFCGrossProceed.BackColor = Color.LightYellow
                        txtFCNetProceed.BackColor = Color.LightYellow
                        txtFCTaxGrossProceed.BackColor = Color.LightYellow
                        txtFCTaxExempGrossProceed.BackColor = Color.LightYellow
                        txtFCOtherCharges.BackColor = Color.LightYellow
                        txtFCTaxAmount.BackColor = Color.LightYellow
                        txtGrossDividend.BackColor = Color.LightYellow
                        txtTaxExemp.BackColor = Color.LightYellow
                        txtDividendTax.BackColor = Color.LightYellow
                    ' EQT makes all local-currency amounts, the dividend fields and txtCummFV
                    ' editable, while the foreign-currency amounts stay read-only.
                    Case "EQT"
                        txtSCNetProceed.BackColor = Color.LightBlue
                        txtSCTaxGrossProceed.BackColor = Color.LightBlue
                        txtSCTaxExempGrossProceed.BackColor = Color.LightBlue
                        txtSCOtherCharges.BackColor = Color.LightBlue
                        txtSCTaxAmount.BackColor = Color.LightBlue
                        txtSCIncPur.BackColor = Color.LightBlue
                        txtGrossDividend.BackColor = Color.LightBlue
                        txtTaxExemp.BackColor = Color.LightBlue
                        txtDividendTax.BackColor = Color.LightBlue
                        txtCummFV.BackColor = Color.LightBlue
                        txtFCGrossProceed.BackColor = Color.LightYellow
                        txtFCNetProceed.BackColor = Color.LightYellow
                        txtFCTaxGrossProceed.BackColor = Color.LightYellow
                        txtFCTaxExempGrossProceed.BackColor = Color.LightYellow
                        txtFCOtherCharges.BackColor = Color.LightYellow
                        txtFCTaxAmount.BackColor = Color.LightYellow
                    ' SBL leaves only other charges and tax amount editable and overrides the
                    ' gross proceed colour set just above the Select.
                    Case "SBL"
                        txtSCGrossProceed.BackColor = Color.LightYellow
                        txtSCNetProceed.BackColor = Color.LightYellow
                        txtSCTaxGrossProceed.BackColor = Color.LightYellow
                        txtSCTaxExempGrossProceed.BackColor = Color.LightYellow
                        txtSCOtherCharges.BackColor = Color.LightBlue
                        txtSCTaxAmount.BackColor = Color.LightBlue
                        txtSCIncPur.BackColor = Color.LightYellow
                        txtGrossDividend.BackColor = Color.LightYellow
                        txtTaxExemp.BackColor = Color.LightYellow
                        txtDividendTax.BackColor = Color.LightYellow
                        txtCummFV.BackColor = Color.LightYellow
                        txtFCGrossProceed.BackColor = Color.LightYellow
                        txtFCNetProceed.BackColor = Color.LightYellow
                        txtFCTaxGrossProceed.BackColor = Color.LightYellow
                        txtFCTaxExempGrossProceed.BackColor = Color.LightYellow
                        txtFCOtherCharges.BackColor = Color.LightYellow
                        txtFCTaxAmount.BackColor = Color.LightYellow
                End Select

                ' These three boxes are read-only for every product type, so they are set once
                ' outside the Select.
                txtFCIncPur.BackColor = Color.LightYellow
                txtExchangeRate.BackColor = Color.LightYellow
                txtDiff.BackColor = Color.LightYellow

                ' Remarks is editable for every product type in this mode.
                txtRemarks.BackColor = Color.LightBlue

                ' The transaction ID is disabled in every mode.
                txtTranID.Enabled = False
                txtSCGrossProceed.Enabled = True

                ' Enabled flags here mirror the colours chosen in the previous Select case by
                ' case; a field added to one Select needs the matching change in the other.
                Select Case cmbProductType.Text
                    Case "BND"
                        txtSCNetProceed.Enabled = False
                        txtSCTaxGrossProceed.Enabled = False
                        txtSCTaxExempGrossProceed.Enabled = False
                        txtSCOtherCharges.Enabled = False
                        txtSCTaxAmount.Enabled = False
                        txtFCTaxGrossProceed.Enabled = False
                        txtFCTaxExempGrossProceed.Enabled = False
                        txtFCOtherCharges.Enabled = False
                        txtFCTaxAmount.Enabled = False
                        txtSCIncPur.Enabled = False
                        txtGrossDividend.Enabled = False
                        txtTaxExemp.Enabled = False
                        txtDividendTax.Enabled = False

                        ' BND and SBL both disable splitting and clear auto-adjust; EQT is the
                        ' only product type that turns them on in this mode.
                        btnSplit.Enabled = False
                        chkAutoAdjust.Enabled = False
                        chkAutoAdjust.Checked = False
                    Case "EQT"
                        txtSCNetProceed.Enabled = True
                        txtSCTaxGrossProceed.Enabled = True
                        txtSCTaxExempGrossProceed.Enabled = True
                        txtSCOtherCharges.Enabled = True
                        txtSCTaxAmount.Enabled = True
                        txtSCIncPur.Enabled = True
                        txtGrossDividend.Enabled = True
                        txtTaxExemp.Enabled = True
                        txtDividendTax.Enabled = True
                        txtCummFV.Enabled = True

                        ' Checking auto-adjust here means an EQT record enters edit mode with it
                        ' already on.
                        btnSplit.Enabled = True
                        chkAutoAdjust.Enabled = True
                        chkAutoAdjust.Checked = True

                        txtFCTaxGrossProceed.Enabled = False
                        txtFCTaxExempGrossProceed.Enabled = False
                        txtFCOtherCharges.Enabled = False
                        txtFCTaxAmount.Enabled = False
                    Case "SBL"
                        ' Overrides the Enabled = True set before this Select, in line with the
                        ' yellow colour SBL gave the box.
                        txtSCGrossProceed.Enabled = False
                        txtSCNetProceed.Enabled = False
                        txtSCTaxGrossProceed.Enabled = False
                        txtSCTaxExempGrossProceed.Enabled = False
                        txtSCOtherCharges.Enabled = True
                        txtSCTaxAmount.Enabled = True
                        txtSCIncPur.Enabled = False
                        txtGrossDividend.Enabled = False
                        txtTaxExemp.Enabled = False
                        txtDividendTax.Enabled = False
                        txtCummFV.Enabled = False

                        btnSplit.Enabled = False
                        chkAutoAdjust.Enabled = False
                        chkAutoAdjust.Checked = False

                        txtFCTaxGrossProceed.Enabled = False
                        txtFCTaxExempGrossProceed.Enabled = False
                        txtFCOtherCharges.Enabled = False
                        txtFCTaxAmount.Enabled = False
                End Select
                ' Locked for all product types in mode 2, including a product type that matches no
                ' case.
                txtExchangeRate.Enabled = False
                txtFCGrossProceed.Enabled = False
                txtFCNetProceed.Enabled = False
                txtFCIncPur.Enabled = False
                txtDiff.Enabled = False

                txtRemarks.Enabled = True

                ' The split label, caption and image are reset at the end of this case; nothing
                ' earlier in the case reads them, so the position does not matter.
                lblSplit.Text = ""
                btnSplit.Text = MYLanguage.Lbl_SplitTransaction
                btnSplit.Image = My.Resources.Fendaren_Split

            ' Mode 3 is the split view: the button shows the back caption and normal image,
            ' auto-adjust is on, and which local-currency amounts are editable depends on their
            ' current values rather than on the product type.
            Case 3
                ' lblSplit holds the literal "SplitMode" only in this mode; every other mode
                ' clears it.
                lblSplit.Text = "SplitMode"
                btnSplit.Text = MYLanguage.Btn_SplitBack
                btnSplit.Image = My.Resources.Fendaren_SplitNormal

                btnSplit.Enabled = True
                chkAutoAdjust.Enabled = True ' Stocklending also allow auto adjust
                chkAutoAdjust.Checked = True

                txtTranID.BackColor = Color.LightYellow

                ' Each CDbl call needs the box to hold text that converts to a number under the
                ' current culture; empty or non-numeric text raises InvalidCastException and ends
                ' the method, leaving later fields and the captions unchanged. Only values
                ' strictly above zero count: "125.50" gives blue, while "0" or "-3" gives yellow.
                If CDbl(txtSCGrossProceed.Text) > 0 Then
                    txtSCGrossProceed.BackColor = Color.LightBlue
                Else
                    txtSCGrossProceed.BackColor = Color.LightYellow
                End If

                If CDbl(txtSCNetProceed.Text) > 0 Then
                    txtSCNetProceed.BackColor = Color.LightBlue
                Else
                    txtSCNetProceed.BackColor = Color.LightYellow
                End If

                If CDbl(txtSCTaxGrossProceed.Text) > 0 Then
                    txtSCTaxGrossProceed.BackColor = Color.LightBlue
                Else
                    txtSCTaxGrossProceed.BackColor = Color.LightYellow
                End If

                If CDbl(txtSCTaxExempGrossProceed.Text) > 0 Then
                    txtSCTaxExempGrossProceed.BackColor = Color.LightBlue
                Else
                    txtSCTaxExempGrossProceed.BackColor = Color.LightYellow
                End If

                If CDbl(txtSCOtherCharges.Text) > 0 Then
                    txtSCOtherCharges.BackColor = Color.LightBlue
                Else
                    txtSCOtherCharges.BackColor = Color.LightYellow
                End If

                If CDbl(txtSCTaxAmount.Text) > 0 Then
                    txtSCTaxAmount.BackColor = Color.LightBlue
                Else
                    txtSCTaxAmount.BackColor = Color.LightYellow
                End If

                If CDbl(txtSCIncPur.Text) > 0 Then
                    txtSCIncPur.BackColor = Color.LightBlue
                Else
                    txtSCIncPur.BackColor = Color.LightYellow
                End If

                ' CummFV and remarks are blue and, further down, enabled in split mode whatever
                ' their value.
                txtCummFV.BackColor = Color.LightBlue
                txtRemarks.BackColor = Color.LightBlue

                ' The exchange rate, the foreign-currency amounts, the difference and the dividend
                ' fields are all locked in split mode.
                txtExchangeRate.BackColor = Color.LightYellow
                txtFCGrossProceed.BackColor = Color.LightYellow
                txtFCNetProceed.BackColor = Color.LightYellow
                txtFCTaxGrossProceed.BackColor = Color.LightYellow
                txtFCTaxExempGrossProceed.BackColor = Color.LightYellow
                txtFCOtherCharges.BackColor = Color.LightYellow
                txtFCTaxAmount.BackColor = Color.LightYellow
                txtDiff.BackColor = Color.LightYellow
                txtGrossDividend.BackColor = Color.LightYellow
                txtTaxExemp.BackColor = Color.LightYellow
                txtDividendTax.BackColor = Color.LightYellow

                txtTranID.Enabled = False

                ' The same positive-value test is repeated for the enabled flag so it matches the
                ' colour set above; txtSCTaxAmount at "12.5" ends blue and enabled, at "0" yellow
                ' and disabled. Both tests read the same text, which nothing in between changes,
                ' so they agree.
                If CDbl(txtSCGrossProceed.Text) > 0 Then
                    txtSCGrossProceed.Enabled = True
                Else
                    txtSCGrossProceed.Enabled = False
                End If

                If CDbl(txtSCNetProceed.Text) > 0 Then
                    txtSCNetProceed.Enabled = True
                Else
                    txtSCNetProceed.Enabled = False
                End If


                If CDbl(txtSCTaxGrossProceed.Text) > 0 Then
                    txtSCTaxGrossProceed.Enabled = True
                Else
                    txtSCTaxGrossProceed.Enabled = False
                End If

                If CDbl(txtSCTaxExempGrossProceed.Text) > 0 Then
                    txtSCTaxExempGrossProceed.Enabled = True
                Else
                    txtSCTaxExempGrossProceed.Enabled = False
                End If

                If CDbl(txtSCOtherCharges.Text) > 0 Then
                    txtSCOtherCharges.Enabled = True
                Else
                    txtSCOtherCharges.Enabled = False
                End If

                If CDbl(txtSCTaxAmount.Text) > 0 Then
                    txtSCTaxAmount.Enabled = True
                Else
                    txtSCTaxAmount.Enabled = False
                End If

                If CDbl(txtSCIncPur.Text) > 0 Then
                    txtSCIncPur.Enabled = True
                Else
                    txtSCIncPur.Enabled = False
                End If

                txtCummFV.Enabled = True


                ' Every box here was coloured yellow above, and each is disabled to match.
                txtExchangeRate.Enabled = False
                txtFCGrossProceed.Enabled = False
                txtFCNetProceed.Enabled = False
                txtFCTaxGrossProceed.Enabled = False
                txtFCTaxExempGrossProceed.Enabled = False
                txtFCOtherCharges.Enabled = False
                txtFCTaxAmount.Enabled = False
                txtFCIncPur.Enabled = False
                txtDiff.Enabled = False
                txtGrossDividend.Enabled = False
                txtTaxExemp.Enabled = False
                txtDividendTax.Enabled = False
                txtRemarks.Enabled = True

        End Select

        ' Add label for Stocklending
        Select Case cmbProductType.Text
            ' Captions are set for any mode; with a product type other than these three they keep
            ' their previous text. BND blanks the captions that EQT uses for taxable gross,
            ' tax-exempt gross, other charges and tax amount on the local-currency side, the same
            ' boxes mode 2 locks for BND.
            Case "BND"
                LabelControl5.Text = MYLanguage.Lbl_SCGrossProceed
                LabelControl7.Text = ""
                LabelControl8.Text = ""
                LabelControl11.Text = ""
                LabelControl12.Text = ""
                LabelControl13.Text = MYLanguage.Lbl_ExchangeRate
                LabelControl14.Text = MYLanguage.Lbl_FCGrossProceed
                LabelControl15.Text = MYLanguage.Lbl_FCNetProceed
                LabelControl16.Text = MYLanguage.Lbl_FCTaxableGrossProceed
                LabelControl17.Text = ""
                ' In BND the two caption slots that EQT fills with the foreign-currency other
                ' charges and tax amount captions show Lbl_FXGnL and Lbl_PreAcq instead.
                LabelControl18.Text = MYLanguage.Lbl_FXGnL
                LabelControl19.Text = MYLanguage.Lbl_PreAcq

                ' The IncPur captions are filled only for EQT and are blank for BND and SBL.
                lblSCIncPur.Text = ""
                lblFCIncPur.Text = ""
            ' EQT shows the full set of local- and foreign-currency captions, each taken from
            ' MYLanguage.
            Case "EQT"
                LabelControl5.Text = MYLanguage.Lbl_SCGrossProceed
                LabelControl7.Text = MYLanguage.Lbl_SCTaxableGrossProceed
                LabelControl8.Text = MYLanguage.Lbl_SCTaxExempGrossProceed
                LabelControl11.Text = MYLanguage.Lbl_SCOtherCharges
                LabelControl12.Text = MYLanguage.Lbl_SCTaxAmount
                LabelControl13.Text = MYLanguage.Lbl_ExchangeRate
                LabelControl14.Text = MYLanguage.Lbl_FCGrossProceed
                LabelControl15.Text = MYLanguage.Lbl_FCNetProceed
                LabelControl16.Text = MYLanguage.Lbl_FCTaxableGrossProceed
                LabelControl17.Text = MYLanguage.Lbl_FCTaxExempGrossProceed
                LabelControl18.Text = MYLanguage.Lbl_FCOtherCharges
                LabelControl19.Text = MYLanguage.Lbl_FCTaxAmount

                lblSCIncPur.Text = MYLanguage.Lbl_SCIncPur
                lblFCIncPur.Text = MYLanguage.Lbl_FCIncPur
            ' SBL blanks most captions, every foreign-currency one among them, and relabels the
            ' three slots EQT uses for tax-exempt gross, other charges and tax amount.
            Case "SBL"
                LabelControl5.Text = ""
                LabelControl17.Text = ""
                LabelControl18.Text = ""
                LabelControl19.Text = ""

                LabelControl7.Text = ""
                ' These three captions are fixed English strings rather than MYLanguage entries,
                ' so they stay the same in every language. Agent Fee and GST Amount land in the
                ' slots EQT uses for the other charges and tax amount boxes, the two boxes SBL
                ' leaves editable in mode 2.
                LabelControl8.Text = "Total Billing:"
                LabelControl11.Text = "Agent Fee:"
                LabelControl12.Text = "GST Amount:"

                LabelControl13.Text = ""
                LabelControl14.Text = ""
                LabelControl15.Text = ""
                LabelControl16.Text = ""

                lblSCIncPur.Text = ""
                lblFCIncPur.Text = ""
        End Select
    End Sub
End Class
