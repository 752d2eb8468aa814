' Saves everything entered in the fund wizard when Finish is clicked. The handler copies the
' form's controls into a fund profile row and saves it through SDFTranService. It then works in a
' fixed order: fund charges, the fund's own report group and the ALLFUNDS group, a default cash
' limit for new funds, a principal address, multi-class and extension data, and two further
' service calls. Two fields carry state across repeated Finish clicks, so a retry after a partial
' failure updates the fund already inserted instead of adding it again. Any exception cancels the
' Finish and keeps the wizard open, but steps that already succeeded stay saved.
Imports ObreRo.BLValFunctions.DefaultVal
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager
Imports FendarenControlLibrary.General
Imports ObreRo.MainMdl
Imports FendarenServiceRef

Partial Public Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "  Wizard "
    ''' <summary>
    ''' Empty until the first successful UpdateFund for a new fund, then holds that fund's code.
    ''' Later Finish clicks on the same form use it to reload and update that row instead of
    ''' inserting it a second time.
    ''' </summary>
    Private m_sNewFundSaved As String = ""
    ''' <summary>
    ''' Set only after the default Cash limit row for a new fund has been saved, so a retried Finish
    ''' does not add that row again.
    ''' </summary>
    Private m_bNewFundLimitSaved As Boolean = False
    ''' <summary>
    ''' Runs the whole save in one pass. Setting e.Cancel to True (on a missing fund row or on any
    ''' exception) stops the wizard from finishing. On success the form closes itself after the
    ''' confirmation message.
    ''' </summary>
    Private Sub Wizard_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard.FinishClick
        Try
            ' Each flag follows its box, so an unchecked box clears a value set by an earlier
            ' Finish.
            If chkLimitWiz.CheckState = CheckState.Checked Then
                m_bCallLimitWiz = True
            Else
                m_bCallLimitWiz = False
            End If

            If chkVetoWiz.CheckState = CheckState.Checked Then
                m_bCallVetoWiz = True
            Else
                m_bCallVetoWiz = False
            End If

            If chkRptAttWiz.CheckState = CheckState.Checked Then
                m_bCallRptAttWiz = True
            Else
                m_bCallRptAttWiz = False
            End If


            If chkFundGrpWiz.CheckState = CheckState.Checked Then
                m_bCallFundGrpWiz = True
            Else
                m_bCallFundGrpWiz = False
            End If


            ' Unlike the other flags, m_bCallFeeSetting receives the fund code when the box is
            ' checked and an empty string when it is not, so its emptiness is what marks the
            ' choice.
            If chkFeeSetting.CheckState = CheckState.Checked Then
                m_bCallFeeSetting = txtFundCode.Text
            Else
                m_bCallFeeSetting = String.Empty
            End If


            'Fund Profile
            Dim tblaaAAAFundSdf As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
            Dim rowaaAAAFundSdf As RS_SDFTran.dsSDFTran.aaAAAFundSdfRow
            ' An empty CurrentFundCode means a new fund, unless an earlier Finish already saved
            ' it; otherwise the stored row is loaded and edited in place.
            If CurrentFundCode = "" AndAlso m_sNewFundSaved = "" Then
                rowaaAAAFundSdf = tblaaAAAFundSdf.NewaaAAAFundSdfRow

            Else
                ' Example: a new fund saved as "F01" by an earlier Finish leaves CurrentFundCode
                ' empty, so the lookup uses m_sNewFundSaved and fetches "F01".
                tblaaAAAFundSdf = FendarenServices.SDFTranService.GetFundByCode(If(CurrentFundCode = "", m_sNewFundSaved, CurrentFundCode))
                ' If no row comes back, Finish is cancelled without a message and nothing below
                ' runs, so no related data is written for a fund that cannot be found.
                If tblaaAAAFundSdf.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                Else
                    rowaaAAAFundSdf = tblaaAAAFundSdf(0)
                End If
            End If


            ' The fund code is taken from the text box on every save, including edits of an
            ' existing fund.
            rowaaAAAFundSdf.qFundCode = txtFundCode.Text
            rowaaAAAFundSdf.FundPrefix = txtFundGLPrefix.Text
            rowaaAAAFundSdf.Address = txtAddress.Text
            rowaaAAAFundSdf.ADI = CmbADI.Text
            rowaaAAAFundSdf.ADINo = txtADINumber.Text
            rowaaAAAFundSdf.BndInLimit = Val(txtBondInternalLimit.Text)


            ' Combo boxes saved through SelectedIndex store the item's position in the list, not
            ' its text. The order of the items in each list therefore decides the stored value.
            rowaaAAAFundSdf.BndMonitorFlag = CInt(CmbBondMonitorFlag.SelectedIndex)
            ' EditValue.ToString throws when the editor holds Nothing; the Catch block then
            ' cancels the Finish.
            rowaaAAAFundSdf.BNDSource = CmbBNDSource.EditValue.ToString

            rowaaAAAFundSdf.BondProcess = CmbBondProcess.SelectedIndex
            rowaaAAAFundSdf.BondTrnMethod = CmbBndTranMethod.Text

            rowaaAAAFundSdf.EQTProcess = CmbEQTProcess.SelectedIndex


            rowaaAAAFundSdf.ShadowFlag = CmbShadow.SelectedIndex
            rowaaAAAFundSdf.ExchangeGnLFlag = CmbExchgGnL.SelectedIndex


            rowaaAAAFundSdf.ContactPerson = txtContactPerson.Text
            ' Val reads the leading number of the text and gives 0 when there is none. For
            ' example, "12abc" is stored as 12 and an empty box as 0.
            rowaaAAAFundSdf.CreditLimit = Val(txtCreditLimit.Text)
            rowaaAAAFundSdf.Email = TxtEmail2.Text

            rowaaAAAFundSdf.EqtMonitorFlag = CmbEquityMonitorFlag.SelectedIndex


            rowaaAAAFundSdf.EQTSource = CmbEQTSource.EditValue.ToString
            rowaaAAAFundSdf.ExtBnkAcc = txtExternalBankAccNo.Text
            ' Fax, postcode and telephone are trimmed here, while the other text fields are stored
            ' as typed.
            rowaaAAAFundSdf.Fax = Trim(txtFax.Text)
            rowaaAAAFundSdf.FG1 = cmbCshFundAutoCap.Text
            rowaaAAAFundSdf.FG2 = cmbFG2.Text
            ' DateTime.Date drops the time part, so only the calendar day of each date picker is
            ' stored.
            rowaaAAAFundSdf.FinanceYrEnd = dtFinanceYearEnd.DateTime.Date
            rowaaAAAFundSdf.FinanceYrStart = dtFinanceYearStart.DateTime.Date
            rowaaAAAFundSdf.ForeignFlag = CmbForeignFlag.SelectedIndex
            rowaaAAAFundSdf.WithdrawalFlag = CShort(CmbWithdrawalFlag.SelectedIndex)
            rowaaAAAFundSdf.ForeignLiquidityCurr = CmbForignLiquidityCurrency.EditValue.ToString
            rowaaAAAFundSdf.FundCurrency = CmbCurCode.EditValue.ToString
            rowaaAAAFundSdf.FundCycle = CmbFundCycle.EditValue.ToString

            rowaaAAAFundSdf.FundDesc = txtFundDescription.Text
            rowaaAAAFundSdf.FundName = txtFundName.Text
            rowaaAAAFundSdf.FundPaidUpCapital = Val(txtFundPaidUpCapital.Text)
            rowaaAAAFundSdf.FundPrefixMap = txtFundGLPrefixMap.Text
            rowaaAAAFundSdf.FundSortIndex = Val(txtFundSortingIndex.Text)
            rowaaAAAFundSdf.FXSource = CmbFXSource.EditValue.ToString
            rowaaAAAFundSdf.HiddenAdd1 = txtHiddenAddress1.Text
            rowaaAAAFundSdf.HiddenAdd2 = txtHiddenAddress2.Text
            rowaaAAAFundSdf.HiddenAdd3 = txtHiddenAddress3.Text
            rowaaAAAFundSdf.HiddenName1 = txtHiddenName1.Text
            rowaaAAAFundSdf.HiddenName2 = txtHiddenName2.Text
            rowaaAAAFundSdf.IC = txtIC.Text
            ' Check boxes are stored as 1 for checked and 0 for unchecked.
            If ChkDeclareInactive.Checked = True Then
                rowaaAAAFundSdf.Inactive = 1
            Else
                rowaaAAAFundSdf.Inactive = 0
            End If

            rowaaAAAFundSdf.Islamic = CmbIslamicFund.SelectedIndex
            ' The user and time are overwritten on every save, so after an edit they show the last
            ' editor rather than the creator.
            rowaaAAAFundSdf.KeyInBy = SecurityManager.CurrentUser.U_ID
            rowaaAAAFundSdf.KeyInDate = UtilityService.g_dtSysNow()
            rowaaAAAFundSdf.KWSPCode = txtKWSPCode.Text
            rowaaAAAFundSdf.LimitGrp = CmbLimitGroup.SelectedIndex
            rowaaAAAFundSdf.ManagementFee = CmbManagementFee.EditValue.ToString
            rowaaAAAFundSdf.MaxTenor = Val(txtMaxTenor.EditValue.ToString)
            If ChkMGSCash.Checked = True Then
                rowaaAAAFundSdf.MgsFlag = 1
            Else
                rowaaAAAFundSdf.MgsFlag = 0
            End If

            rowaaAAAFundSdf.NomFinanceYrEnd = dtNormalFinancialYearEnd.DateTime.Date
            rowaaAAAFundSdf.InactiveDate = dtInactiveDate.DateTime.Date
            rowaaAAAFundSdf.PaymentEntityFor = CmbPaymentEntityFor.EditValue.ToString


            rowaaAAAFundSdf.PaymentEntityLoc = CmbPaymentEntityLoc.EditValue.ToString
            If ChkPayManagementFee.Checked = True Then
                rowaaAAAFundSdf.PayMgtFeeFlag = 1
            Else
                rowaaAAAFundSdf.PayMgtFeeFlag = 0
            End If

            If ChkPayOtherFee.Checked = True Then
                rowaaAAAFundSdf.PayOthFeeFlag = 1
            Else
                rowaaAAAFundSdf.PayOthFeeFlag = 0
            End If

            rowaaAAAFundSdf.PlaceFlag = CmbPlaceFlag.SelectedIndex
            rowaaAAAFundSdf.PostCode = Trim(txtPostalCode.Text)
            rowaaAAAFundSdf.PrintPageFlag = Val(txtPrintCashFlag.EditValue.ToString)
            rowaaAAAFundSdf.qCDSAcc = CmbFundCDSAccount.EditValue.ToString

            rowaaAAAFundSdf.qCountry = CmbCountry.Text
            rowaaAAAFundSdf.qState = CmbState.Text
            rowaaAAAFundSdf.qCity = CmbCity.Text


            rowaaAAAFundSdf.qCompanyID = CmbCompanyID.EditValue.ToString
            rowaaAAAFundSdf.qCPCode = CmbFundCustodian.EditValue.ToString
            rowaaAAAFundSdf.MirrorMstFund = CmbMirrorFund.EditValue.ToString
            rowaaAAAFundSdf.qCshCPGroup = CmbCashCPGroup.EditValue.ToString
            rowaaAAAFundSdf.qFundType = CmbFundType.EditValue.ToString
            rowaaAAAFundSdf.qInvType = CmbInvType.Text.ToString
            rowaaAAAFundSdf.qCshInvType = CmbCshInvType.Text.ToString
            rowaaAAAFundSdf.qBndInvType = CmbBndInvType.Text.ToString
            rowaaAAAFundSdf.qEqtInvType = CmbEqtInvType.Text.ToString


            rowaaAAAFundSdf.qIndexBenchmark = CmbIndexBenchMark.EditValue.ToString
            ' The percentage typed is turned into a fraction and rounded to 10 decimal places.
            ' Example: "2.5" gives 2.5 / 100 = 0.025.
            rowaaAAAFundSdf.qIndexBenchmarkPlus = Math.Round(Val(txtIndexBenchMark.Text) / 100, 10)

            rowaaAAAFundSdf.qManagerCode = CmbFundManager.EditValue.ToString

            rowaaAAAFundSdf.qModalCode = txtModalCode.Text


            rowaaAAAFundSdf.SMFIslamic = CmbSMFIslamic.SelectedIndex
            rowaaAAAFundSdf.SpecialValuation = CmbSpecialValuation.SelectedIndex
            rowaaAAAFundSdf.StampDutyFlag = CmbStampDutyFlag.SelectedIndex


            rowaaAAAFundSdf.Tel = Trim(txtTel.Text)
            rowaaAAAFundSdf.TrusteeFee = CmbTrusteeFee.EditValue.ToString

            rowaaAAAFundSdf.ValuationMethod = CmbValuationMethod.SelectedIndex
            rowaaAAAFundSdf.Website = txtWebsite.Text
            ' Both day limits are typed as percentages and stored as fractions. Example: "15" is
            ' stored as 0.15.
            rowaaAAAFundSdf._31DLimit = Val(txt31DayLimit.EditValue.ToString) / 100
            rowaaAAAFundSdf._7DLimit = Val(txt7DayLimit.EditValue.ToString) / 100

            rowaaAAAFundSdf.ExpFlag = CShort(CmbExpFlag.SelectedIndex)
            rowaaAAAFundSdf.GSTExpFlag = CShort(CmbGSTExpFlag.SelectedIndex)


            rowaaAAAFundSdf.MaxPriceRise = txtMaxPriceRise.Text
            rowaaAAAFundSdf.MaxPriceFall = txtMaxPriceFall.Text


            rowaaAAAFundSdf.InitOffPrice = txtInitOfferPrice.Text
            rowaaAAAFundSdf.EndInitOffPeriod = dtInitOfferPeriod.DateTime.Date

            rowaaAAAFundSdf.AmortMethod = cmbAmortMethod.SelectedIndex
            rowaaAAAFundSdf.SkipAmortAccre = CShort(cmbSkipAmortAccre.SelectedIndex)
            rowaaAAAFundSdf.IncPurificationFlag = CShort(CmbIncPurificationFlag.SelectedIndex)


            rowaaAAAFundSdf.UPMultiClassType = CInt(cmbUPMultiClassType.SelectedIndex)

            rowaaAAAFundSdf.UTFlag = CmbUTFlag.SelectedIndex

            rowaaAAAFundSdf.BndAccIntCalc = CShort(cmbBndAccInt.SelectedIndex)
            rowaaAAAFundSdf.CPAccIntCalc = CShort(cmbCPAccInt.SelectedIndex)

            rowaaAAAFundSdf.RiskFactor = txtRiskFactor.Text

            If ChkRollEOY.CheckState = CheckState.Checked Then
                rowaaAAAFundSdf.RollEOYFlag = CInt(1)
            Else
                rowaaAAAFundSdf.RollEOYFlag = CInt(0)
            End If


            If ChkMonitorFlag.CheckState = CheckState.Checked Then
                rowaaAAAFundSdf.MonitorFlag = 1
            Else
                rowaaAAAFundSdf.MonitorFlag = 0
            End If

            ' Unlike the other fields, UPCapSettLeg receives the editor's EditValue object
            ' directly, without conversion.
            rowaaAAAFundSdf.UPCapSettLeg = txtUPCapSettLef.EditValue
            If ChkSkipLimit.Checked = True Then
                rowaaAAAFundSdf.SkipLimitCheck = True
            Else
                rowaaAAAFundSdf.SkipLimitCheck = False
            End If
            rowaaAAAFundSdf.FundCountryID = cmbFundCountry.EditValue.ToString
            rowaaAAAFundSdf.qStrategyCode = CmbFundStrategy.EditValue.ToString
            rowaaAAAFundSdf.DEVSource = CmbDEVSource.EditValue.ToString
            rowaaAAAFundSdf.FWDValuMethod = CmbFWDValuMethod.SelectedIndex
            rowaaAAAFundSdf.EOYRolloverGraceMth = CboEOYRolloverGrace.SelectedIndex
            rowaaAAAFundSdf.CshAccruedValuation = CboCshAccVal.SelectedIndex
            rowaaAAAFundSdf.PricingCurrency = CmbPricingCur.EditValue.ToString

            ' An agent code left blank is stored as "N/A" instead of an empty value; the license
            ' agent below follows the same rule.
            If CmbAgentCode.EditValue = "" Or CmbAgentCode.EditValue Is Nothing Then
                rowaaAAAFundSdf.AgentCode = "N/A"
            Else
                rowaaAAAFundSdf.AgentCode = CmbAgentCode.EditValue.ToString
            End If


            If CmbLicenseAgent.EditValue = "" Or CmbLicenseAgent.EditValue Is Nothing Then
                rowaaAAAFundSdf.LicenseAgent = "N/A"
            Else
                rowaaAAAFundSdf.LicenseAgent = CmbLicenseAgent.EditValue.ToString
            End If

            rowaaAAAFundSdf.PerfFeeFreq = cmbPerfFeeFreq.SelectedIndex
            ' CDbl, unlike Val, throws on text that is not a number. A bad fee rate therefore ends
            ' in the Catch block and cancels the Finish.
            rowaaAAAFundSdf.PerfFeeRate = CDbl(txtPerfFeeRate.Text)
            rowaaAAAFundSdf.BaseFundCode = CmbBaseFund.EditValue.ToString
            rowaaAAAFundSdf.LastAccCloseDate = dtLastAccCloseDate.DateTime.Date
            ' LastMailDate is set to a fixed literal and MailFlag to 0 on every save, including
            ' edits of an existing fund.
            rowaaAAAFundSdf.LastMailDate = "1-Jan-3000"
            rowaaAAAFundSdf.MailFlag = 0

            ' A new row must be added to the table before saving. A row loaded by GetFundByCode
            ' already belongs to its table, so its changes are saved as an update.
            If CurrentFundCode = "" AndAlso m_sNewFundSaved = "" Then
                tblaaAAAFundSdf.Rows.Add(rowaaAAAFundSdf)
            End If

            FendarenServices.SDFTranService.UpdateFund(tblaaAAAFundSdf)
            ' Remembering the code here, right after the insert, means that if a later step throws
            ' and Finish is clicked again, the reload branch above is used.
            If CurrentFundCode = "" Then m_sNewFundSaved = rowaaAAAFundSdf.qFundCode

            ' Fund charges are saved only after the fund row exists.
            SaveFundCharge()

            'AAAFundGrpSdf
            Dim tblaaAAAFundGrpSdfLookUp As New RS_SDFTran.dsSDFTran.paaAAAFundGrpSdfLookUpDataTable
            ' Each fund gets a report group with the same code as the fund. The group is created
            ' here only when the lookup does not already return it.
            Dim tblaaAAAFundGrpSdf = FendarenServices.SDFTranService.GetFundGroupLookUp(txtFundCode.Text, "")

            ' Single quotes are doubled for the DataTable filter syntax. Example: a code O'K
            ' becomes the filter qFundGrpCode='O''K'.
            If tblaaAAAFundGrpSdf.Select("qFundGrpCode='" & txtFundCode.Text.Replace("'", "''") & "'").Count = 0 Then
                Dim rowaaAAAFundGrpSdf As RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfRow
                Dim tblaaAAAFundGrpSdfAdd As New RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfDataTable
                rowaaAAAFundGrpSdf = tblaaAAAFundGrpSdfAdd.NewRow
                rowaaAAAFundGrpSdf("qFundGrpCode") = txtFundCode.Text
                rowaaAAAFundGrpSdf("FundGrpName") = txtFundName.Text
                rowaaAAAFundGrpSdf("FundGrpPrefix") = 0
                rowaaAAAFundGrpSdf("FundGrpPrefixMap") = 0
                rowaaAAAFundGrpSdf("FundGrpType") = "N/A"
                rowaaAAAFundGrpSdf("KeyInDate") = UtilityService.g_dtSysNow()
                rowaaAAAFundGrpSdf("KeyInBy") = SecurityManager.CurrentUser.U_ID
                tblaaAAAFundGrpSdfAdd.Rows.Add(rowaaAAAFundGrpSdf)
                FendarenServices.SDFTranService.UpdateaaAAAFundGrpSdf(tblaaAAAFundGrpSdfAdd)
            End If

            ' Links the fund to its own group. This call runs on every Finish, whether or not the
            ' group was just created.
            FendarenServices.SDFTranService.AddFundRptGrp(txtFundCode.Text, txtFundCode.Text)

            ' The shared ALLFUNDS group is created the first time any fund is saved without it,
            ' and every saved fund is then linked to it below.
            If FendarenServices.SDFTranService.GetFundGroupLookUp("ALLFUNDS", "").Select("qFundGrpCode='ALLFUNDS'").Count = 0 Then

                Dim rowaaAAAFundGrpSdf As RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfRow
                Dim tblaaAAAFundGrpSdfAdd As New RS_SDFTran.dsSDFTran.aaAAAFundGrpSdfDataTable
                rowaaAAAFundGrpSdf = tblaaAAAFundGrpSdfAdd.NewRow
                rowaaAAAFundGrpSdf("qFundGrpCode") = "ALLFUNDS"
                rowaaAAAFundGrpSdf("FundGrpName") = "ALLFUNDS"
                rowaaAAAFundGrpSdf("FundGrpPrefix") = 0
                rowaaAAAFundGrpSdf("FundGrpPrefixMap") = 0
                rowaaAAAFundGrpSdf("FundGrpType") = "N/A"
                rowaaAAAFundGrpSdf("KeyInDate") = UtilityService.g_dtSysNow()
                rowaaAAAFundGrpSdf("KeyInBy") = SecurityManager.CurrentUser.U_ID
                tblaaAAAFundGrpSdfAdd.Rows.Add(rowaaAAAFundGrpSdf)
                FendarenServices.SDFTranService.UpdateaaAAAFundGrpSdf(tblaaAAAFundGrpSdfAdd)
            End If

            FendarenServices.SDFTranService.AddFundRptGrp(txtFundCode.Text, "ALLFUNDS")

            '_Limit_FundLimitType

            If CurrentFundCode = "" AndAlso Not m_bNewFundLimitSaved Then


                ' A default Cash limit row is created only for a new fund (empty CurrentFundCode)
                ' and only once per form. It uses fixed defaults: maximum 1.0, minimum 0.0 and
                ' threshold 0.8.
                Dim tbl_Limit_FundLimitType As New RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable


                Dim row_Limit_FundLimitType As RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow


                row_Limit_FundLimitType = tbl_Limit_FundLimitType.New_Limit_FundLimitTypeRow
                With row_Limit_FundLimitType
                    .qFundCode = rowaaAAAFundSdf.qFundCode
                    .LimitType = "Cash"

                    .Denominator = "N/A"
                    .DenoUDV = 0.0
                    .Limit_MAX = 1.0
                    .Limit_MIN = 0.0
                    .ThresHold = 0.8
                    .ValueField = "N/A"
                    .ActiveFlag = True
                    .NonStandardFlag = True
                    .LimitClass = 0
                    .qEcoViewCode = "Default"
                    .KeyInDate = UtilityService.g_dtSysNow()
                    .KeyInBy = SecurityManager.CurrentUser.U_ID

                    tbl_Limit_FundLimitType.Rows.Add(row_Limit_FundLimitType)
                End With

                FendarenServices.SDFComplianceService.Update_Limit_FundLimitType(tbl_Limit_FundLimitType)
                ' The flag is set only after Update_Limit_FundLimitType returns. A failure there
                ' leaves it False, so a retried Finish tries the insert again.
                m_bNewFundLimitSaved = True
            End If

            Dim tblaaAAAAddressSdf As New RS_SDFTran.dsSDFTran.aaAAAAddressSdfDataTable
            ' These assignments replace empty or missing editor values with "" in the controls
            ' themselves. Without them, the EditValue.ToString calls in the address row below
            ' would throw.
            txtContactPerson.EditValue = IIf(String.IsNullOrEmpty(txtContactPerson.EditValue), "", txtContactPerson.EditValue)
            txtAddress.EditValue = IIf(String.IsNullOrEmpty(txtAddress.EditValue), "", txtAddress.EditValue)
            txtPostalCode.EditValue = IIf(String.IsNullOrEmpty(txtPostalCode.EditValue), "", txtPostalCode.EditValue)
            CmbCountry.EditValue = IIf(String.IsNullOrEmpty(CmbCountry.EditValue), "", CmbCountry.EditValue)
            CmbState.EditValue = IIf(String.IsNullOrEmpty(CmbState.EditValue), "", CmbState.EditValue)
            CmbCity.EditValue = IIf(String.IsNullOrEmpty(CmbCity.EditValue), "", CmbCity.EditValue)

            TxtEmail2.EditValue = IIf(String.IsNullOrEmpty(TxtEmail2.EditValue), "", TxtEmail2.EditValue)

            txtWebsite.EditValue = IIf(String.IsNullOrEmpty(txtWebsite.EditValue), "", txtWebsite.EditValue)
            txtTel.EditValue = IIf(String.IsNullOrEmpty(txtTel.EditValue), "", txtTel.EditValue)
            txtFax.EditValue = IIf(String.IsNullOrEmpty(txtFax.EditValue), "", txtFax.EditValue)
            txtIC.EditValue = IIf(String.IsNullOrEmpty(txtIC.EditValue), "", txtIC.EditValue)
            txtKWSPCode.EditValue = IIf(String.IsNullOrEmpty(txtKWSPCode.EditValue), "", txtKWSPCode.EditValue)

            txtHiddenName1.EditValue = IIf(String.IsNullOrEmpty(txtHiddenName1.EditValue), "", txtHiddenName1.EditValue)
            txtHiddenName2.EditValue = IIf(String.IsNullOrEmpty(txtHiddenName2.EditValue), "", txtHiddenName2.EditValue)
            txtHiddenAddress1.EditValue = IIf(String.IsNullOrEmpty(txtHiddenAddress1.EditValue), "", txtHiddenAddress1.EditValue)
            txtHiddenAddress2.EditValue = IIf(String.IsNullOrEmpty(txtHiddenAddress2.EditValue), "", txtHiddenAddress2.EditValue)
            txtHiddenAddress3.EditValue = IIf(String.IsNullOrEmpty(txtHiddenAddress3.EditValue), "", txtHiddenAddress3.EditValue)


            ' The address is looked up with the fund code as both the fund and the principal, so
            ' it is the fund's own address.
            tblaaAAAAddressSdf = FendarenServices.SDFTranService.GetAddressByFundCodeAndPrincipal(txtFundCode.EditValue.ToString, txtFundCode.EditValue.ToString)

            ' An address row is written only when none exists. For a fund that already has one,
            ' address edits reach the fund profile row above but not this table.
            If tblaaAAAAddressSdf.Rows.Count <= 0 Then
                Dim rowaaAAAAddressSdf As RS_SDFTran.dsSDFTran.aaAAAAddressSdfRow
                rowaaAAAAddressSdf = tblaaAAAAddressSdf.NewaaAAAAddressSdfRow
                rowaaAAAAddressSdf.qFundCode = txtFundCode.EditValue.ToString
                rowaaAAAAddressSdf.Principal = txtFundCode.EditValue.ToString
                rowaaAAAAddressSdf.ContactPerson = txtContactPerson.EditValue.ToString
                rowaaAAAAddressSdf.Address = txtAddress.EditValue.ToString
                rowaaAAAAddressSdf.PostCode = txtPostalCode.EditValue.ToString
                rowaaAAAAddressSdf.Country = CmbCountry.EditValue.ToString
                rowaaAAAAddressSdf.State = CmbState.EditValue.ToString
                rowaaAAAAddressSdf.City = CmbCity.EditValue.ToString
                ' The mailing address fields are copied from the main address fields.
                rowaaAAAAddressSdf.MailingAddress = txtAddress.EditValue.ToString
                rowaaAAAAddressSdf.MailingPostCode = txtPostalCode.EditValue.ToString
                rowaaAAAAddressSdf.MailingCountry = CmbCountry.EditValue.ToString
                rowaaAAAAddressSdf.MailingState = CmbState.EditValue.ToString
                rowaaAAAAddressSdf.MailingCity = CmbCity.EditValue.ToString

                rowaaAAAAddressSdf.Email = TxtEmail2.EditValue.ToString

                rowaaAAAAddressSdf.Website = txtWebsite.EditValue.ToString
                rowaaAAAAddressSdf.Tel = txtTel.EditValue.ToString
                rowaaAAAAddressSdf.Fax = txtFax.EditValue.ToString
                rowaaAAAAddressSdf.IC = txtIC.EditValue.ToString
                rowaaAAAAddressSdf.KWSPCode = txtKWSPCode.EditValue.ToString
                rowaaAAAAddressSdf.HiddenName1 = txtHiddenName1.EditValue.ToString
                rowaaAAAAddressSdf.HiddenName2 = txtHiddenName2.EditValue.ToString
                rowaaAAAAddressSdf.HiddenAdd1 = txtHiddenAddress1.EditValue.ToString
                rowaaAAAAddressSdf.HiddenAdd2 = txtHiddenAddress2.EditValue.ToString
                rowaaAAAAddressSdf.HiddenAdd3 = txtHiddenAddress3.EditValue.ToString

                tblaaAAAAddressSdf.Rows.Add(rowaaAAAAddressSdf)
                FendarenServices.SDFTranService.UpdateAddress(tblaaAAAAddressSdf)
            End If

            ' Multi-class and extension data are saved after the fund, its groups and its address.
            SaveMultiClass()

            SaveFundExtension()

            ' These last two service calls receive the fund code once all the fund's own data has
            ' been saved.
            RadarPortFolioService.SELDALIX_MstClient_UpdateSI(txtFundCode.EditValue.ToString)

            SDFAccoutingService.AddToFeeAccrualTable("DF", txtFundCode.Text)

            ' The message and Close are reached only if every step above succeeded.
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Catch ex As Exception
            ' Cancelling keeps the wizard open for another try. Nothing saved before the failure
            ' is rolled back; the two fields above keep a retry from inserting the fund and its
            ' limit row twice.
            e.Cancel = True
            ' When the exception policy asks for a rethrow, the bare Throw passes the original
            ' exception on with its stack trace intact.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then    'Job will done by PresentationPolicy
                Throw
            End If
        End Try



    End Sub
#End Region

End Class
