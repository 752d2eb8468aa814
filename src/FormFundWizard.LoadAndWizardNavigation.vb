' Fills the fund wizard form from back-end service data and steers the wizard's page moves.
' LoadByCode reads one fund row into the form's controls and then calls LoadFundCharge and
' LoadFundExtension for the same code. LoadFundCharge ticks items in the charges list, so
' FillCmbCharges must have filled that list first. The three wizard handlers share the counter i:
' Next and Back reset it to 0, and SelectedPageChanging lets a page change through only while it
' is below 1. Every method passes its exceptions to the "PresentationPolicy" handler and rethrows
' only when that handler returns True.
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList

Imports DevExpress.XtraPivotGrid
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_PRSMast
Imports System.Windows

Partial Public Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Shared"
    ''' <summary>
    ''' Handles text typed into a combo that is not yet in its list: it reloads the combo for that
    ''' text through LoadCMB and then opens its drop-down.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty typed text does nothing, so no reload or popup happens.
            If sender.Text <> Nothing Then
                ' The name is upper-cased before matching, so a control named "cmbState" still
                ' falls into the "CMBSTATE" branch.
                Select Case UCase(sender.Name)
                    Case "CMBSTATE"
                        ' A state lookup depends on the chosen country, so it is refused with a
                        ' warning until CmbCountry has a value.
                        If CmbCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case "CMBCITY"
                        ' Cities likewise need a chosen state first; the check does not look at
                        ' the country.
                        If CmbState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    ' Any other combo wired to this handler reloads straight away, with no
                    ' prerequisite check.
                    Case Else
                        LoadCMB(sender, sender.text)
                        sender.ShowPopup()
                End Select
            End If
        Catch ex As Exception
            ' The policy decides whether the error is rethrown to the caller or swallowed after
            ' handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends one unchecked item to CmbCharges for each charge code returned by the service;
    ''' LoadFundCharge later ticks some of these items for a fund.
    ''' </summary>
    Private Sub FillCmbCharges()
        Try
            Dim dtSysCharges As New FendarenServiceRef.RS_SDFSystem.dsSDFSystem.BoAAAChargesCodeDataTable

            ' The service result replaces the empty table created on the line above.
            dtSysCharges = FendarenServices.SDFSystemService.GetChargesCode()

            ' Items are only added here and never cleared, so calling this twice would list each
            ' charge code twice.
            For i As Integer = 0 To dtSysCharges.Count - 1
                ' The item value is the bare charge type and the shown text adds the description;
                ' for example, type "MF" with description "Fee" shows "MF ( Fee ) ", and matching
                ' in LoadFundCharge uses the value.
                CmbCharges.Items.Add(dtSysCharges(i).qChargesType, (dtSysCharges(i).qChargesType & " ( " & dtSysCharges(i).Description & " ) ") _
                , CheckState.Unchecked, True)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first fund row returned for Code into the wizard's controls, then loads that
    ''' fund's charges and extension data.
    ''' </summary>
    Private Sub LoadByCode(ByVal Code As String)
        Try

            Dim dt As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
            dt = FendarenServices.SDFTranService.GetFundByCode(Code)

            ' If the service returns no row, no control changes and the charge and extension loads
            ' are skipped.
            If dt.Count > 0 Then
                txtAddress.EditValue = dt(0).Address.ToString
                CmbADI.SetMyValue(dt(0).ADI.ToString)
                txtADINumber.EditValue = dt(0).ADINo.ToString
                txtBondInternalLimit.EditValue = dt(0).BndInLimit.ToString
                ' SelectedIndex assignments use the stored number directly as the list position,
                ' so these values must fit the order of items in each combo.
                CmbBondMonitorFlag.SelectedIndex = dt(0).BndMonitorFlag
                CmbBNDSource.EditValue = dt(0).BNDSource.ToString
                CmbBondProcess.SelectedIndex = dt(0).BondProcess
                CmbEQTProcess.SelectedIndex = dt(0).EQTProcess
                txtContactPerson.EditValue = dt(0).ContactPerson.ToString
                txtCreditLimit.EditValue = dt(0).CreditLimit.ToString
                TxtEmail2.EditValue = dt(0).Email.ToString
                CmbEquityMonitorFlag.SelectedIndex = dt(0).EqtMonitorFlag
                CmbEQTSource.EditValue = dt(0).EQTSource
                CmbDEVSource.EditValue = dt(0).DEVSource
                CmbFWDValuMethod.SelectedIndex = dt(0).FWDValuMethod
                txtExternalBankAccNo.EditValue = dt(0).ExtBnkAcc.ToString
                txtFax.EditValue = (Trim(dt(0).Fax.ToString))
                dtFinanceYearEnd.DateTime = dt(0).FinanceYrEnd
                dtFinanceYearStart.DateTime = dt(0).FinanceYrStart
                CmbForeignFlag.SelectedIndex = dt(0).ForeignFlag
                CmbWithdrawalFlag.SelectedIndex = dt(0).WithdrawalFlag
                CmbForignLiquidityCurrency.SetMyValue(dt(0).ForeignLiquidityCurr.ToString)
                CmbCurCode.SetMyValue(dt(0).FundCurrency)
                CmbFundCycle.SetMyValue(dt(0).FundCycle.ToString)
                txtFundDescription.EditValue = dt(0).FundDesc.ToString
                txtFundName.EditValue = dt(0).FundName.ToString
                txtFundPaidUpCapital.EditValue = dt(0).FundPaidUpCapital.ToString
                txtFundGLPrefix.EditValue = dt(0).FundPrefix.ToString
                txtFundGLPrefixMap.EditValue = dt(0).FundPrefixMap.ToString
                txtFundSortingIndex.EditValue = dt(0).FundSortIndex.ToString
                CmbFXSource.EditValue = dt(0).FXSource.ToString
                txtHiddenAddress1.EditValue = dt(0).HiddenAdd1.ToString
                txtHiddenAddress2.EditValue = dt(0).HiddenAdd2.ToString
                txtHiddenAddress3.EditValue = dt(0).HiddenAdd3.ToString
                txtHiddenName1.EditValue = dt(0).HiddenName1.ToString
                txtHiddenName2.EditValue = dt(0).HiddenName2.ToString
                txtIC.EditValue = dt(0).IC.ToString
                ' A stored Inactive of 0 leaves the box unchecked, and any other number checks it.
                If dt(0).Inactive = 0 Then
                    ChkDeclareInactive.Checked = False
                Else
                    ChkDeclareInactive.Checked = True
                End If
                CmbIslamicFund.SelectedIndex = dt(0).Islamic
                txtKWSPCode.EditValue = dt(0).KWSPCode.ToString
                CmbLimitGroup.SelectedIndex = dt(0).LimitGrp
                CmbManagementFee.SetMyValue(dt(0).ManagementFee.ToString)
                txtMaxTenor.EditValue = dt(0).MaxTenor.ToString
                ChkMGSCash.Checked = dt(0).MgsFlag
                dtNormalFinancialYearEnd.DateTime = dt(0).NomFinanceYrEnd
                dtInactiveDate.DateTime = dt(0).InactiveDate
                CmbPaymentEntityFor.SetMyValue(dt(0).PaymentEntityFor.ToString)
                CmbPaymentEntityLoc.SetMyValue(dt(0).PaymentEntityLoc.ToString)
                ChkPayManagementFee.Checked = dt(0).PayMgtFeeFlag
                ChkPayOtherFee.Checked = dt(0).PayOthFeeFlag
                CmbPlaceFlag.SelectedIndex = dt(0).PlaceFlag
                txtPostalCode.EditValue = (Trim(dt(0).PostCode.ToString))
                txtPrintCashFlag.EditValue = dt(0).PrintPageFlag.ToString
                CmbFundCDSAccount.SetMyValue(dt(0).qCDSAcc.ToString)
                CmbCountry.SetMyValue(dt(0).qCountry.ToString)
                CmbState.SetMyValue(dt(0).qState.ToString)
                CmbCity.SetMyValue(dt(0).qCity.ToString)
                CmbCompanyID.SetMyValue(dt(0).qCompanyID.ToString)
                CmbFundCustodian.SetMyValue(dt(0).qCPCode.ToString)
                CmbMirrorFund.SetMyValue(dt(0).MirrorMstFund.ToString)
                CmbCashCPGroup.SetMyValue(dt(0).qCshCPGroup.ToString)
                txtFundCode.EditValue = dt(0).qFundCode.ToString
                CmbFundType.SetMyValue(dt(0).qFundType.ToString)
                CmbInvType.SetMyValue(dt(0).qInvType.ToString)
                CmbCshInvType.SetMyValue(dt(0).qCshInvType.ToString)
                CmbBndInvType.setmyvalue(dt(0).qBndInvType.tostring)
                CmbEqtInvType.setmyvalue(dt(0).qEqtInvType.tostring)
                CmbIndexBenchMark.SetMyValue(dt(0).qIndexBenchmark.ToString)
                ' Rates are stored as fractions and shown as percentages; for example, a benchmark
                ' plus of 0.05 is shown as "5".
                txtIndexBenchMark.EditValue = (dt(0).qIndexBenchmarkPlus * 100).ToString
                CmbFundManager.SetMyValue(dt(0).qManagerCode.ToString)

                CmbSMFIslamic.SelectedIndex = dt(0).SMFIslamic
                CmbSpecialValuation.SelectedIndex = dt(0).SpecialValuation
                CmbStampDutyFlag.SelectedIndex = dt(0).StampDutyFlag
                txtTel.EditValue = (Trim(dt(0).Tel.ToString))
                CmbTrusteeFee.SetMyValue(dt(0).TrusteeFee.ToString)
                CmbUTFlag.SelectedIndex = dt(0).UTFlag
                CmbValuationMethod.SelectedIndex = dt(0).ValuationMethod
                txtWebsite.EditValue = dt(0).Website.ToString
                ' The same scaling applies to both day limits, so a stored 0.25 shows as "25".
                txt31DayLimit.EditValue = (dt(0)._31DLimit * 100).ToString
                txt7DayLimit.EditValue = (dt(0)._7DLimit * 100).ToString
                txtModalCode.EditValue = dt(0).qModalCode.ToString

                ChkRollEOY.Checked = dt(0).RollEOYFlag
                ChkMonitorFlag.Checked = dt(0).MonitorFlag

                ChkSkipLimit.Checked = dt(0).SkipLimitCheck

                txtMaxPriceFall.EditValue = dt(0).MaxPriceFall.ToString
                txtMaxPriceRise.EditValue = dt(0).MaxPriceRise.ToString
                txtInitOfferPrice.EditValue = dt(0).InitOffPrice.ToString
                txtRiskFactor.EditValue = dt(0).RiskFactor
                dtInitOfferPeriod.DateTime = dt(0).EndInitOffPeriod
                CmbShadow.SelectedIndex = dt(0).ShadowFlag
                CmbExchgGnL.SelectedIndex = dt(0).ExchangeGnLFlag

                ' The boolean flag is turned into a list position: True selects item 1 and False
                ' selects item 0.
                If dt(0).ExpFlag = True Then
                    CmbExpFlag.SelectedIndex = 1
                Else : CmbExpFlag.SelectedIndex = 0
                End If

                ' Same mapping as the flag above: True selects item 1 and False selects item 0.
                If dt(0).GSTExpFlag = True Then
                    CmbGSTExpFlag.SelectedIndex = 1
                Else : CmbGSTExpFlag.SelectedIndex = 0
                End If

                txtUPCapSettLef.EditValue = dt(0).UPCapSettLeg


                cmbFundCountry.SetMyValue((dt(0).FundCountryID.ToString))
                CmbFundStrategy.SetMyValue(dt(0).qStrategyCode.ToString)
                cmbAmortMethod.SelectedIndex = dt(0).AmortMethod
                cmbSkipAmortAccre.SelectedIndex = dt(0).SkipAmortAccre

                ' The test is inverted, but the result matches the flags above: False gives index
                ' 0 and True gives index 1.
                If Not dt(0).IncPurificationFlag = True Then
                    CmbIncPurificationFlag.SelectedIndex = 0
                Else
                    CmbIncPurificationFlag.SelectedIndex = 1
                End If

                cmbUPMultiClassType.SelectedIndex = dt(0).UPMultiClassType
                ' The multi-class type is also kept in a field besides the combo, so other code
                ' can read the loaded value without going through the control.
                iUPMultiClassType = dt(0).UPMultiClassType
                cmbCshFundAutoCap.SetMyValue(dt(0).FG1.ToString)
                cmbFG2.SetMyValue(dt(0).FG2.ToString)
                CboEOYRolloverGrace.SelectedIndex = dt(0).EOYRolloverGraceMth
                CboCshAccVal.SelectedIndex = dt(0).CshAccruedValuation
                CmbPricingCur.SetMyValue(dt(0).PricingCurrency)

                ' Once a fund has been loaded, its code can no longer be edited in this form.
                txtFundCode.Enabled = False
                CmbBndTranMethod.SetMyValue(dt(0).BondTrnMethod)
                CmbAgentCode.SetMyValue(dt(0).AgentCode)
                cmbPerfFeeFreq.SelectedIndex = dt(0).PerfFeeFreq
                txtPerfFeeRate.Text = dt(0).PerfFeeRate
                CmbBaseFund.SetMyValue(dt(0).BaseFundCode)
                cmbCPAccInt.SelectedIndex = dt(0).CPAccIntCalc
                cmbBndAccInt.SelectedIndex = dt(0).BndAccIntCalc
                ' These keep the base fund, multi-class type and UT flag as they were loaded, so
                ' later changes in the form can be compared against them.
                sOriBaseFund = dt(0).BaseFundCode
                sOriUPMulti = dt(0).UPMultiClassType
                sOriUTFlag = dt(0).UTFlag
                CmbLicenseAgent.SetMyValue(dt(0).LicenseAgent)
                dtLastAccCloseDate.DateTime = dt(0).LastAccCloseDate
                ' Charges come before extension data; LoadFundCharge only ticks items already
                ' placed in CmbCharges by FillCmbCharges.
                LoadFundCharge(Code)
                LoadFundExtension(Code)
                ' With a non-empty code the agent code is locked; an empty code leaves it
                ' editable.
                If Code <> "" Then
                    CmbAgentCode.Enabled = False
                Else
                    CmbAgentCode.Enabled = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Ticks each CmbCharges item whose value equals a charge type linked to the fund; items are
    ''' only ever checked here, never unchecked.
    ''' </summary>
    Private Sub LoadFundCharge(ByVal FundCode As String)
        Try
            Dim qCP As Integer
            Dim dtSysChargeFund As New FendarenServiceRef.RS_SDFSystem.dsSDFSystem.BoAAAChargesChartDataTable

            dtSysChargeFund = FendarenServices.SDFSystemService.GetChargeByFundCode(FundCode)
            ' The nested loops compare every fund charge against every list item, so cost grows
            ' with the product of the two counts.
            For qR As Integer = 0 To dtSysChargeFund.Count - 1
                For qCP = 0 To CmbCharges.Items.Count - 1
                    ' This is an equality test. A fund charge "MF" checks only the "MF" item,
                    ' not an "MFX" item.
                    If CmbCharges.Items(qCP).Value.ToString = dtSysChargeFund(qR).qChargesType Then
                        ' A fund charge with no matching item in the list is skipped without any
                        ' message.
                        CmbCharges.Items(qCP).CheckState = System.Windows.Forms.CheckState.Checked
                    End If
                Next
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the fund's extension row, covering investor profile, PRS/EPF flags, tax identifiers,
    ''' e-invoice and signing authority, into the form.
    ''' </summary>
    Private Sub LoadFundExtension(ByVal FundCode As String)
        Try
            Dim dt As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAFundSdfExtDataTable
            Dim RadioGrpMode_Change As Integer

            dt = FendarenServices.SDFTranService.GetFundExtByCode(FundCode)
            ' E-invoice is checked before the row test, so a fund with no extension row ends up
            ' with the box checked.
            ChkEInvoice.Checked = True
            If dt.Rows.Count > 0 Then
                CmbFundCAT.SetMyValue(dt(0).AccountCAT.ToString)
                DtAccountRegDate.DateTime = dt(0).AccountRegDate
                CmbIndividualInstitutionRank.SetMyValue(dt(0).IndividualInstitutionRank.ToString)
                CmbDistributionChannel.SetMyValue(dt(0).DistributionChannel.ToString)
                ChkWholesaleFlag.Checked = dt(0).WholesaleFlag
                TxtDormantAlert.Text = dt(0).DormantAlert.ToString
                CmbNetWorthMillion.SetMyValue(dt(0).NetWorthMillion.ToString)
                CmbTimeHorizon.SetMyValue(dt(0).TimeHorizon.ToString)
                CmbRiskAppetite.SetMyValue(dt(0).RiskAppetite.ToString)
                CmbCashflow.SetMyValue(dt(0).Cashflow.ToString)
                ChkEPFFlag.Checked = dt(0).EPFFlag
                TxtEPFInvestmentCode.Text = dt(0).EPFInvestmentCode.ToString
                ChkWrapFlag.Checked = dt(0).WrapFlag
                CmbWrapFee.SetMyValue(dt(0).WrapFee)
                ChkPRSFlag.Checked = dt(0).PRSFlag
                TxtPRSMainFund.Text = dt(0).PRSMainFund
                TxtPPAAccountNo.Text = dt(0).PPAAccountNo
                CmbDiscretionaryFlag.SelectedIndex = dt(0).DiscretionaryFlag

                ' The PRS main fund box is disabled when the fund is not PRS; nothing here enables
                ' it again when the flag is set.
                If dt(0).PRSFlag = False Then
                    TxtPRSMainFund.Enabled = False
                End If

                CmbCommissionCat.SetMyValue(dt(0).CommissionCat.ToString)
                ChkForceSell.Checked = dt(0).ForceSell
                TxtTINNo.Text = dt(0).TIN
                txtSSTNo.Text = dt(0).SSTNo
                txtRegNo.Text = dt(0).RegistrationNo
                CmbMSIC.SetMyValue(dt(0).MSICCode)
                CmbClassification.SetMyValue(dt(0).ClassficationCode)
                CmbTaxType.SetMyValue(dt(0).TaxType)
                CmbIdentity.SetMyValue(dt(0).IdentityType)

                ' Only a stored value of 1 checks the e-invoice box; any other number unchecks it.
                If dt(0).EinvoiceFlag = 1 Then
                    ChkEInvoice.Checked = True
                Else : ChkEInvoice.Checked = False
                End If


                ' Exact text matches set the radio position: "Principal Applicant To Sign" gives 0
                ' and "Either One To Sign" gives 1. Any other text, including an empty one, gives
                ' 2.
                If dt(0).AuthorizationToSign.ToString = "Principal Applicant To Sign" Then
                    RadioGrpMode_Change = 0
                ElseIf dt(0).AuthorizationToSign.ToString = "Either One To Sign" Then
                    RadioGrpMode_Change = 1
                Else
                    RadioGrpMode_Change = 2
                End If
                RadioGrpMode.SelectedIndex = RadioGrpMode_Change

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Wizard"
    ''' <summary>
    ''' Lets a page change go through only when i is below 1, counting it by raising i; any further
    ''' change is cancelled until the Next or Back handler resets i to 0.
    ''' </summary>
    Private Sub Wizard_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles Wizard.SelectedPageChanging
        Try
            ' Starting from 0, the first change passes and sets i to 1, so a second change in the
            ' same step is refused.
            If i < 1 Then

                i += 1

            Else
                ' Cancelling here also blocks the move when validation in the Next handler failed,
                ' because i was not reset in that case.
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Validates the current page and, if it is valid, jumps to an explicit page index instead of
    ''' relying on the wizard's default next page.
    ''' </summary>
    Private Sub Wizard_NextClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.NextClick
        Try
            lblPrefixCheck.Visible = False
            If e.Page.Name = "PageFundInfo_1" Then
                ' The prefix check label is shown only for a non-empty GL prefix; it was hidden at
                ' the start of this handler.
                If txtFundGLPrefix.EditValue <> "" And Not txtFundGLPrefix.EditValue Is Nothing Then
                    lblPrefixCheck.Visible = True
                End If

                ' If the label holds the duplicate-prefix message, the handler returns without
                ' resetting i, so the page stays where it is.
                If lblPrefixCheck.Text = MYLanguage.Str_DupFundPref Then
                    Exit Sub
                End If

                ' Each branch resets i to 0 just before setting the page index, so that the change
                ' it starts passes SelectedPageChanging.
                If dvpPageFundInfo_1.Validate() Then
                    i = 0
                    ' The first info page goes to index 2, and the later pages step on to 3, 4 and
                    ' 5.
                    Wizard.SelectedPageIndex = 2
                End If

            ElseIf e.Page.Name = "PageFundInfo_2" Then
                If dvpPageFundInfo_2.Validate Then
                    i = 0
                    Wizard.SelectedPageIndex = 3
                End If
            ElseIf e.Page.Name = "PageCashParameters" Then
                If dvpPageCashParameters.Validate Then
                    i = 0
                    Wizard.SelectedPageIndex = 4
                End If
            ElseIf e.Page.Name = "PageOptional" Then
                ' The optional page has no validation, so it always moves on to index 5.
                i = 0
                Wizard.SelectedPageIndex = 5
            ElseIf e.Page.Name = "WelcomeWizardPage" Then
                ' On the welcome page only the counter is reset, which lets the wizard's own next
                ' move pass SelectedPageChanging.
                i = 0
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resetting i to 0 lets the wizard's own back move pass SelectedPageChanging; Back runs no
    ''' validation.
    ''' </summary>
    Private Sub Wizard_PrevClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.PrevClick
        Try
            i = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
End Class
