' Handles the charge, commission and compliance side of the fund order entry control. The
' order-mode and full-redemption toggles enable or disable the proceeds and unit editors, and mode
' changes and campaign focus loss call CalcCharges. CalcCharges fetches rates from the service
' into shared amount fields, then CalcOthers pushes those fields into the editors and derives the
' net amount and effective rates. The reCalOnOff and bCalc flags stop these paths re-entering each
' other. ComplianceCheck fills DTBreach, and PopulateBreachDesc lists it and sets sBreachID.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenCommonLib.Common
Imports FendarenMultilingual.LanguageTranslator
Imports FendarenCommonLib.Global_Constants
Imports FendarenControls.Functions
Imports FendarenControls

Partial Public Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Both order editors are zeroed before any check, so toggling either way starts from a blank
    ''' amount. Unchecking restores the same enablement that RGInvestMode_SelectedIndexChanged sets:
    ''' index 0 edits proceeds, any other index edits units.
    ''' </summary>
    Private Sub chkFullRedeem_CheckedChanged(sender As Object, e As EventArgs) Handles chkFullRedeem.CheckedChanged
        Try
            Me.calcOrderUnits.Value = 0
            Me.calcProceed.Value = 0

            If chkFullRedeem.Checked = True Then
                ' Only rejected when units and value are both zero; either one being non-zero
                ' allows full redemption. Unticking the box here raises this handler again with
                ' Checked False, which re-enables the editor for the current mode.
                If dCheckTotalUnit = 0 And dCheckTotalValue = 0 Then
                    MessageBox.Show("Total Units and Value available is 0!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    chkFullRedeem.Checked = False
                    Exit Sub
                Else
                    Me.calcOrderUnits.Enabled = False
                    Me.calcProceed.Enabled = False
                End If
            Else
                If RGInvestMode.SelectedIndex = 0 Then
                    Me.calcOrderUnits.Enabled = False
                    Me.calcProceed.Enabled = True
                Else
                    Me.calcOrderUnits.Enabled = True
                    Me.calcProceed.Enabled = False
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calcUpfChargeAmt_EditValueChanged(sender As Object, e As EventArgs) Handles calcUpfChargeAmt.EditValueChanged
        Try
            ' Runs only while reCalOnOff is set; CalcCharges clears it while writing the amount it
            ' fetched, so that write does not loop back into a tax recalculation.
            If reCalOnOff Then
                ' bCalc is held False across the recalculation, so CalcCharges and ComplianceCheck
                ' skip their service calls if reached meanwhile, then it is restored.
                bCalc = False
                dUpFrontAmount = Me.calcUpfChargeAmt.Value
                ' Tax is recomputed from the manually entered amount before CalcOthers copies
                ' dUpfrontGST and the other fields back into the editors.
                CalcTax()
                CalcOthers()
                bCalc = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RGInvestMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RGInvestMode.SelectedIndexChanged
        Try
            ' Index 0 is proceeds-driven: units are cleared and disabled. Other indexes are
            ' units-driven: dProceed and both editors are cleared. Either way, charges are
            ' recalculated from the reset values.
            If sender.selectedindex = 0 Then
                Me.calcProceed.Enabled = True
                Me.calcOrderUnits.Enabled = False
                dOrderUnit = 0
                Me.calcOrderUnits.Value = 0
                CalcCharges()
            Else
                Me.calcOrderUnits.Enabled = True
                Me.calcProceed.Enabled = False
                dProceed = 0
                Me.calcOrderUnits.Value = 0
                Me.calcProceed.Value = 0
                CalcCharges()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnEReset_Click(sender As Object, e As EventArgs) Handles btnEReset.Click
        Try
            InitialiseEnquiry()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvOrderList_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvOrderList.RowStyle
        Try
            ' Remark 'N' rows are tinted azure and 'E' rows yellow; any other value keeps the
            ' default appearance.
            If gvOrderList.GetRowCellValue(e.RowHandle, "Remark") = "N" Then
                e.Appearance.BackColor = Color.Azure
            ElseIf gvOrderList.GetRowCellValue(e.RowHandle, "Remark") = "E" Then
                e.Appearance.BackColor = Color.Yellow
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub txtOrderID_EditValueChanged(sender As Object, e As EventArgs) Handles txtOrderID.EditValueChanged
        Try
            lblOrderID.Text = "Order ID: " & txtOrderID.Text
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub txtChequeNo_EditValueChanged(sender As Object, e As EventArgs) Handles txtChequeNo.EditValueChanged
        Try
            ' Any value is copied to the enquiry cheque field, but an empty or 'N/A' value also
            ' zeroes the enquiry totals.
            If sender.text <> "N/A" And sender.text <> "" Then
                txtEChequeNo.Text = txtChequeNo.Text
            Else
                txtEChequeNo.Text = txtChequeNo.Text
                calcETotalAmount.Value = 0
                calcETotalUnits.Value = 0
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            Dim dvalue As Double
            Dim dQty As Double
            ' GetAmountByChequeNo fills dQty and dvalue through its arguments; the Double results
            ' are converted to Decimal for the calc editors.
            GetAmountByChequeNo(txtEChequeNo.Text, dQty, dvalue)
            calcETotalAmount.Value = CDec(dvalue)
            calcETotalUnits.Value = CDec(dQty)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fetches charge and commission figures for the current fund, agent, account, campaign and
    ''' value date and stores them in shared fields; v_bOvr and the upfront rate editor value go
    ''' through to the service. Nothing happens unless all four codes are non-empty and bCalc is
    ''' True.
    ''' </summary>
    Private Sub CalcCharges(Optional ByVal v_bOvr As Boolean = False)
        Try
            If sFundCode <> "" And sAgentcode <> "" And sAccountcode <> "" And cmbCampaignCode.EditValue <> "" And bCalc Then
                Dim DT As New DataTable
                ' Cleared before the editors are written, so calcUpfChargeAmt_EditValueChanged
                ' does not recompute tax over the fetched figures. It is set again only after
                ' CalcOthers, so if an exception is thrown in between it stays False.
                reCalOnOff = False
                ' Math.Abs prices a negative dProceed the same as a positive one; transaction
                ' index 0 maps to 'UP' and anything else to 'US'.
                DT = FendarenServices.RadarUTFService.GetUTFCommisionChargesRate(dtpValueDate.EditValue, sFundCode, sAgentcode, sAccountcode, cmbCampaignCode.EditValue, Math.Abs(dProceed), IIf(cmbTrnCode.SelectedIndex = 0, "UP", "US"), v_bOvr, calcUpfChargeRate.Value)

                If cmbTrnCode.SelectedIndex = 0 Then 'IF UTOP
                    ' Exactly one row is expected; zero or several rows throw, and the catch hands
                    ' the exception to the presentation policy.
                    If DT.Rows.Count = 1 Then
                        ' A non-empty sErrMsg is shown as a warning, but the row's amounts are
                        ' still applied.
                        If DT.Rows(0)("sErrMsg") <> "" Then
                            MessageBox.Show(DT.Rows(0)("sErrMsg"), "Commission Chart Not Found!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                        dUpFrontAmount = DT.Rows(0)("UpfrontAmount")
                        dCpgUpFrontAmt = DT.Rows(0)("CpgUpfrontAmt")
                        dUpfrontGST = DT.Rows(0)("UpfrontTax")
                        calcUpfChargeRate.Value = DT.Rows(0)("UpfrontRate")
                        txtCpgUpFrontRate.Text = Format(DT.Rows(0)("CpfUpfrontRate"), "0.00%")
                        dCommAmount = DT.Rows(0)("CommAmount")
                        dCpgCommAmt = DT.Rows(0)("CpgCommAmt")
                        dBaseCommRate = DT.Rows(0)("CommRate")
                        txtCpgCommRate.Text = Format(DT.Rows(0)("CpgCommRate"), "0.00%")
                        ' A charge code of '0' is displayed as 'N/A'.
                        If DT.Rows(0)("ChargeCode") = "0" Then
                            txtChargeCode.Text = "N/A"
                        Else
                            txtChargeCode.Text = DT.Rows(0)("ChargeCode")
                        End If
                    Else
                        Throw New Exception("Fail to retrieve charges amount!")
                    End If
                Else 'IF UTRED
                    If DT.Rows.Count = 1 Then
                        If DT.Rows(0)("sErrMsg") <> "" Then
                            MessageBox.Show(DT.Rows(0)("sErrMsg"), "Commission Chart Not Found!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                        ' For the other transaction code only the redemption fee, its rate and its
                        ' tax are used; campaign upfront, commission amounts and rates are zeroed,
                        ' so CalcOthers totals only the fee.
                        dUpFrontAmount = DT.Rows(0)("RedeemFeeAmt")
                        dCpgUpFrontAmt = 0
                        dUpfrontGST = DT.Rows(0)("UpfrontTax")
                        calcUpfChargeRate.Value = DT.Rows(0)("RedeemRate")
                        txtCpgUpFrontRate.Text = Format(0, "0.00%")
                        dCommAmount = 0
                        dCpgCommAmt = 0
                        dBaseCommRate = 0
                        txtCpgCommRate.Text = Format(0, "0.00%")
                        txtChargeCode.Text = "N/A"
                    Else
                        Throw New Exception("Fail to retrieve charges amount!")
                    End If
                End If
                CalcOthers()
                reCalOnOff = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the fund's country, then fetches the tax rate for code 'UPF' (index 0) or 'USF' for
    ''' the value date, account and fund. It multiplies the upfront charge editor value by that rate
    ''' and rounds to 2 decimals, halves away from zero: 123.45 at 0.06 gives 7.407, stored as 7.41.
    ''' With no Try block, failures propagate to the caller.
    ''' </summary>
    Private Sub CalcTax()
        Dim sCountryID As String
        sCountryID = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", cmbFundCode.EditValue, "")
        If cmbTrnCode.SelectedIndex = 0 Then
            dUpfrontGST = Math.Round(calcUpfChargeAmt.Value * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("UPF", dtpValueDate.EditValue, sCountryID, cmbAccountCode.EditValue, cmbFundCode.EditValue, ""), 2, MidpointRounding.AwayFromZero)
        Else
            dUpfrontGST = Math.Round(calcUpfChargeAmt.Value * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("USF", dtpValueDate.EditValue, sCountryID, cmbAccountCode.EditValue, cmbFundCode.EditValue, ""), 2, MidpointRounding.AwayFromZero)
        End If
    End Sub

    ''' <summary>
    ''' GetUpFrCalMethod runs before iUpfrCalMethod is read below, where it selects the upfront rate
    ''' formula.
    ''' </summary>
    Private Sub CalcOthers()
        Try
            GetUpFrCalMethod()

            calcBaseCommAmt.Value = dCommAmount
            calcCpgCommAmt.Value = dCpgCommAmt
            calcUpfChargeAmt.Value = dUpFrontAmount
            calcCpgUpfrontAmt.Value = dCpgUpFrontAmt
            CalcUpfrontGSTAmt.Value = dUpfrontGST

            ' For index 0 every charge is taken out of the proceeds; otherwise they are added on.
            ' Example: proceeds 10,000, upfront 300, bank 10, tax 18, the rest 0, gives 9,672 for
            ' index 0 and 10,328 otherwise.
            If cmbTrnCode.SelectedIndex = 0 Then
                calcNetInvAmt.Value = dProceed - dUpFrontAmount - dCpgUpFrontAmt - dUpfrontRebate - dBankCharges - dUpfrontGST
            Else
                calcNetInvAmt.Value = dProceed + dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate + dBankCharges + dUpfrontGST
            End If

            calcTotUpfCharge.Value = dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate
            calcTotCommAmt.Value = dCommAmount + dCpgCommAmt + dCommAdj

            ' Method 0 shows upfront charges as a share of gross proceeds, any other method as a
            ' markup on proceeds net of them. Proceeds 10,000 with upfront 300 give 3.00% under
            ' method 0, otherwise 10,000/9,700 - 1 = 0.030928, rounded to 0.0309, shown as 3.09%.
            ' A zero divisor shows 0.00%.
            If iUpfrCalMethod = 0 Then
                txtActualUpfRate.Text = Format(IIf(dProceed = 0, 0, Math.Abs(Math.Round((dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate) / dProceed, 4, MidpointRounding.AwayFromZero))), "0.00%")
            Else
                txtActualUpfRate.Text = Format(IIf(dProceed - (dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate) = 0, 0, Math.Round((dProceed / (dProceed - (dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate))) - 1, 4, MidpointRounding.AwayFromZero)), "0.00%")
            End If

            txtActualCommRate.Text = Format(IIf(dProceed = 0, 0, Math.Abs(Math.Round((dCommAmount + dCpgCommAmt + dCommAdj) / dProceed, 4, MidpointRounding.AwayFromZero))), "0.00%")

            ' A non-zero dBaseCommRate from the service is shown as is; when it is zero, the rate
            ' is derived from dCommAmount over dProceed, or 0 when proceeds are zero.
            txtBaseCommRate.Text = Format(IIf(dBaseCommRate = 0, IIf(dProceed = 0, 0, Math.Abs(Math.Round(dCommAmount / dProceed, 4, MidpointRounding.AwayFromZero))), dBaseCommRate), "0.00%")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbCampaignCode_LostFocus(sender As Object, e As EventArgs) Handles cmbCampaignCode.LostFocus
        Try
            ' The campaign code is one of the rate lookup inputs, so leaving it reprices the
            ' order.
            CalcCharges()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComplianceCheck()
        ' Skipped when calculation is suspended, a code is missing or full redemption is ticked.
        ' Otherwise the limit service checks the account and fund for the transaction code, date,
        ' proceeds and units.
        If bCalc And sFundCode <> "" And sAccountcode <> "" And sAgentcode <> "" And chkFullRedeem.Checked = False Then
            DTBreach = FendarenServices.LimitEngineService.UTFComplianceCheck(sAccountcode, sFundCode, IIf(cmbTrnCode.SelectedIndex = 0, "UP", "US"), dtpValueDate.EditValue, calcProceed.EditValue, calcOrderUnits.EditValue)
            PopulateBreachDesc()
        End If
    End Sub

    Private Sub PopulateBreachDesc()
        ' Rebuilds the list with one BreachDesc per row; sBreachID becomes 'Breach' when any row
        ' came back and is empty otherwise.
        ListBreachDetails.Items.Clear()
        If DTBreach.Rows.Count > 0 Then
            sBreachID = "Breach"
            For jj As Integer = 0 To DTBreach.Rows.Count - 1
                ListBreachDetails.Items.Add(DTBreach(jj)("BreachDesc"))
            Next
        Else
            sBreachID = ""
        End If
    End Sub

    Delegate Sub EditorSelectAllProc(ByVal c As Control)
    ''' <summary>
    ''' Selects all text in the editor's first child control, which must be a TextBox or the cast
    ''' throws.
    ''' </summary>
    Private Sub EditorSelectAll(ByVal c As Control)
        CType(c.Controls(0), TextBox).SelectAll()
    End Sub

    Private Sub calcEdit_Enter(sender As Object, e As EventArgs) Handles calcUpfChargeRate.Enter, calcCpgCommAmt.Enter, calcCpgUpfrontAmt.Enter, CalcUpfrontGSTAmt.Enter, calcNetInvAmt.Enter, calcProceed.Enter, calcOrderUnits.Enter, calcOrderPrice.Enter, calcCommAdj.Enter, calcUpfRebate.Enter, calcBankCharges.Enter, calcBaseCommAmt.Enter, calcUpfChargeAmt.Enter
        ' BeginInvoke queues the call on the control's message loop, so the select-all runs after
        ' this Enter handler has returned.
        BeginInvoke(New EditorSelectAllProc(AddressOf EditorSelectAll), CType(sender, Control))
    End Sub
End Class
