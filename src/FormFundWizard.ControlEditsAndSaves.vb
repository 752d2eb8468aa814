' Handlers for the fund wizard's editors and its save helpers. Dependent combos reset or copy
' values when their parent changes. Numeric text boxes are checked when they change or lose focus.
' The GL prefix is checked against the service for duplicates. Changes to the UT flag, multi-class
' type and base fund are guarded against existing multi-class SDF rows, using iUTclick and
' iUPclick so that values put back by code skip the base-fund checks. Init must run before the
' form is used: it fills the charges list and sets defaults before any fund is loaded over them.
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports ObreRo.MainMdl
Imports FendarenServiceRef
Imports FendarenCommonLib.MiscFunc
Imports FendarenCommonLib.ExceptionHandling
Imports DevExpress.XtraEditors.Controls

Partial Class FormFundWizard
    Inherits XtraForm

    Private Sub cmbCountry_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCountry.EditValueChanged
        ' When user change Country, need reset the City and State field
        Try
            ' City and State depend on Country, so both are cleared to keep an old city or state
            ' from staying with a new country.
            CmbCity.SetMyValue("")
            CmbState.SetMyValue("")

        Catch ex As Exception
            ' The same pattern is used in every handler here: the exception goes to the
            ' "PresentationPolicy" policy and is rethrown only when HandleException returns True.
            ' Otherwise it is swallowed and the handler simply stops.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmbState_EditValueChanged(sender As Object, e As EventArgs) Handles CmbState.EditValueChanged
        ' When user change State, need reset the city 
        Try
            ' Only the city depends on the state, so only the city is cleared; the country stays
            ' as it is.
            CmbCity.SetMyValue("")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub txtMaxPriceFall_EditValueChanged(sender As Object, e As EventArgs) Handles txtMaxPriceFall.EditValueChanged
        'Need to add negtive before the input value
        Try
            ' This runs on every edit-value change, not on leaving the field. Empty text is
            ' allowed and left unchecked.
            If txtMaxPriceFall.Text <> "" Then
                If Not IsNumeric(txtMaxPriceFall.Text) Then
                    MessageBox.Show("Max Price Fall value must be in number. ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' The text is known to be non-empty here, so Substring(0, 1) is safe. For
                    ' example, "5" becomes "-5", while "-5" is left alone. If the assignment
                    ' raises this event again, the leading minus stops a second prefix from being
                    ' added.
                    If txtMaxPriceFall.Text.Substring(0, 1) <> "-" Then
                        txtMaxPriceFall.Text = "-" & txtMaxPriceFall.Text
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub txtMaxPriceRise_Leave(sender As Object, e As EventArgs) Handles txtMaxPriceRise.Leave
        ' Unlike the price-fall field, this runs on Leave. A non-numeric value is reported but
        ' left in the box.
        Try
            If txtMaxPriceRise.Text <> "" Then
                If Not IsNumeric(txtMaxPriceRise.Text) Then
                    MessageBox.Show("Max Price Rise value must be in number. ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' The sign is dropped, so the rise is always stored as positive: "-2.5" gives
                    ' CDec -2.5, Abs gives 2.5, and the text becomes "2.5".
                    txtMaxPriceRise.Text = CStr(Math.Abs(CDec(txtMaxPriceRise.Text)))
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub txtFundPaidUpCapital_Leave(sender As Object, e As EventArgs) Handles txtFundPaidUpCapital.Leave
        'Check number format in SDF
        Try
            ' The next four Leave handlers only warn. They do not clear the text or keep focus, so
            ' a bad value can stay until it is saved.
            If txtFundPaidUpCapital.Text <> "" Then
                If Not IsNumeric(txtFundPaidUpCapital.Text) Then
                    MessageBox.Show("Fund Paid Up Capital value must be in number. ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub txtUPSettleLef_Leave(sender As Object, e As EventArgs) Handles txtUPCapSettLef.Leave
        'Check number format in SDF
        Try
            If txtUPCapSettLef.Text <> "" Then
                If Not IsNumeric(txtUPCapSettLef.Text) Then
                    MessageBox.Show("UP Cap. Settle Leg value must be in number. ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub txtBondInternalLimit_Leave(sender As Object, e As EventArgs) Handles txtBondInternalLimit.Leave
        'Check number format in SDF
        Try
            If txtBondInternalLimit.Text <> "" Then
                If Not IsNumeric(txtBondInternalLimit.Text) Then
                    MessageBox.Show("Bond Internal Limit value must be in number. ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub txtFundSortingIndex_Leave(sender As Object, e As EventArgs) Handles txtFundSortingIndex.Leave
        'Check number format in SDF
        Try
            If txtFundSortingIndex.Text <> "" Then
                If Not IsNumeric(txtFundSortingIndex.Text) Then
                    MessageBox.Show("Fund Sorting Index value must be in number. ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub txtFundGLPrefix_Validated(sender As Object, e As EventArgs) Handles txtFundGLPrefix.Validated
        Dim _adsSDFTran As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
        Dim _acFundCode As String
        Try
            ' A prefix with a dash is rejected before any service call, and lblPrefixCheck is left
            ' as it was.
            If txtFundGLPrefix.Text.Contains("-") Then
                MessageBox.Show("Fund Prefix can't contains dash('-').")
            Else
                ' The lookup also runs when the prefix is empty. Only the first returned row is
                ' looked at.
                _adsSDFTran = FendarenServices.SDFTranService.GetFundByFundPrefix(txtFundGLPrefix.Text)
                lblPrefixCheck.Visible = True
                If _adsSDFTran.Count > 0 Then
                    _acFundCode = _adsSDFTran(0).qFundCode
                    ' A prefix already owned by a different fund code is always a duplicate, and
                    ' focus goes back to the prefix box.
                    If txtFundCode.Text <> _acFundCode Then
                        lblPrefixCheck.Text = MYLanguage.Str_DupFundPref
                        lblPrefixCheck.ForeColor = Color.Red
                        Me.lblPrefixCheck.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_No
                        txtFundGLPrefix.Focus()
                    ElseIf txtFundCode.Enabled = False Then
                        lblPrefixCheck.Text = MYLanguage.Str_Available
                        lblPrefixCheck.ForeColor = Color.Green
                        Me.lblPrefixCheck.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
                    Else
                        ' The same fund code owns the prefix, but the code box is still enabled,
                        ' so it is still flagged as a duplicate.
                        lblPrefixCheck.Text = MYLanguage.Str_DupFundPref
                        lblPrefixCheck.ForeColor = Color.Red
                        Me.lblPrefixCheck.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_No
                        txtFundGLPrefix.Focus()
                    End If

                Else
                    ' No fund uses this prefix, so it is shown as available.
                    lblPrefixCheck.Text = MYLanguage.Str_Available
                    lblPrefixCheck.ForeColor = Color.Green
                    Me.lblPrefixCheck.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnImpRatio_Click(sender As Object, e As EventArgs) Handles btnImpRatio.Click
        Dim _frmImpRatio As FormImpureRatio
        Dim _acFundCode As String
        Dim _acCalledFrom As String

        ' There is no Try block here. FormImpureRatio receives the current fund code, which may be
        ' empty, along with the caller tag "FundWizard", and is shown modally.
        _acFundCode = txtFundCode.Text
        _acCalledFrom = "FundWizard"
        _frmImpRatio = New FormImpureRatio(_acFundCode, _acCalledFrom)
        _frmImpRatio.ShowDialog()
    End Sub
    Private Sub CmbIncPurificationFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIncPurificationFlag.SelectedIndexChanged

        ' The impure-ratio button is usable only while the purification flag is Yes. Every other
        ' index disables it.
        If CmbIncPurificationFlag.SelectedIndex = FlagPurificationFlag.Yes Then
            btnImpRatio.Enabled = True
        Else
            btnImpRatio.Enabled = False
        End If

    End Sub
    Private Sub CmbCurCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCurCode.EditValueChanged
        Try
            ' At multi-class indexes 2, 5 and 6 the pricing currency is editable (see
            ' cmbUPMultiClassType_SelectedIndexChanged), so the user's choice is kept. At any
            ' other index it follows the fund currency.
            If Not (cmbUPMultiClassType.SelectedIndex = 2 Or cmbUPMultiClassType.SelectedIndex = 5 Or cmbUPMultiClassType.SelectedIndex = 6) Then
                CmbPricingCur.SetMyValue(CStr(CmbCurCode.EditValue))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbUTFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbUTFlag.SelectedIndexChanged
        Try
            ' Setting the UT flag to No forces the multi-class type to No and locks it.
            If CmbUTFlag.SelectedIndex = FlagUTFlag.No Then
                cmbUPMultiClassType.Enabled = False
                cmbUPMultiClassType.SelectedIndex = UPMultiClassType.No

                ' sOriBaseFund may still be Nothing; "N/A" is used so the service lookup gets a
                ' value.
                If sOriBaseFund Is Nothing Then
                    sOriBaseFund = "N/A"
                End If
                Dim dtMC As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
                dtMC = FendarenServices.UnitPricingService.GetMCSDFByFundNBaseFund(txtFundCode.Text, sOriBaseFund)
                ' Multi-class SDF rows still exist for this fund and its original base fund, so
                ' the change is refused and the original values are put back.
                If dtMC.Rows.Count <> 0 Then
                    ' iUTclick is set before CmbBaseFund is restored, so
                    ' CmbBaseFund_EditValueChanged skips its checks for this restore. Nothing in
                    ' this handler sets it back to 0.
                    iUTclick = 1
                    MessageBox.Show(MYLanguage.Str_EditUTFlagDetails, MYLanguage.Str_EditUTFlag, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CmbBaseFund.SetMyValue(sOriBaseFund)
                    cmbUPMultiClassType.SelectedIndex = sOriUPMulti
                    ' Setting the UT flag to index 1 raises this handler again.
                    CmbUTFlag.SelectedIndex = 1
                End If
            Else
                cmbUPMultiClassType.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub CmbBaseFund_EditValueChanged(sender As Object, e As EventArgs) Handles CmbBaseFund.EditValueChanged
        Try
            ' Both flags must be 0. This stops the base-fund rules from running while the UT-flag
            ' or multi-class handlers put values back.
            If iUTclick = 0 And iUPclick = 0 Then
                If CmbBaseFund.EditValue IsNot Nothing Then
                    Dim dtSDF As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
                    Dim dtMC As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
                    ' sNewBaseFund is recorded even when the value is blank or "N/A", and those
                    ' values skip the checks below.
                    sNewBaseFund = CmbBaseFund.EditValue.ToString

                    If CmbBaseFund.Text <> "" And CmbBaseFund.Text <> "N/A" And CmbBaseFund.EditValue IsNot Nothing Then
                        ' If any multi-class SDF rows hang under this fund, a change of base fund
                        ' is refused.
                        dtMC = FendarenServices.UnitPricingService.GetMCSDFByMultiClassFund(txtFundCode.Text, "")
                        If dtMC.Rows.Count <> 0 Then
                            If sOriBaseFund <> sNewBaseFund Then
                                MessageBox.Show(MYLanguage.Str_EditBaseFundDetails, MYLanguage.Str_EditBaseFund, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                ' Putting sOriBaseFund back raises this handler again. On that
                                ' pass sOriBaseFund equals sNewBaseFund, so it stops without
                                ' another warning.
                                CmbBaseFund.SetMyValue(sOriBaseFund)
                                Exit Sub
                            End If
                        Else
                            ' Otherwise the fund currency is copied from the chosen base fund. The
                            ' base fund is editable only at multi-class index 5, where
                            ' CmbCurCode_EditValueChanged leaves the pricing currency alone.
                            dtSDF = FendarenServices.SDFTranService.GetFundByCode(CmbBaseFund.EditValue.ToString)

                            If dtSDF.Rows.Count > 0 Then
                                Dim _acCurCode As String = dtSDF(0).FundCurrency
                                CmbCurCode.SetMyValue(_acCurCode)
                            End If
                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmbUPMultiClassType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUPMultiClassType.SelectedIndexChanged
        Try
            ' The check compares the new index with iUPMultiClassType, the type in force before
            ' this change. sender is late-bound here.
            If sender.selectedindex <> iUPMultiClassType Then
                Dim _acParentFund As String = ""
                Dim dtBaseFund As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable

                ' Only a previous type of BaseFund or SubFund looks for dependent rows. For any
                ' other previous type dtBaseFund stays the new empty table, its count is 0, and no
                ' prompt appears.
                If iUPMultiClassType = UPMultiClassType.BaseFund Then
                    _acParentFund = MYLanguage.Str_BaseFund
                    dtBaseFund = FendarenServices.UnitPricingService.GetMCSDFByBaseFund(txtFundCode.Text, "")
                ElseIf iUPMultiClassType = UPMultiClassType.SubFund Then
                    _acParentFund = MYLanguage.Str_MultiClassFund
                    dtBaseFund = FendarenServices.UnitPricingService.GetMCSDFByMultiClassFund(txtFundCode.Text, "")
                End If

                If dtBaseFund.Rows.Count > 0 Then
                    Select Case MessageBox.Show(String.Format(MYLanguage.Str_MultiClassSDFRecordDetected, txtFundCode.Text, _acParentFund), MYLanguage.Hdr_RecordsDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Case Windows.Forms.DialogResult.Yes
                            If iUPMultiClassType = UPMultiClassType.BaseFund Then
                                ' On Yes the dependent rows are deleted. If the delete returns
                                ' False, no message is shown and the new index still stands.
                                If FendarenServices.UnitPricingService.DeleteMCSDFByBaseFund(txtFundCode.Text) Then
                                    MessageBox.Show(MYLanguage.Hdr_Done, MYLanguage.Hdr_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            ElseIf iUPMultiClassType = UPMultiClassType.SubFund Then
                                If FendarenServices.UnitPricingService.DeleteMCSDFByMultiClassFund(txtFundCode.Text) Then
                                    MessageBox.Show(MYLanguage.Hdr_Done, MYLanguage.Hdr_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            End If
                        Case Else
                            ' On No the old index is put back. That raises this handler again with
                            ' an equal index, so the prompt is skipped the second time.
                            cmbUPMultiClassType.SelectedIndex = iUPMultiClassType
                    End Select
                End If
            End If

            ' Pricing currency is editable only at indexes 2, 5 and 6. Otherwise it is locked and
            ' copied from the fund currency.
            If cmbUPMultiClassType.SelectedIndex = 2 Or cmbUPMultiClassType.SelectedIndex = 5 Or cmbUPMultiClassType.SelectedIndex = 6 Then
                CmbPricingCur.Enabled = True
            Else
                CmbPricingCur.Enabled = False
                CmbPricingCur.SetMyValue(CStr(CmbCurCode.EditValue))
            End If

            ' A base fund applies only at index 5. Any other index locks the combo and sets it to
            ' "N/A".
            If cmbUPMultiClassType.SelectedIndex = 5 Then
                CmbBaseFund.Enabled = True
            Else
                CmbBaseFund.Enabled = False
                CmbBaseFund.SetMyValue("N/A")
            End If

            ' Leaving index 5 while rows still link this fund to its original base fund is
            ' refused. iUPclick is set so that restoring the base fund skips
            ' CmbBaseFund_EditValueChanged.
            If sOriUPMulti = 5 And cmbUPMultiClassType.SelectedIndex <> 5 Then
                Dim dtDupMC As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
                dtDupMC = FendarenServices.UnitPricingService.GetMCSDFByFundNBaseFund(txtFundCode.Text, sOriBaseFund)
                If dtDupMC.Rows.Count <> 0 Then
                    iUPclick = 1
                    MessageBox.Show(MYLanguage.Str_EditUPMultiClassDetails, MYLanguage.Str_EditUPMultiClass, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cmbUPMultiClassType.SelectedIndex = sOriUPMulti
                    CmbBaseFund.SetMyValue(sOriBaseFund)
                End If
            End If
        Catch ex As Exception
            ' On any failure the index goes back to the previous type before the policy decides
            ' whether to rethrow.
            cmbUPMultiClassType.SelectedIndex = iUPMultiClassType
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub CmbShadow_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbShadow.SelectedIndexChanged
        Try
            ' A mirror fund is needed only when shadow is Yes. Index 0 or 2 clears it to "N/A" and
            ' locks it. Any other index leaves the combo as it is.
            Select Case CmbShadow.SelectedIndex
                Case 0, 2 'N/A or No
                    CmbMirrorFund.Enabled = False
                    CmbMirrorFund.SetMyValue("N/A")
                Case 1 'Yes
                    CmbMirrorFund.Enabled = True
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub Init(Optional FundCode As String = "")
        Try
            ' The order matters: the charges list and defaults are set up first, so LoadByCode can
            ' overwrite them with the stored fund.
            Me.FillCmbCharges()
            Me.SetDefaultValue()
            ' An empty code leaves the form as a new fund with only the defaults, and
            ' CurrentFundCode is not changed.
            If FundCode <> "" Then
                CurrentFundCode = FundCode
                Me.LoadByCode(FundCode)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SetDefaultValue()
        Try
            ' All financial-year dates start at today's date.
            dtFinanceYearEnd.DateTime = DateTime.Now
            dtFinanceYearStart.DateTime = DateTime.Now

            dtNormalFinancialYearEnd.DateTime = DateTime.Now

            ' The inactive, last-close and account-registration dates start at a fixed far-future
            ' date rather than today.
            dtInactiveDate.DateTime = CDate("01-Jan-3000")
            dtLastAccCloseDate.DateTime = CDate("01-Jan-3000")

            CmbFundCAT.SetMyValue("N/A")
            DtAccountRegDate.DateTime = CDate("01-Jan-3000")

            CmbIndividualInstitutionRank.SetMyValue("N/A")
            CmbDistributionChannel.SetMyValue("N/A")

            ChkWholesaleFlag.Checked = False
            TxtDormantAlert.Text = "N"
            CmbNetWorthMillion.SetMyValue("N/A")
            CmbTimeHorizon.SetMyValue("N/A")
            CmbRiskAppetite.SetMyValue("N/A")
            CmbCashflow.SetMyValue("N/A")
            ChkEPFFlag.Checked = False
            TxtEPFInvestmentCode.Text = "N/A"

            ChkWrapFlag.Checked = False
            CmbWrapFee.SetMyValue("N/A")

            ChkPRSFlag.Checked = False
            TxtPRSMainFund.Text = "N/A"
            ' The PRS main fund starts as "N/A" and locked, to match the unchecked PRS flag.
            TxtPRSMainFund.Enabled = False
            TxtPPAAccountNo.Text = ""

            CmbDiscretionaryFlag.SelectedIndex = FlagDiscretionary.No
            CmbCommissionCat.SetMyValue("N/A")
            ' Force-sell is the only check box here that starts checked.
            ChkForceSell.Checked = True

            'Tab 8
            TxtTINNo.Text = ""
            txtRegNo.Text = ""
            txtSSTNo.Text = ""
            CmbMSIC.SetMyValue("")
            CmbClassification.SetMyValue("")
            CmbTaxType.SetMyValue("")
            CmbIdentity.SetMyValue("")

            'tab 9
            CmbWithdrawalFlag.SelectedIndex = FlagWithdrawalFlag.No

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub SaveMultiClass()
        Try
            Dim dtBaseFund As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
            Dim dtMC As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
            ' A multi-class link is added only for type index 5 with a real base fund and a
            ' non-empty fund code. If EditValue is Nothing, ToString throws and control passes to
            ' the catch below.
            If cmbUPMultiClassType.SelectedIndex = 5 Then
                If Not CmbBaseFund.EditValue.ToString = "" And Not CmbBaseFund.EditValue.ToString = "N/A" And txtFundCode.Text <> "" Then
                    FendarenServices.UnitPricingService.AddMultiClass(txtFundCode.Text, CmbBaseFund.EditValue.ToString)
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SaveFundCharge()
        Try
            ' Each listed charge is added when checked and deleted when not, so after the loop the
            ' saved charges match the checklist. If a call fails partway, the items before it stay
            ' applied.
            For i As Integer = 0 To CmbCharges.Items.Count - 1

                If CmbCharges.Items(i).CheckState = CheckState.Checked Then
                    FendarenServices.SDFSystemService.AddFundCharge(txtFundCode.Text, CStr(CmbCharges.Items(i).Value))
                Else
                    FendarenServices.SDFSystemService.DelFundCharge(txtFundCode.Text, CStr(CmbCharges.Items(i).Value))
                End If
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
