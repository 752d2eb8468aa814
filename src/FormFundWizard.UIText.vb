' Sets the display text of the fund wizard form from MYLanguage in a single pass. The one method
' writes label captions, replaces dropdown entries at fixed indices, and titles the form, its
' wizard pages and its groups. It also captions checkboxes and builds SuperTips by passing a title
' string and a content string to GetSuperTips. MYLanguage supplies all of this text apart from a
' few literals, so its members decide what the user reads. The controls and their dropdown Items
' must already exist before the method runs, because nothing here creates them.
Imports System.Net.Http
Imports System.Security.Cryptography
Imports DevExpress.Export
Imports FendarenCommonLib.Forms.CorporateEvents
Imports FendarenServiceRef.MStreamMessage
Imports FendarenCommonLib.Utilities.Misc


Partial Public Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills every caption, dropdown entry, page heading and SuperTip of the wizard from
    ''' MYLanguage. Each step is a plain assignment, so running this again after the language
    ''' changes overwrites the earlier text. It adds, removes and reorders nothing, and it leaves
    ''' checked states and selections as they are.
    ''' </summary>
    Private Sub ApplyUIText()
        'Custom Fund Parameter
        LblIndividualInstitutionRank.Text = MYLanguage.Lbl_IndividualInstitutionRank
        ' Six of the dropdowns that go with this group get their tips in the Fund Parameter block
        ' further down: distribution channel, rank, net worth, time horizon, risk appetite and
        ' cash flow. The wrap fee dropdown instead gets the settlement code tip, together with the
        ' management and trustee fees.
        LblDistributionChannel.Text = MYLanguage.Lbl_DistributionChannel
        ' The key is written Lbl_WholeSaleFlag while the control is LblWholesaleFlag. Visual Basic
        ' resolves member names without regard to case, so the difference in capitals has no
        ' effect.
        LblWholesaleFlag.Text = MYLanguage.Lbl_WholeSaleFlag
        LblWrapFlag.Text = MYLanguage.Lbl_WrapFlag
        LblWrapFee.Text = MYLanguage.Lbl_WrapFee
        LblPRSFlag.Text = MYLanguage.Lbl_PRSFlag
        LblPRSMainFund.Text = MYLanguage.Lbl_PRSMainFund
        LblPPAAccountNo.Text = MYLanguage.Lbl_PPAAccountNo
        LblDiscretionaryFlag.Text = MYLanguage.Lbl_DiscretionaryFlag
        LblDormantAlert.Text = MYLanguage.Lbl_DormantAlert
        LblNetWorthMillion.Text = MYLanguage.Lbl_NetWorthMillion
        LblTimeHorizon.Text = MYLanguage.Lbl_TimeHorizon
        LblRiskAppetite.Text = MYLanguage.Lbl_RiskAppetite
        LblCashflow.Text = MYLanguage.Lbl_Cashflow
        LblEPFFlag.Text = MYLanguage.Lbl_EPFFlag
        LblEPFInvestmentCode.Text = MYLanguage.Lbl_EPFInvestmentCode
        LblAccountCAT.Text = MYLanguage.Lbl_AccountCAT
        ' This is the last label of the custom fund parameter group. The Page 1 captions start
        ' below, and the first of them is the bond transaction method label.
        LblAccountRegDate.Text = MYLanguage.Lbl_AccountRegDate

        'Page 1
        LblBndTranMethod.Text = MYLanguage.Lbl_BondTranMethod
        ' The matching Page 1 inputs get their tips in the SuperTip For Page1 block, and each one
        ' reuses the topic word of its label key. For example, txtFundCode gets Stt_FundCode as
        ' its title.
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblFundName.Text = MYLanguage.Lbl_FundName
        LblFundDesc.Text = MYLanguage.Lbl_FundDesc
        LblFundGLPrefix.Text = MYLanguage.Lbl_FundGLPrefix
        LblFundSortIndex.Text = MYLanguage.Lbl_FundSortIndex
        ' The caption comes from Lbl_FundCurrency, but the currency dropdown's tip uses the shared
        ' Stt_Currency and Stc_MJCurrency pair. Changing this caption therefore leaves that tip as
        ' it is.
        LblFundCurrency.Text = MYLanguage.Lbl_FundCurrency
        LblCompanyId.Text = MYLanguage.Lbl_CompanyId
        LblLocalPaymentEntity.Text = MYLanguage.Lbl_LocalPaymentEntity
        LblForeignPaymentEntity.Text = MYLanguage.Lbl_ForeignPaymentEntity
        ' The key is abbreviated to Lbl_ForeignLiqCurr. The dropdown it goes with is named
        ' CmbForignLiquidityCurrency, so search for each name as it is spelled.
        LblForeignLiqCurrency.Text = MYLanguage.Lbl_ForeignLiqCurr
        LblFundManager.Text = MYLanguage.Lbl_FundManager
        LblADI.Text = MYLanguage.Lbl_ADI
        LblADINumber.Text = MYLanguage.Lbl_ADINumber
        LblFundStrategy.Text = MYLanguage.Lbl_FundStrategy
        LblFundCustodian.Text = MYLanguage.Lbl_FundCustodian
        LblFundCDSAccount.Text = MYLanguage.Lbl_FundCDSAccount
        LblManagementFee.Text = MYLanguage.Lbl_ManagementFee
        LblTrusteeFee.Text = MYLanguage.Lbl_TrusteeFee
        LblFundType.Text = MYLanguage.Lbl_FundType
        ' The plain investment type label takes its text from Lbl_OthInvType. The cash, bond and
        ' equity labels that follow each have their own key.
        LblInvType.Text = MYLanguage.Lbl_OthInvType
        ' These three fields start with a lower-case lbl. That makes no difference to Visual
        ' Basic, but a case-sensitive text search must allow for it.
        lblCshInvType.Text = MYLanguage.Lbl_CshInvType
        lblBndInvType.Text = MYLanguage.Lbl_BndInvType
        lblEqtInvType.Text = MYLanguage.Lbl_EqtInvType

        ' The GL prefix map text box gets its own Stt_ and Stc_ tip pair further down, apart from
        ' the GL prefix text box.
        LblFundGLPrefixMap.Text = MYLanguage.Lbl_FundGLPrefixMap

        LblBndSource.Text = MYLanguage.Lbl_BndSource
        LblEqtSource.Text = MYLanguage.Lbl_EqtSource
        ' Bond, equity and FX source each have a dropdown that is given a tip in this method. No
        ' DEV source control is given a tip here; it gets only this caption.
        LblDEVSource.Text = MYLanguage.Lbl_DEVSource
        LblFXSource.Text = MYLanguage.Lbl_FXSource
        ' Each of these three labels has its own key. The date pickers that match them share one
        ' tip title but get separate content strings: Stc_FYStart, Stc_FYEnd and Stc_NomineeFYEnd.
        LblFYStart.Text = MYLanguage.Lbl_FYStart
        LblFYEnd.Text = MYLanguage.Lbl_FYEnd
        LblNomineeFYEnd.Text = MYLanguage.Lbl_NomineeFYEnd

        LblInactiveDate.Text = MYLanguage.Lbl_InactiveDate

        ' Only the captions of the monitor flag labels are set here. The entries of their
        ' dropdowns are replaced later, by index.
        LblEqtMonitorFlag.Text = MYLanguage.Lbl_EqtMonitorFlag
        LblBndMonitorFlag.Text = MYLanguage.Lbl_BndMonitorFlag
        LblSpecialValuation.Text = MYLanguage.Lbl_SpecialValuation
        LblForeignFlag.Text = MYLanguage.Lbl_ForeignFlag
        LblUTFlag.Text = MYLanguage.Lbl_UTFlag
        LblExpFlag.Text = MYLanguage.Lbl_ExpFlag
        LblGSTExpFlag.Text = MYLanguage.Lbl_GSTExpFlag
        LblModelCode.Text = MYLanguage.Lbl_ModelCode
        LblMaxPriceRise.Text = MYLanguage.Lbl_MaxPriceRise
        LblMaxPriceFall.Text = MYLanguage.Lbl_MaxPriceFall
        ' The label field is spelled LblFundPayUpCap and the key Lbl_FundPaidUpCap, and the
        ' matching text box is txtFundPaidUpCapital. Three spellings cover one item.
        LblFundPayUpCap.Text = MYLanguage.Lbl_FundPaidUpCap
        ' The dropdown for this label is CmbStampDutyFlag. Its entries are False and True, not No
        ' and Yes.
        LblSDExempted.Text = MYLanguage.Lbl_StampDutyExempted
        LblIslamicFund.Text = MYLanguage.Lbl_IslamicFund
        LblValuationMethod.Text = MYLanguage.Lbl_ValuationMethod
        LblFWDValuMethod.Text = MYLanguage.Lbl_FWDValuMethod
        LblExtBankAccNo.Text = MYLanguage.Lbl_ExtBankAccNo
        LblFundCycle.Text = MYLanguage.Lbl_FundCycle
        LblBndProcess.Text = MYLanguage.Lbl_BndProcess
        LblEQTProcess.Text = MYLanguage.Lbl_EqtProcess

        ' The benchmark dropdown and the percentage text box get tips with the same title, but
        ' each of these two labels has its own caption key.
        LblIndexBenchMark.Text = MYLanguage.Lbl_IndexBenchmark
        LblIndexBenchMarkPerc.Text = MYLanguage.Lbl_IndexBenchMarkPerc
        LblBndIntLimit.Text = MYLanguage.Lbl_BndIntLimit
        LblUPCapSettLeg.Text = MYLanguage.Lbl_UPCapSettLeg
        LblFundCountry.Text = MYLanguage.Lbl_FundCountry
        LblEndInitialOffer.Text = MYLanguage.Lbl_EndInitialOffer
        LblInitialOfferPrice.Text = MYLanguage.Lbl_InitialOfferPrice
        LblCashCPGroup.Text = MYLanguage.Lbl_CashCPGroup
        LblPrintCashFlag.Text = MYLanguage.Lbl_PrintCashFlag

        ' The limit captions here go with the tips in the CAP block, which runs from the 7-day
        ' limit through to the SMF Islamic flag.
        Lbl7DayLimit.Text = MYLanguage.Lbl_7DayLimit
        Lbl31DayLimit.Text = MYLanguage.Lbl_31DayLimit
        LblCreditLimit.Text = MYLanguage.Lbl_CreditLimit
        LblMaxTenor.Text = MYLanguage.Lbl_MaxTenor
        LblPlaceFlag.Text = MYLanguage.Lbl_PlaceFlag
        LblLimitGroup.Text = MYLanguage.Lbl_LimitGroup
        LblSMFIslamic.Text = MYLanguage.Lbl_SMFIslamic
        LblContactPerson.Text = MYLanguage.Lbl_ContactPerson
        LblAddress.Text = MYLanguage.Lbl_Address
        ' The key is Lbl_CountryID. Both country dropdowns in this method share one Stt_Country
        ' and Stc_Country tip, and that includes the fund country dropdown.
        LblCountry.Text = MYLanguage.Lbl_CountryID
        LblState.Text = MYLanguage.Lbl_State
        LblCity.Text = MYLanguage.Lbl_City
        LblPostalCode.Text = MYLanguage.Lbl_PostalCode
        ' The label LabelEmail2 and the text box TxtEmail2 carry a 2 in their names, but the keys
        ' Lbl_Email, Stt_Email and Stc_Email do not.
        LabelEmail2.Text = MYLanguage.Lbl_Email
        LblWebsite.Text = MYLanguage.Lbl_Website
        LblTel.Text = MYLanguage.Lbl_Telephone
        LblFax.Text = MYLanguage.Lbl_Fax
        LblICNumber.Text = MYLanguage.Lbl_ICNumber
        LblKWSPCode.Text = MYLanguage.Lbl_KWSPCode

        ' Each hidden name and hidden address label gets its own numbered key. The text boxes
        ' beneath them share one tip per kind, so the captions can be told apart while the tips
        ' cannot.
        LblHiddenName1.Text = MYLanguage.Lbl_HiddenName1
        LblHiddenName2.Text = MYLanguage.Lbl_HiddenName2
        LblHiddenAddress1.Text = MYLanguage.Lbl_HiddenAddress1
        LblHiddenAddress2.Text = MYLanguage.Lbl_HiddenAddress2
        LblHiddenAddress3.Text = MYLanguage.Lbl_HiddenAddress3

        lblAmortMethod.Text = MYLanguage.Lbl_AmortizationMethod
        lblSkipAmortAccre.Text = MYLanguage.Lbl_SkipAmortAccre


        ' Lbl_IncludePurification captions the flag, and the CmbIncPurificationFlag dropdown takes
        ' its tip from the matching Stt_ and Stc_IncludePurification pair.
        LblIncPurificationFlag.Text = MYLanguage.Lbl_IncludePurification
        LblUPMultiClassType.Text = MYLanguage.Lbl_UPMultiClassType
        lblRiskFactor.Text = MYLanguage.Lbl_RiskFactor
        ' The import button's caption comes from a Str_ key, not a Lbl_ key. Its tip is set near
        ' the end together with the multi-class type tip.
        btnImpRatio.Text = MYLanguage.Str_ImpRatio

        ' These labels use the Label prefix rather than Lbl. The shadow flag dropdown's three
        ' entries and its tip are set later in this method.
        LabelShadow.Text = MYLanguage.Lbl_ShadowFlag
        LabelMirrorFund.Text = MYLanguage.Lbl_MirrorFund
        LabelExchgGnL.Text = MYLanguage.Lbl_ExchgGnL
        ' The caption and the tip on cmbCshFundAutoCap use the same PairingFundAutoCap topic, even
        ' though the dropdown's name says CshFund.
        lblPairingFundAutoCap.Text = MYLanguage.Lbl_PairingFundAutoCap
        lblFG2.Text = MYLanguage.Lbl_FG2

        LblEOYRolloverGrace.Text = MYLanguage.Lbl_EOYRolloverGrace
        lblCshAccVal.Text = MYLanguage.Lbl_CshAccVal

        ' The pricing currency dropdown CmbPricingCur is the third control to use the shared
        ' currency tip. So this caption is localized on its own, while the tip is not.
        LblPricingCurrency.Text = MYLanguage.Lbl_PricingCurrency
        ' Fixed text, not taken from MYLanguage, so this label reads the same in every language.
        LblAgentCode.Text = "Agent/Referral Code:"
        ' The key is spelled Lbl_WithdrwalFlag. It has to match the MYLanguage member letter for
        ' letter, though not in case, or the line will not compile.
        LblWithdrawalFlag.Text = MYLanguage.Lbl_WithdrwalFlag
        LblPerfFeeFreq.Text = MYLanguage.Lbl_PerfFeeFreq
        LblPerfFeeRate.Text = MYLanguage.Lbl_PerfFeeRate
        ' The base fund label uses a Lbl_ key, but the dropdown's tip uses Str_BaseFund for both
        ' of its parts. Editing the label text has no effect on the tip.
        LblBaseFund.Text = MYLanguage.Lbl_BaseFund

        ' Bond and CP accrued interest calculation get captions here, and no tip for either is set
        ' in this method.
        lbl_BndAccInt.Text = MYLanguage.Lbl_BondAccIntCalc
        lbl_CPAccInt.Text = MYLanguage.Lbl_CPAccIntCalc

        ' Of this group, the licence agent and commission category dropdowns get tips later in
        ' this method. The commission category tip reuses the fund category pair.
        LblLicenseAgent.Text = MYLanguage.Lbl_LicenseAgent
        LblCommissionCat.Text = MYLanguage.Lbl_CommissionCat
        LblForceSell.Text = MYLanguage.Lbl_ForceSell

        ' The tax and registration captions from here to the e-invoice label go with the last two
        ' tip blocks of the method. Those blocks cover TIN, registration, SST, MSIC,
        ' classification, tax type, identity and last account close date.
        LblTINNo.Text = MYLanguage.Lbl_TIN
        LblSSTNo.Text = MYLanguage.Lbl_SSTNo
        LblRegNo.Text = MYLanguage.Lbl_RegistrationNo
        LblMSIC.Text = MYLanguage.Lbl_MSICCode
        ' The key Lbl_ClassficationCode, like Stt_ClassficationCode and Stc_ClassficationCode
        ' below, must keep the spelling that the MYLanguage member uses.
        LblClassification.Text = MYLanguage.Lbl_ClassficationCode
        LblTaxType.Text = MYLanguage.Lbl_TaxType
        LblIdentity.Text = MYLanguage.Lbl_IdentityType
        LblLastAccCloseDate.Text = MYLanguage.Lbl_LastAccCloseDate
        LblEInvoice.Text = MYLanguage.Lbl_Einvoice
        ' Fixed text as well; it does not follow the chosen language.
        lblAuthorizationSign.Text = "Account Operating Instruction"


        ' Dropdown entries are replaced by position, not added. Each index used below must already
        ' exist in the control's Items, or the assignment fails. The text changes with the
        ' language, so anything that turns a choice into a stored value has to go by index, not by
        ' text.
        CmbEquityMonitorFlag.Properties.Items(0) = MYLanguage.Str_NA
        CmbEquityMonitorFlag.Properties.Items(1) = MYLanguage.Col_MarketValue
        ' Only indices 0 to 2 are written. If the control holds more items than that, the extra
        ' ones keep whatever text they already had.
        CmbEquityMonitorFlag.Properties.Items(2) = MYLanguage.Col_Cost

        ' Indices 0 to 2 mean the same as in the equity list above. The bond list adds book value
        ' and clean market value at 3 and 4, so it needs five items where the equity list needs
        ' three.
        CmbBondMonitorFlag.Properties.Items(0) = MYLanguage.Str_NA
        CmbBondMonitorFlag.Properties.Items(1) = MYLanguage.Col_MarketValue
        CmbBondMonitorFlag.Properties.Items(2) = MYLanguage.Col_Cost
        CmbBondMonitorFlag.Properties.Items(3) = MYLanguage.Col_BookValue
        CmbBondMonitorFlag.Properties.Items(4) = MYLanguage.Col_CleanMarketValue

        ' In this section the ItemN keys are numbered to match the index they fill, so Items(2)
        ' gets Item2. A new entry therefore needs both the next index and the next numbered key in
        ' MYLanguage.
        CmbSpecialValuation.Properties.Items(0) = MYLanguage.Str_SpecialValuationItem0
        CmbSpecialValuation.Properties.Items(1) = MYLanguage.Str_SpecialValuationItem1
        CmbSpecialValuation.Properties.Items(2) = MYLanguage.Str_SpecialValuationItem2

        ' Both flags get exactly two entries, at 0 and 1. The meaning of each index comes from the
        ' MYLanguage text, not from anything in this code.
        CmbForeignFlag.Properties.Items(0) = MYLanguage.Str_ForeignFlagItem0
        CmbForeignFlag.Properties.Items(1) = MYLanguage.Str_ForeignFlagItem1

        CmbUTFlag.Properties.Items(0) = MYLanguage.Str_UTFlagItem0
        CmbUTFlag.Properties.Items(1) = MYLanguage.Str_UTFlagItem1

        ' False is at index 0 and True at 1, the same order as the No/Yes lists below. Index 0 is
        ' the negative choice in all of them.
        CmbStampDutyFlag.Properties.Items(0) = MYLanguage.Str_False
        CmbStampDutyFlag.Properties.Items(1) = MYLanguage.Str_True


        CmbIslamicFund.Properties.Items(0) = MYLanguage.Str_No
        CmbIslamicFund.Properties.Items(1) = MYLanguage.Str_Yes

        ' Each of the valuation method, bond process and equity process dropdowns gets two
        ' entries, with the key number equal to the index.
        CmbValuationMethod.Properties.Items(0) = MYLanguage.Str_FundValuationMethodItem0
        CmbValuationMethod.Properties.Items(1) = MYLanguage.Str_FundValuationMethodItem1

        CmbBondProcess.Properties.Items(0) = MYLanguage.Str_BndProcessItem0
        CmbBondProcess.Properties.Items(1) = MYLanguage.Str_BndProcessItem1

        CmbEQTProcess.Properties.Items(0) = MYLanguage.Str_EqtProcessItem0
        CmbEQTProcess.Properties.Items(1) = MYLanguage.Str_EqtProcessItem1

        ' Five place choices at indices 0 to 4.
        CmbPlaceFlag.Properties.Items(0) = MYLanguage.Str_PlaceFlagItem0
        CmbPlaceFlag.Properties.Items(1) = MYLanguage.Str_PlaceFlagItem1
        CmbPlaceFlag.Properties.Items(2) = MYLanguage.Str_PlaceFlagItem2
        CmbPlaceFlag.Properties.Items(3) = MYLanguage.Str_PlaceFlagItem3
        ' The key Str_PlaceFLagItem4 differs in case from items 0 to 3. It still binds because
        ' Visual Basic ignores case in member names.
        CmbPlaceFlag.Properties.Items(4) = MYLanguage.Str_PlaceFLagItem4

        ' The two limit group entries come from numbered keys. The tip set in the CAP block takes
        ' its content from Stc_LimtiGroupStatus.
        CmbLimitGroup.Properties.Items(0) = MYLanguage.Str_LimitGroupItem0
        CmbLimitGroup.Properties.Items(1) = MYLanguage.Str_LimitGroupItem1

        ' CmbIslamicFund and this dropdown are the only two that use Str_No and Str_Yes in this
        ' method. Changing either of those strings changes both dropdowns at once.
        CmbSMFIslamic.Properties.Items(0) = MYLanguage.Str_No
        CmbSMFIslamic.Properties.Items(1) = MYLanguage.Str_Yes


        ' Five methods at indices 0 to 4; the control must hold at least five items.
        cmbAmortMethod.Properties.Items(0) = MYLanguage.Str_AmortMethodItem0
        cmbAmortMethod.Properties.Items(1) = MYLanguage.Str_AmortMethodItem1
        cmbAmortMethod.Properties.Items(2) = MYLanguage.Str_AmortMethodItem2
        cmbAmortMethod.Properties.Items(3) = MYLanguage.Str_AmortMethodItem3
        cmbAmortMethod.Properties.Items(4) = MYLanguage.Str_AmortMethodItem4

        cmbSkipAmortAccre.Properties.Items(0) = MYLanguage.Str_SkipAmortAccreItem0
        cmbSkipAmortAccre.Properties.Items(1) = MYLanguage.Str_SkipAmortAccreItem1

        ' Seven entries, indices 0 to 6, so the control must hold at least seven items.
        cmbUPMultiClassType.Properties.Items(0) = MYLanguage.Str_UPMultiClassNA
        ' The entries at indices 0, 1, 2, 4 and 5 come from MYLanguage, and those at 3 and 6 are
        ' literals. A language switch therefore translates five of the seven entries.
        cmbUPMultiClassType.Properties.Items(1) = MYLanguage.Str_UPBaseFund
        cmbUPMultiClassType.Properties.Items(2) = MYLanguage.Str_UPMultiClassFund
        ' This entry and the one at index 6 are fixed text and read the same in every language.
        ' Their leading number equals the index, so keep the two in step if entries move.
        cmbUPMultiClassType.Properties.Items(3) = "3 - Unit Ratio Base Fund"
        ' Judging by the key names, 4 and 5 are the MCR forms of the base fund at 1 and the
        ' multi-class fund at 2.
        cmbUPMultiClassType.Properties.Items(4) = MYLanguage.Str_UPBaseFundMCR
        cmbUPMultiClassType.Properties.Items(5) = MYLanguage.Str_UPMultiClassFundMCR
        cmbUPMultiClassType.Properties.Items(6) = "6 - Unit Ratio Multi Class Fund"

        ' There are three shadow entries, from Str_ShadowFlagDesc0 to Desc2, with the same
        ' number-to-index rule as the ItemN keys.
        CmbShadow.Properties.Items(0) = MYLanguage.Str_ShadowFlagDesc0
        CmbShadow.Properties.Items(1) = MYLanguage.Str_ShadowFlagDesc1
        CmbShadow.Properties.Items(2) = MYLanguage.Str_ShadowFlagDesc2

        ' The exchange gain and loss dropdown and the withdrawal dropdown each get two numbered
        ' entries. Their tips are set near the end of the method.
        CmbExchgGnL.Properties.Items(0) = MYLanguage.Str_ExchgGnLItem0
        CmbExchgGnL.Properties.Items(1) = MYLanguage.Str_ExchgGnLItem1

        CmbWithdrawalFlag.Properties.Items(0) = MYLanguage.Str_WithdrawalFlagItem0
        CmbWithdrawalFlag.Properties.Items(1) = MYLanguage.Str_WithdrawalFlagItem1

        ' Three frequency entries sit at indices 0 to 2, and the perf fee rate text box next to
        ' them gets a separate tip.
        cmbPerfFeeFreq.Properties.Items(0) = MYLanguage.Str_PerfFeeFreqItem0
        cmbPerfFeeFreq.Properties.Items(1) = MYLanguage.Str_PerfFeeFreqItem1
        cmbPerfFeeFreq.Properties.Items(2) = MYLanguage.Str_PerfFeeFreqItem2

        ' This is the window title. It is reassigned on each call, so it follows the current
        ' MYLanguage.
        Me.Text = MYLanguage.Str_FundWizard

        ' The introduction and finish texts come from keys named for a stock wizard,
        ' Str_StockSecWizardIntro and Str_StockWizCompleteFinish, while this heading uses
        ' Str_FundWizard-style fund keys.
        WelcomeWizardPage.Text = MYLanguage.Str_WelcomeToFundWizard
        ' The welcome page text is set here along with the label on its proceed button.
        WelcomeWizardPage.IntroductionText = MYLanguage.Str_StockSecWizardIntro
        WelcomeWizardPage.ProceedText = MYLanguage.Str_NextPage

        ' Both fund information pages get the same heading and description, so only their fields
        ' tell them apart.
        PageFundInfo_1.Text = MYLanguage.Hdr_FundInformation
        PageFundInfo_1.DescriptionText = MYLanguage.Hdr_BasicFundInformation

        ' The group on the first page repeats the page heading text.
        grpFundInfo.Text = MYLanguage.Hdr_FundInformation
        grpDeclaration.Text = MYLanguage.Hdr_Declaration


        ' Captions only; whether each box is ticked is left untouched.
        ChkDeclareInactive.Text = MYLanguage.Str_Inactive
        ChkMGSCash.Text = MYLanguage.Str_MGSCash
        ChkPayManagementFee.Text = MYLanguage.Str_PayManagementFee
        ChkPayOtherFee.Text = MYLanguage.Str_PayOtherFee
        ChkMonitorFlag.Text = MYLanguage.Str_MonitorFlag
        ChkRollEOY.Text = MYLanguage.Str_RollEOY
        ChkSkipLimit.Text = MYLanguage.Str_SkipLimitCheck

        PageFundInfo_2.Text = MYLanguage.Hdr_FundInformation
        PageFundInfo_2.DescriptionText = MYLanguage.Hdr_BasicFundInformation
        ' Like grpFundInfo on the first page, this group repeats the shared Hdr_FundInformation
        ' heading.
        grpFundInformation2.Text = MYLanguage.Hdr_FundInformation

        ' The cash parameters page and its group share Hdr_CashParameters, and the page's
        ' description comes from Str_SetCashParameters.
        PageCashParameters.Text = MYLanguage.Hdr_CashParameters
        PageCashParameters.DescriptionText = MYLanguage.Str_SetCashParameters
        grpCashParameter.Text = MYLanguage.Hdr_CashParameters

        PageOptional.Text = MYLanguage.Str_EnterOptionalSetting
        ' The description is a literal rather than a MYLanguage key, so it is the same in every
        ' language.
        PageOptional.DescriptionText = ""

        GrpCharges.Text = MYLanguage.Hdr_Charges
        ' GrpCounterParty is headed with Hdr_ContactInformation. The group name and the key
        ' differ, so search for both when tracing this caption.
        GrpCounterParty.Text = MYLanguage.Hdr_ContactInformation
        GrpConfidentialInfo.Text = MYLanguage.Hdr_ConfidentialInformation
        GrpAgent.Text = MYLanguage.Hdr_AgentInfo

        ' The completion page heading has its own Hdr_ key, separate from the proceed and finish
        ' texts that follow.
        CompletionWizardPage.Text = MYLanguage.Hdr_CompletionWizardPage
        ' The completion page gets its own proceed and finish texts, apart from the welcome
        ' page's.
        CompletionWizardPage.ProceedText = MYLanguage.Str_Tosavethechangesclickfinish
        CompletionWizardPage.FinishText = MYLanguage.Str_StockWizCompleteFinish

        ' Captions only; the tick state of each follow-up setup choice is not changed here.
        chkRptAttWiz.Text = MYLanguage.Str_SetupFundReportAttribute
        chkFundGrpWiz.Text = MYLanguage.Str_SetupFundGroup
        chkVetoWiz.Text = MYLanguage.Str_SetupFundVeto
        chkLimitWiz.Text = MYLanguage.Str_SetupFundLimit
        chkFeeSetting.Text = MYLanguage.Str_SetupFundFee

        ' This is the last caption in the method. Everything after it assigns SuperTips.
        GrpFundExtension.Text = MYLanguage.Hdr_FundExtension

        ' Fund Parameter
        CmbCashflow.SuperTip = GetSuperTips(MYLanguage.Stt_Cashflow, MYLanguage.Stc_Cashflow)
        ' As on the line above, each tip is built from a Stt_ string and then a Stc_ string.
        ' Controls of one kind share a pair, so changing that text in MYLanguage changes every
        ' control that uses it.
        CmbRiskAppetite.SuperTip = GetSuperTips(MYLanguage.Stt_RiskAppetite, MYLanguage.Stc_RiskAppetite)
        ' Assigning SuperTip replaces the control's current tip. Calling this method again after a
        ' language change therefore installs tips built from the new strings and leaves no stale
        ' ones behind.
        CmbTimeHorizon.SuperTip = GetSuperTips(MYLanguage.Stt_TimeHorizon, MYLanguage.Stc_TimeHorizon)
        CmbNetWorthMillion.SuperTip = GetSuperTips(MYLanguage.Stt_NetWorthMillion, MYLanguage.Stc_NetWorthMillion)
        CmbDistributionChannel.SuperTip = GetSuperTips(MYLanguage.Stt_DistributionChannel, MYLanguage.Stc_DistributionChannel)
        CmbIndividualInstitutionRank.SuperTip = GetSuperTips(MYLanguage.Stt_IndividualInstitutionRank, MYLanguage.Stc_IndividualInstitutionRank)
        'SuperTip For Page1
        CmbFundCAT.SuperTip = GetSuperTips(MYLanguage.Stt_FundCAT, MYLanguage.Stc_FundCAT)
        ' The fund code tip takes its content from Stc_FundCodeNew, not from a key named
        ' Stc_FundCode.
        txtFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCodeNew)
        txtFundName.SuperTip = GetSuperTips(MYLanguage.Stt_FundName, MYLanguage.Stc_FundName)
        txtFundDescription.SuperTip = GetSuperTips(MYLanguage.Stt_FundDesc, MYLanguage.Stc_FundDesc)
        txtFundGLPrefix.SuperTip = GetSuperTips(MYLanguage.Stt_FundGLPrefix, MYLanguage.Stc_FundGLPrefix)
        txtFundSortingIndex.SuperTip = GetSuperTips(MYLanguage.Stt_FundSortIndex, MYLanguage.Stc_fundSortIndex)
        ' The same currency pair is used for the foreign liquidity currency and the pricing
        ' currency.
        CmbCurCode.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
        CmbCompanyID.SuperTip = GetSuperTips(MYLanguage.Stt_CompanyId, MYLanguage.Stc_CompanyId)
        ' Local and foreign payment entity share one tip, and its wording does not tell the two
        ' apart.
        CmbPaymentEntityLoc.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentEntity, MYLanguage.Stc_PaymentEntity)
        CmbPaymentEntityFor.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentEntity, MYLanguage.Stc_PaymentEntity)
        CmbForignLiquidityCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
        ' The content key is spelled Stc_FundMangerSearch. The strategy tip below also uses a
        ' Search content key.
        CmbFundManager.SuperTip = GetSuperTips(MYLanguage.Stt_FundManager, MYLanguage.Stc_FundMangerSearch)
        ' CmbADI and txtADINumber share the Stt_ADI title, so their tips open with the same
        ' heading but differ in content.
        CmbADI.SuperTip = GetSuperTips(MYLanguage.Stt_ADI, MYLanguage.Stc_ADI)
        txtADINumber.SuperTip = GetSuperTips(MYLanguage.Stt_ADI, MYLanguage.Stc_ADINumber)
        CmbFundStrategy.SuperTip = GetSuperTips(MYLanguage.Stt_Strategy, MYLanguage.Stc_StrategySearch)
        CmbFundCustodian.SuperTip = GetSuperTips(MYLanguage.Stt_Custodian, MYLanguage.Stc_Custodian)
        CmbFundCDSAccount.SuperTip = GetSuperTips(MYLanguage.Stt_CMBCDSAcc, MYLanguage.Stc_CMBCDSAcc)
        ' Management, trustee and wrap fee all use the settlement code tip.
        CmbManagementFee.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCode, MYLanguage.Stc_SettlementCode)
        CmbTrusteeFee.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCode, MYLanguage.Stc_SettlementCode)
        CmbWrapFee.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCode, MYLanguage.Stc_SettlementCode)
        ' The fund type has its own pair. The four investment type dropdowns below have separate
        ' titles but all share Stc_InvType as content, so editing that string changes all four
        ' tips.
        CmbFundType.SuperTip = GetSuperTips(MYLanguage.Stt_FundType, MYLanguage.Stc_FundType)
        CmbInvType.SuperTip = GetSuperTips(MYLanguage.Stt_OthInvType, MYLanguage.Stc_InvType)
        CmbCshInvType.SuperTip = GetSuperTips(MYLanguage.Stt_CshInvType, MYLanguage.Stc_InvType)
        CmbBndInvType.SuperTip = GetSuperTips(MYLanguage.Stt_BndInvType, MYLanguage.Stc_InvType)
        CmbEqtInvType.SuperTip = GetSuperTips(MYLanguage.Stt_EqtInvType, MYLanguage.Stc_InvType)
        txtFundGLPrefixMap.SuperTip = GetSuperTips(MYLanguage.Stt_FundGLPrefixMap, MYLanguage.Stc_FundGLPrefixMap)

        ' The bond, equity and FX source dropdowns share one tip.
        CmbBNDSource.SuperTip = GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
        CmbEQTSource.SuperTip = GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
        CmbFXSource.SuperTip = GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
        ' The three financial year dates share the Stt_FY title and differ only in the content
        ' string.
        dtFinanceYearStart.SuperTip = GetSuperTips(MYLanguage.Stt_FY, MYLanguage.Stc_FYStart)
        dtFinanceYearEnd.SuperTip = GetSuperTips(MYLanguage.Stt_FY, MYLanguage.Stc_FYEnd)
        dtNormalFinancialYearEnd.SuperTip = GetSuperTips(MYLanguage.Stt_FY, MYLanguage.Stc_NomineeFYEnd)
        ' The inactive date tip title is Stt_IDate, while its label uses Lbl_InactiveDate.
        dtInactiveDate.SuperTip = GetSuperTips(MYLanguage.Stt_IDate, MYLanguage.Stc_InactiveDate)
        ' These tips are set after the entries of the same dropdowns were replaced above. The two
        ' steps are independent, so their order does not matter.
        CmbEquityMonitorFlag.SuperTip = GetSuperTips(MYLanguage.Stt_EqtMonitorFlag, MYLanguage.Stc_EqtMonitorFlag)
        CmbBondMonitorFlag.SuperTip = GetSuperTips(MYLanguage.Stt_BndMonitorFlag, MYLanguage.Stc_BndMonitorFlag)
        CmbSpecialValuation.SuperTip = GetSuperTips(MYLanguage.Stt_SpecialValuation, MYLanguage.Stc_SpecialValuation)
        CmbForeignFlag.SuperTip = GetSuperTips(MYLanguage.Stt_ForeignFlag, MYLanguage.Stc_ForeignFlag)
        CmbUTFlag.SuperTip = GetSuperTips(MYLanguage.Stt_UTFlag, MYLanguage.Stc_UTFlag)
        CmbExpFlag.SuperTip = GetSuperTips(MYLanguage.Stt_ExpFlag, MYLanguage.Stc_ExpFlag)
        CmbGSTExpFlag.SuperTip = GetSuperTips(MYLanguage.Stt_GSTExpFlag, MYLanguage.Stc_GSTExpFlag)
        ' The text box is named txtModalCode while its label and tip keys say ModelCode. Use the
        ' field name as declared when searching.
        txtModalCode.SuperTip = GetSuperTips(MYLanguage.Stt_ModelCode, MYLanguage.Stc_ModelCode)
        txtMaxPriceRise.SuperTip = GetSuperTips(MYLanguage.Stt_MaxPriceRise, MYLanguage.Stc_MaxPriceRise)
        txtMaxPriceFall.SuperTip = GetSuperTips(MYLanguage.Stt_MaxPriceFall, MYLanguage.Stc_MaxPriceFall)
        txtFundPaidUpCapital.SuperTip = GetSuperTips(MYLanguage.Stt_PaidUpCapital, MYLanguage.Stc_PaidUpCapital)
        CmbStampDutyFlag.SuperTip = GetSuperTips(MYLanguage.Stt_StampDutyExempted, MYLanguage.Stc_StampDutyExempted)
        ' The Islamic fund dropdown uses Stt_Islamic and Stc_IslamicFlag. CmbSMFIslamic in the CAP
        ' block has its own SMFIslamic pair.
        CmbIslamicFund.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_IslamicFlag)
        txtExternalBankAccNo.SuperTip = GetSuperTips(MYLanguage.Stt_ExtBankAccNo, MYLanguage.Stc_ExtBankAccNo)
        CmbValuationMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)
        CmbFundCycle.SuperTip = GetSuperTips(MYLanguage.Stt_FundCycle, MYLanguage.Stc_FundCycle)
        CmbBondProcess.SuperTip = GetSuperTips(MYLanguage.Stt_BndProcess, MYLanguage.Stc_BndProcess)
        CmbEQTProcess.SuperTip = GetSuperTips(MYLanguage.Stt_EqtProcess, MYLanguage.Stc_EqtProcess)

        CmbIndexBenchMark.SuperTip = GetSuperTips(MYLanguage.Stt_IndexBenchMark, MYLanguage.Stc_IndexBenchMark)
        ' The benchmark dropdown and the percentage box share one title and differ in content.
        txtIndexBenchMark.SuperTip = GetSuperTips(MYLanguage.Stt_IndexBenchMark, MYLanguage.Stc_IndexBenchMarkPerc)
        txtBondInternalLimit.SuperTip = GetSuperTips(MYLanguage.Stt_BndIntLimit, MYLanguage.Stc_BndIntLimit)
        ' The text box is named txtUPCapSettLef, and its label and keys end in SettLeg.
        txtUPCapSettLef.SuperTip = GetSuperTips(MYLanguage.Stt_UPCapSettLeg, MYLanguage.Stc_UPCapSettLeg)
        ' The fund country dropdown shares the Stt_Country and Stc_Country pair with CmbCountry in
        ' the contact section.
        cmbFundCountry.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
        dtInitOfferPeriod.SuperTip = GetSuperTips(MYLanguage.Stt_EndInitialOffer, MYLanguage.Stc_EndInitialOffer)
        txtInitOfferPrice.SuperTip = GetSuperTips(MYLanguage.Stt_InitialOfferPrice, MYLanguage.Stc_InitialOfferPrice)
        CmbCashCPGroup.SuperTip = GetSuperTips(MYLanguage.Stt_CashCPGroup, MYLanguage.Stc_CashCPGroup)
        txtPrintCashFlag.SuperTip = GetSuperTips(MYLanguage.Stt_PrintCashFlag, MYLanguage.Stc_PrintCashFlag)

        'CAP
        txt7DayLimit.SuperTip = GetSuperTips(MYLanguage.Stt_7DayLimit, MYLanguage.Stc_7DayLimit)
        ' Each CAP limit field has its own Stt_ and Stc_ pair, so these tips can be translated
        ' separately from one another.
        txt31DayLimit.SuperTip = GetSuperTips(MYLanguage.Stt_31DayLimit, MYLanguage.Stc_31DayLimit)
        txtCreditLimit.SuperTip = GetSuperTips(MYLanguage.Stt_CreditLimit, MYLanguage.Stc_CreditLimit)
        txtMaxTenor.SuperTip = GetSuperTips(MYLanguage.Stt_MaxTenor, MYLanguage.Stc_MaxTenor)
        CmbPlaceFlag.SuperTip = GetSuperTips(MYLanguage.Stt_PlaceFlag, MYLanguage.Stc_PlaceFlag)
        ' The limit group tip takes its content from the key as spelled, Stc_LimtiGroupStatus.
        CmbLimitGroup.SuperTip = GetSuperTips(MYLanguage.Stt_LimitGroup, MYLanguage.Stc_LimtiGroupStatus)
        CmbSMFIslamic.SuperTip = GetSuperTips(MYLanguage.Stt_SMFIslamic, MYLanguage.Stc_SMFIslamic)

        ' No charges label caption is set in this method. Apart from this tip, the only charges
        ' text here is the Hdr_Charges heading on GrpCharges.
        CmbCharges.SuperTip = GetSuperTips(MYLanguage.Stt_Charges, MYLanguage.Stc_Charges)
        txtContactPerson.SuperTip = GetSuperTips(MYLanguage.Stt_ContactPerson, MYLanguage.Stc_ContactPerson)
        txtAddress.SuperTip = GetSuperTips(MYLanguage.Stt_Address, MYLanguage.Stc_Address)
        CmbCountry.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
        CmbState.SuperTip = GetSuperTips(MYLanguage.Stt_State, MYLanguage.Stc_State)
        CmbCity.SuperTip = GetSuperTips(MYLanguage.Stt_City, MYLanguage.Stc_City)
        txtPostalCode.SuperTip = GetSuperTips(MYLanguage.Stt_PostalCode, MYLanguage.Stc_PostalCode)
        TxtEmail2.SuperTip = GetSuperTips(MYLanguage.Stt_Email, MYLanguage.Stc_Email)
        txtWebsite.SuperTip = GetSuperTips(MYLanguage.Stt_Website, MYLanguage.Stc_Website)
        txtTel.SuperTip = GetSuperTips(MYLanguage.Stt_Tel, MYLanguage.Stc_Tel)
        txtFax.SuperTip = GetSuperTips(MYLanguage.Stt_Fax, MYLanguage.Stc_Fax)
        txtIC.SuperTip = GetSuperTips(MYLanguage.Stt_ICNumber, MYLanguage.Stc_ICNumber)
        txtKWSPCode.SuperTip = GetSuperTips(MYLanguage.Stt_KWSPCode, MYLanguage.Stc_KWSPCode)
        ' Both hidden name boxes share one tip, and the three hidden address boxes below share
        ' another.
        txtHiddenName1.SuperTip = GetSuperTips(MYLanguage.Stt_HiddenName, MYLanguage.Stc_HiddenName)
        txtHiddenName2.SuperTip = GetSuperTips(MYLanguage.Stt_HiddenName, MYLanguage.Stc_HiddenName)
        txtHiddenAddress1.SuperTip = GetSuperTips(MYLanguage.Stt_HiddenAddress, MYLanguage.Stc_HiddenAddress)
        txtHiddenAddress2.SuperTip = GetSuperTips(MYLanguage.Stt_HiddenAddress, MYLanguage.Stc_HiddenAddress)
        txtHiddenAddress3.SuperTip = GetSuperTips(MYLanguage.Stt_HiddenAddress, MYLanguage.Stc_HiddenAddress)

        cmbAmortMethod.SuperTip = GetSuperTips(MYLanguage.Stt_AmortMethod, MYLanguage.Stc_AmortMethod)
        cmbSkipAmortAccre.SuperTip = GetSuperTips(MYLanguage.Stt_SkipAmortAccre, MYLanguage.Stc_SkipAmortAccre)
        ' The purification tip pair matches the caption key Lbl_IncludePurification.
        CmbIncPurificationFlag.SuperTip = GetSuperTips(MYLanguage.Stt_IncludePurification, MYLanguage.Stc_IncludePurification)
        ' The tip comes wholly from MYLanguage, even though two of this dropdown's entries are
        ' literal text.
        cmbUPMultiClassType.SuperTip = GetSuperTips(MYLanguage.Stt_UPMultiClassFundType, MYLanguage.Stc_UPMultiClassFundType)
        btnImpRatio.SuperTip = GetSuperTips(MYLanguage.Stt_ImpRatioStkList, MYLanguage.Stc_ImpRatioStkList)

        CmbShadow.SuperTip = GetSuperTips(MYLanguage.Stt_ShadowFlag, MYLanguage.Stc_ShadowFlag)
        CmbMirrorFund.SuperTip = GetSuperTips(MYLanguage.Stt_MirrorFund, MYLanguage.Stc_MirrorFund)
        CmbExchgGnL.SuperTip = GetSuperTips(MYLanguage.Stt_ExchgGnL, MYLanguage.Stc_ExchgGnL)
        ' The pairing fund keys are applied to cmbCshFundAutoCap, the same topic as
        ' lblPairingFundAutoCap.
        cmbCshFundAutoCap.SuperTip = GetSuperTips(MYLanguage.Stt_PairingFundAutoCap, MYLanguage.Stc_PairingFundAutoCap)
        cmbFG2.SuperTip = GetSuperTips(MYLanguage.Stt_FG2, MYLanguage.Stc_FG2)

        CmbPricingCur.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
        ' The bond transaction method label is set first on Page 1, but its tip is assigned here.
        ' Label order and tip order are not kept in step.
        CmbBndTranMethod.SuperTip = GetSuperTips(MYLanguage.Stt_BondTranMethod, MYLanguage.Stc_BondTranMethod)
        ' The agent code tip follows the chosen language, but its label is fixed English text.
        ' After a language switch, the two can read in different languages.
        CmbAgentCode.SuperTip = GetSuperTips(MYLanguage.Stt_AgentCode, MYLanguage.Stc_AgentCodeSelect)
        CmbWithdrawalFlag.SuperTip = GetSuperTips(MYLanguage.Stt_WithdrawalFlag, MYLanguage.Stc_WithdrawalFlag)
        cmbPerfFeeFreq.SuperTip = GetSuperTips(MYLanguage.Stt_PerfFeeFreq, MYLanguage.Stc_PerfFeeFreq)
        ' The rate text box and the frequency dropdown each have their own tip pair.
        txtPerfFeeRate.SuperTip = GetSuperTips(MYLanguage.Stt_PerfFeeRate, MYLanguage.Stc_PerfFeeRate)
        ' Str_BaseFund serves as both title and content here, unlike the Stt_/Stc_ pairs around
        ' it.
        CmbBaseFund.SuperTip = GetSuperTips(MYLanguage.Str_BaseFund, MYLanguage.Str_BaseFund)

        CmbLicenseAgent.SuperTip = GetSuperTips(MYLanguage.Stt_LicenseAgent, MYLanguage.Stc_LicenseAgent)
        ' The commission category dropdown reuses the fund category pair given to CmbFundCAT. Its
        ' label, however, has its own Lbl_CommissionCat key.
        CmbCommissionCat.SuperTip = GetSuperTips(MYLanguage.Stt_FundCAT, MYLanguage.Stc_FundCAT)

        ' The MSIC tip keys end in MSICNo, while the label key is Lbl_MSICCode.
        CmbMSIC.SuperTip = GetSuperTips(MYLanguage.Stt_MSICNo, MYLanguage.Stc_MSICNo)
        CmbClassification.SuperTip = GetSuperTips(MYLanguage.Stt_ClassficationCode, MYLanguage.Stc_ClassficationCode)
        CmbTaxType.SuperTip = GetSuperTips(MYLanguage.Stt_TaxType, MYLanguage.Stc_TaxType)
        CmbIdentity.SuperTip = GetSuperTips(MYLanguage.Stt_IdentityType, MYLanguage.Stc_IdentityType)

        ' These three text box tips match the TIN, registration and SST labels captioned earlier.
        TxtTINNo.SuperTip = GetSuperTips(MYLanguage.Stt_TINNo, MYLanguage.Stc_TINNo)
        txtRegNo.SuperTip = GetSuperTips(MYLanguage.Stt_RegNo, MYLanguage.Stc_RegNo)
        txtSSTNo.SuperTip = GetSuperTips(MYLanguage.Stt_SSTNo, MYLanguage.Stc_SSTNo)
        ' This is the last assignment. Each tip assignment stands alone, so new ones can be added
        ' anywhere in this block.
        dtLastAccCloseDate.SuperTip = GetSuperTips(MYLanguage.Stt_LastAccCloseDate, MYLanguage.Stc_LastAccCloseDate)

    End Sub


End Class
