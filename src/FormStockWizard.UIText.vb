' Sets every user-visible string on the stock security wizard at run time: navigation captions,
' field labels for the cash, equity, bond, derivative, forex, forward, swap, property, duplicate,
' linked-note and UTF pages, page and group titles, the fixed choices of each dropdown, and the
' tooltips. Text comes from MYLanguage properties, apart from a few literal English captions and
' tooltips. Dropdown choices are appended with Items.Add, so the order of the Add calls fixes each
' choice's index, and any code that reads or sets a selected index has to match that order.
' Nothing clears the lists first, so a second call would append every choice again; the method has
' to run only once per form instance.
Imports DevExpress.XtraEditors

Imports FendaRenLib

Partial Public Class FormStockWizard
	Inherits XtraForm

#Region "Language"

    ''' <summary>
    ''' Fills every caption, page title, dropdown list and tooltip on the wizard from MYLanguage. It
    ''' must run after the designer has created the controls, because a control that is still
    ''' Nothing here throws a NullReferenceException.
    ''' </summary>
    Private Sub ApplyUIText()

		' These four captions belong to the wizard control itself, so they apply to the navigation
		' buttons on every page.
		Wizard.PreviousText = MYLanguage.Btn_WizBack
		Wizard.NextText = MYLanguage.Btn_WizNext
		' Btn_Cancel is a general key, not one of the Btn_Wiz keys used for the other three
		' buttons, so rewording it also changes any other caption in the program that reads that
		' key.
		Wizard.CancelText = MYLanguage.Btn_Cancel
		Wizard.FinishText = MYLanguage.Btn_WizFinish
		'main page
#Region "label Cash"

		' Labels on all the security pages draw on the same MYLanguage keys, such as Lbl_StockCode
		' and Lbl_Active. Changing one key's text changes that caption on every page at once.
		lblCashDecla.Text = MYLanguage.Lbl_Active
		lblCashStockCode.Text = MYLanguage.Lbl_StockCode
		lblCashStockName.Text = MYLanguage.Lbl_StockName
		lblCashDesc.Text = MYLanguage.Lbl_Description
		' The cash, forex and forward counterparty labels all read Lbl_CounterPartyCode, but the
		' DCI counterparty label further down reads Lbl_CashCounterParty. Changing the
		' counterparty caption therefore means checking both keys.
		lblCashCPCode.Text = MYLanguage.Lbl_CounterPartyCode
		lblCashCurrency.Text = MYLanguage.Lbl_CurrencyCode
		lblCashType.Text = MYLanguage.Lbl_CashType
		lblCashAccType.Text = MYLanguage.Lbl_AccountType
		lblCashAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblCashComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblCashCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblCashCountryID.Text = MYLanguage.Lbl_CountryID
		lblCashISINCode.Text = MYLanguage.Lbl_ISINCode
		lblCashRebateFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblCashRebateRate.Text = MYLanguage.Lbl_RebatableRate
		lblCashIDSource.Text = MYLanguage.Lbl_IDSource
		' The cash, forex and forward pages use Lbl_Islamic, while the equity, bond, derivative,
		' swap, linked-note and UTF pages use Lbl_IslamicFlag. These are two separate keys, so
		' rewording one leaves the other pages unchanged.
		lblCashIslamic.Text = MYLanguage.Lbl_Islamic
		lblCashForBank.Text = MYLanguage.Lbl_ForeignBank
		' Lbl_BasisMargin captions this cash basis field and is reused for the swap basis, the DCI
		' basis and the forex basis labels.
		lblCashBasis.Text = MYLanguage.Lbl_BasisMargin
		lblCashStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblCashListed.Text = MYLanguage.Lbl_Listed
		lblCashWithHoldingTax.Text = MYLanguage.Lbl_WithholdingTax
		' Lbl_CapTrnUpfrontRate is used only on this label. The matching editor,
		' cmbCshUpfrontRate, gets its tooltip from the sales-charge keys (Stt_SalesCharge and
		' Stc_SalesCharge), not from a CapTrn key.
		lblCashUpfrontRate.Text = MYLanguage.Lbl_CapTrnUpfrontRate
		' Lbl_ValuationMethod captions the valuation field on the cash, equity, bond, derivative,
		' forex, forward, swap, linked-note and UTF pages. A change to that key shows up on all
		' nine at once.
		lblCashValMethod.Text = MYLanguage.Lbl_ValuationMethod
#End Region

#Region "label Equity"

		' The field is spelled lblEqtStokCode. The assignment has to use that exact name, or the
		' class will not compile.
		lblEqtStokCode.Text = MYLanguage.Lbl_StockCode
		lblEqtStockName.Text = MYLanguage.Lbl_StockName
		lblEqtDesc.Text = MYLanguage.Lbl_Description
		lblEqtIssuerCode.Text = MYLanguage.Lbl_IssuerCode
		' lblEqtIssuedSize reads Lbl_IssuerSize. The bond and UTF issued-size labels use the same
		' key, and all three issued-size editors get their tooltip from Stt_IssuerSize and
		' Stc_IssuerSize.
		lblEqtIssuedSize.Text = MYLanguage.Lbl_IssuerSize
		' The KLSE sector and internal sector labels here use the same two keys as the bond and
		' UTF pages, so one change affects all three pages.
		lblEqtKLSESector.Text = MYLanguage.Lbl_KLSESector
		lblEqtInternalSector.Text = MYLanguage.Lbl_InternalSector
		lblEqtAccType.Text = MYLanguage.Lbl_AccountType
		lblEqtAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblEqtComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblEqtCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblEqtCurrCode.Text = MYLanguage.Lbl_CurrencyCode
		lblEqtCountryID.Text = MYLanguage.Lbl_CountryID
		lblEqtISINCode.Text = MYLanguage.Lbl_ISINCode
		lblEqtIDSource.Text = MYLanguage.Lbl_IDSource
		lblEqtStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblEqtListed.Text = MYLanguage.Lbl_Listed
		lblEqtIslamic.Text = MYLanguage.Lbl_IslamicFlag
		lblEqtRebatableFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblEqtRebatableRate.Text = MYLanguage.Lbl_RebatableRate
		' The combo this label names, CmbEqtLowerCostMV, gets its tooltip from the
		' valuation-method keys further down. cmbEqtValMethod uses the same keys, so the two
		' equity valuation editors show identical tooltips.
		lblEqtLowerCostMV.Text = MYLanguage.Lbl_LowerCostMV
		lblEqtDecla.Text = MYLanguage.Lbl_Active

		lblEqtMaturityDate.Text = MYLanguage.Lbl_MaturityDate
		lblEqtPaidUpCapital.Text = MYLanguage.Lbl_PaidUpCapital
		lblEqtUnitTrust.Text = MYLanguage.Lbl_UnitTrust
		lblEqtBoard.Text = MYLanguage.Lbl_Board
		lblEqtTransactionCall.Text = MYLanguage.Lbl_TransactionCall
		' The equity page uses Lbl_StockExchange. The derivative, forward, swap and linked-note
		' pages use the separate key Lbl_Exchange for their exchange labels.
		lblEqtStockExchg.Text = MYLanguage.Lbl_StockExchange
		lblEqtStockType.Text = MYLanguage.Lbl_StockType
		' Lbl_CustomerAddress is used only on the equity page. The bond page's address label reads
		' Lbl_BondCustodianAddress instead.
		lblEqtCustAddress.Text = MYLanguage.Lbl_CustomerAddress
		lblEqtForeignStock.Text = MYLanguage.Lbl_ForeignStock
		lblEqtParValue.Text = MYLanguage.Lbl_ParValue
		lblEqtExerciseDate.Text = MYLanguage.Lbl_ExerciseDate
		lblEqtExercisePrice.Text = MYLanguage.Lbl_ExercisePrice
		lblEqtOtherCode1.Text = MYLanguage.Lbl_OtherCode1
		lblEqtOtherCode2.Text = MYLanguage.Lbl_OtherCode2
		' lblLotRoundingOverwrite has no Eqt in its name, unlike the rest of this block. Its
		' editor, TxtEqtLotRoundingOverwrite, gets the Stt_LotRoundingOverwrite tooltip in the
		' equity part 2 tooltips.
		lblLotRoundingOverwrite.Text = MYLanguage.Lbl_LotRoundingOverWrite
		lblEqtValMethod.Text = MYLanguage.Lbl_ValuationMethod
#End Region

#Region "label Bond"

		lblBndDeclare.Text = MYLanguage.Lbl_Active
		lblBndStockCode.Text = MYLanguage.Lbl_StockCode
		lblBndStockName.Text = MYLanguage.Lbl_StockName
		lblBndDescription.Text = MYLanguage.Lbl_Description
		lblBndIssuerCode.Text = MYLanguage.Lbl_IssuerCode
		' As on the equity page, the issued-size label reads Lbl_IssuerSize, not an issued-size
		' key.
		lblBndIssuedSize.Text = MYLanguage.Lbl_IssuerSize
		lblBndAccountType.Text = MYLanguage.Lbl_AccountType
		lblBndKLSESector.Text = MYLanguage.Lbl_KLSESector
		lblBndInternalSector.Text = MYLanguage.Lbl_InternalSector
		' The bond currency label reads Lbl_CurrencyCode, like the cash, equity and UTF currency
		' labels. The derivative, forward, swap and linked-note pages use Lbl_StockCurrency
		' instead.
		lblBndCurrCode.Text = MYLanguage.Lbl_CurrencyCode
		lblBndAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblBndComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblBndCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblBndCountryID.Text = MYLanguage.Lbl_CountryID
		' Lbl_FacilityCode and its tooltip keys Stt_FacilityCode and Stc_FacilityCode appear only
		' on the bond page.
		lblBndFacilityCode.Text = MYLanguage.Lbl_FacilityCode
		lblBndISINCode.Text = MYLanguage.Lbl_ISINCode
		lblBndIDSource.Text = MYLanguage.Lbl_IDSource
		lblBndListed.Text = MYLanguage.Lbl_Listed
		lblBndIslamic.Text = MYLanguage.Lbl_IslamicFlag
		lblBndRebatableFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblBndRebatableRate.Text = MYLanguage.Lbl_RebatableRate

		' This caption is a fixed English string, not a MYLanguage key, so it stays the same
		' whatever the user's language.
		lblLocalStockCode.Text = "Local Stock Code:"
		' Lbl_Frequency is shared by this bond label, the swap frequency label and the SP
		' frequency label.
		lblBndFrequency.Text = MYLanguage.Lbl_Frequency
		lblBndCoupon.Text = MYLanguage.Lbl_Coupon
		lblBndMaturityDate.Text = MYLanguage.Lbl_MaturityDate
		lblBndStockCycle.Text = MYLanguage.Lbl_StockCycle
		' Lbl_ExcelBasis captions both this bond day-count field and the SP basis field
		' (lblDerSPExcelBasis). Their combos are filled with the same five entries in the same
		' order.
		lblBndExcelBasis.Text = MYLanguage.Lbl_ExcelBasis
		lblBndLCDAdjustment.Text = MYLanguage.Lbl_LCDAdjustment
		lblBndNCDAdjustment.Text = MYLanguage.Lbl_NCDAdjustment
		' The bond coupon-date labels use the long keys Lbl_LastCouponDate and Lbl_NextCouponDate.
		' The swap and link coupon-date labels use the short keys Lbl_LCD and Lbl_NCD, so the two
		' sets can read differently.
		lblBndLCD.Text = MYLanguage.Lbl_LastCouponDate
		lblBndNCD.Text = MYLanguage.Lbl_NextCouponDate
		lblBndMatDateNCD.Text = MYLanguage.Lbl_MatDateNCD
		lblBndCallableDate.Text = MYLanguage.Lbl_CallableDate
		' The bond custodian address label reads Lbl_BondCustodianAddress. Its editor
		' txtBndCustodianAdd gets Stt_BondCustodianAdd as the tooltip heading.
		lblBndCustAddress.Text = MYLanguage.Lbl_BondCustodianAddress
		lblBndSpread.Text = MYLanguage.Lbl_Spread
		lblBndHolidayBasis.Text = MYLanguage.Lbl_HolidayBasis
		lblBndCreditScore.Text = MYLanguage.Lbl_CreditScore
		' The special valuation field's combo, CmbBndSpecVal, is filled with No at index 0 and Yes
		' at index 1 further down.
		lblBndSpecialVal.Text = MYLanguage.Lbl_SpecialValuation
		lblBndForeignStock.Text = MYLanguage.Lbl_ForeignStock
		' Fixed English text, not taken from MYLanguage, so it is not translated.
		lblBndRatingAgency.Text = "Main Rating Agency:"
		lblBndSecuredFlag.Text = MYLanguage.Lbl_SecuredFlag
		lblBndType.Text = MYLanguage.Lbl_BondType
		' Lbl_BondCustodian captions the label here, but the custodian combo's tooltip heading is
		' Str_BondCustodian, a different key.
		lblBndCustodian.Text = MYLanguage.Lbl_BondCustodian
		lblBndTrusteeArranger.Text = MYLanguage.Lbl_TrusteeOrArranger
		lblBndValMethod.Text = MYLanguage.Lbl_ValuationMethod

		LblBndIndexType.Text = MYLanguage.Lbl_IndexType
		LblBndIndexCode.Text = MYLanguage.Lbl_IndexCode
		LblIndexCalcCode.Text = MYLanguage.Lbl_IndexCalcCode
		LblBNDBaseIVal.Text = MYLanguage.Lbl_BaseIndexValue
		' Lbl_IssueDate is shared with the SP issue-date label, and Lbl_BenchMark two lines down
		' is shared with lblUTFBenchmark.
		LblBNDIssueDt.Text = MYLanguage.Lbl_IssueDate
		LblVariationType.Text = MYLanguage.Lbl_CouponVarType
		LblBenchmark.Text = MYLanguage.Lbl_BenchMark

		lblBndEffectiveMaturity.Text = MYLanguage.Lbl_EffectiveMaturityDate

		' These three keys are written with a lowercase "lbl" prefix, unlike the Lbl_ keys around
		' them. Use the names exactly as they stand.
		lblStECLRating.Text = MYLanguage.lblStECLRating
		lblECLStage.Text = MYLanguage.lblECLStage
		' The ECL stage combo that lblECLStage names is filled with three stage entries further
		' down. Nothing in this block fills a collateral-type list.
		lblCollateralType.Text = MYLanguage.lbl_CollateralType

#End Region

#Region "label Derivative"

		' The derivative main labels come first. The sub-blocks that follow caption the fields for
		' forwards, futures, options, swaps, links, DCI and SP.
		lblDevType.Text = MYLanguage.Lbl_DerivativeType
		lblDevAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblDevComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblDevCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblDevAccountType.Text = MYLanguage.Lbl_AccountType
		lblDevCountryID.Text = MYLanguage.Lbl_CountryID
		' Lbl_StockCurrency also captions the forward, swap and linked-note currency labels. Their
		' tooltips use Col_StockCurrency as the heading, but this derivative currency combo uses
		' Stt_Currency.
		lblDevStockCurrency.Text = MYLanguage.Lbl_StockCurrency
		lblDevExchange.Text = MYLanguage.Lbl_Exchange
		lblDevCounterPartyCode.Text = MYLanguage.Lbl_CounterPartyCode
		lblDevStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblDevListed.Text = MYLanguage.Lbl_Listed
		lblDevIslamicFlag.Text = MYLanguage.Lbl_IslamicFlag
		lblDevRebatableFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblDevRebatableRate.Text = MYLanguage.Lbl_RebatableRate
		lblDevISINCode.Text = MYLanguage.Lbl_ISINCode
		lblDevIssuerCode.Text = MYLanguage.Lbl_IssuerCode
		lblDevIDSource.Text = MYLanguage.Lbl_IDSource
		' This field is named lblDerDeclare, with Der, among neighbours named with Dev. Both
		' spellings are real field names and must be used exactly as they stand.
		lblDerDeclare.Text = MYLanguage.Lbl_Active
		lblDevValMethod.Text = MYLanguage.Lbl_ValuationMethod
		lblDevStockCode.Text = MYLanguage.Lbl_StockCode
		lblDevStockName.Text = MYLanguage.Lbl_StockName
		lblDevDescription.Text = MYLanguage.Lbl_Description

		lblDevMultiplier.Text = MYLanguage.Lbl_Multiplier
		' Lbl_Currency is also the property page's currency label key, so these two captions
		' change together.
		lblDerCurFwd.Text = MYLanguage.Lbl_Currency

		'label forward
		lblFwdFrom.Text = MYLanguage.Lbl_From
		' lblFwdFrom and lblFwdTo are set here in the derivative region, not in the forward region
		' below. They read the general Lbl_From and Lbl_To keys.
		lblFwdTo.Text = MYLanguage.Lbl_To

		'label futures
		lblFutMaturityDate.Text = MYLanguage.Lbl_MaturityDate
		' The multiple-contract combo, cmbDerMultipleContract, is filled No then Yes further down,
		' so index 1 means multiple contracts are allowed.
		lblFutMultipleContract.Text = MYLanguage.Lbl_MultipleContract
		lblFutMaxContractLimit.Text = MYLanguage.Lbl_MaxContractLimit
		lblFutSpotMthDepositPaid.Text = MYLanguage.Lbl_SpotMthDepositPaid
		lblFutBackMthDepositPaid.Text = MYLanguage.Lbl_BackMthDepositPaid
		lblFutSpreadDeposit.Text = MYLanguage.Lbl_SpreadDeposit
		lblFutClearingFee.Text = MYLanguage.Lbl_ClearingFee
		' Lbl_StrikePrice captions both the futures and the option strike labels. Their editors
		' also share the Stt_StrikePrice and Stc_StrikePrice tooltip pair.
		lblFutStrikePrice.Text = MYLanguage.Lbl_StrikePrice

		'label option 
		lblOptMaturityDate.Text = MYLanguage.Lbl_MaturityDate
		lblOptPutCall.Text = MYLanguage.Lbl_PutOrCall
		' Lbl_AmericanOrEuropean captions the exercise-style field. Its combo CmbDerOptAE gets its
		' two choices on derivative page 2.
		lblOptType.Text = MYLanguage.Lbl_AmericanOrEuropean
		lblOptStrikePrice.Text = MYLanguage.Lbl_StrikePrice

		'label interest rate swap
		lblIRSRateIndex.Text = MYLanguage.Lbl_RateIndex
		lblIRSFrequency.Text = MYLanguage.Lbl_Frequency
		lblIRSLCDDate.Text = MYLanguage.Lbl_LCD
		lblIRSNCDDate.Text = MYLanguage.Lbl_NCD
		' The fixed and floating swap currency labels have separate keys. Their combos both get
		' the Stt_Currency and Stc_MJCurrency tooltip, however, so the tooltips do not tell them
		' apart.
		lblIRSFixCurrency.Text = MYLanguage.Lbl_FixCurrency
		lblIRSFloatCurrency.Text = MYLanguage.Lbl_FloatCurrency
		lblIRSBasis.Text = MYLanguage.Lbl_BasisMargin
		'label link
		lblLnkInterestRate.Text = MYLanguage.Lbl_InterestRate
		' Lbl_LinkedAsset and its tooltip keys are used only for the link fields on the derivative
		' page.
		lblLnkLinkedAsset.Text = MYLanguage.Lbl_LinkedAsset
		lblLnkLCDDate.Text = MYLanguage.Lbl_LCD
		lblLnkNCDDate.Text = MYLanguage.Lbl_NCD
		'label dci 
		lblDerDCIBaseCurr.Text = MYLanguage.Lbl_BaseCurrency
		lblDerDCIAltCurr.Text = MYLanguage.Lbl_AlternateCurrency
		lblDerDCICshCP.Text = MYLanguage.Lbl_CashCounterParty
		lblDerDCIBasis.Text = MYLanguage.Lbl_BasisMargin
		' Lbl_CurrencyPair captions the DCI pair here and is reused on the forward, swap and
		' linked-note pages.
		lblDerDCICurrPair.Text = MYLanguage.Lbl_CurrencyPair

		'label sp
		lblDerSPExcelBasis.Text = MYLanguage.Lbl_ExcelBasis
		lblDerSPFrequency.Text = MYLanguage.Lbl_Frequency
		' The guaranteed-date label uses the key Lbl_GuaranteedPeriodEnd, but its editor's tooltip
		' further down is fixed English text.
		lblDerSPGuaranteedDate.Text = MYLanguage.Lbl_GuaranteedPeriodEnd
		lblDerSPMaturityDate.Text = MYLanguage.Lbl_MaturityDate
		lblDerSPIssueDate.Text = MYLanguage.Lbl_IssueDate

#End Region

#Region "label Forex"
		lblFrxDecla.Text = MYLanguage.Lbl_Active
		lblFrxStockCode.Text = MYLanguage.Lbl_StockCode
		' The two forex currency labels have numbered keys. Their combos get one shared
		' Stt_Currency heading with " 1" or " 2" appended.
		lblFrxCurr1.Text = MYLanguage.Lbl_CurrencyCode1
		lblFrxCurr2.Text = MYLanguage.Lbl_CurrencyCode2
		' The forex page has two counterparty labels, lblFrxCshCP and lblFrxCPCode, further down.
		' Both read Lbl_CounterPartyCode, so they show the same caption.
		lblFrxCshCP.Text = MYLanguage.Lbl_CounterPartyCode
		lblFrxStockName.Text = MYLanguage.Lbl_StockName
		lblFrxDesc.Text = MYLanguage.Lbl_Description
		lblFrxAccType.Text = MYLanguage.Lbl_AccountType
		lblFrxAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblFrxComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblFrxCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblFrxCountryID.Text = MYLanguage.Lbl_CountryID
		lblFrxISINCode.Text = MYLanguage.Lbl_ISINCode
		lblFrxRebateFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblFrxRebateRate.Text = MYLanguage.Lbl_RebatableRate
		lblFrxIDSource.Text = MYLanguage.Lbl_IDSource
		lblFrxIslamic.Text = MYLanguage.Lbl_Islamic
		' Lbl_ForeignBank appears only on the cash and forex pages. Both foreign-bank combos are
		' filled No then Yes.
		lblFrxForBank.Text = MYLanguage.Lbl_ForeignBank
		lblFrxBasis.Text = MYLanguage.Lbl_BasisMargin
		lblFrxStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblFrxListed.Text = MYLanguage.Lbl_Listed
		' The cash and forex withholding-tax labels share Lbl_WithholdingTax. Both pages' tooltip
		' assignments target the single editor named txtWithHoldingTax.
		lblFrxWithHoldingTax.Text = MYLanguage.Lbl_WithholdingTax
		lblFrxCPCode.Text = MYLanguage.Lbl_CounterPartyCode
		lblFrxValMethod.Text = MYLanguage.Lbl_ValuationMethod
#End Region

#Region "label Foward"
		lblFwdDeclare.Text = MYLanguage.Lbl_Active
		lblFwdStockCode.Text = MYLanguage.Lbl_StockCode
		' Lbl_HedgeCurr and the Stt_HedgeCurr and Stc_HedgeCurr tooltip keys appear only on the
		' forward page.
		lblFwdHedgeCurr.Text = MYLanguage.Lbl_HedgeCurr
		lblFwdSettleCurr.Text = MYLanguage.Lbl_SettleCurrency
		lblFwdCurrPair.Text = MYLanguage.Lbl_CurrencyPair
		lblFwdStockName.Text = MYLanguage.Lbl_StockName
		lblFwdStockDesc.Text = MYLanguage.Lbl_Description
		lblFwdAccType.Text = MYLanguage.Lbl_AccountType
		lblFwdAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblFwdComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblFwdCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblFwdCountryID.Text = MYLanguage.Lbl_CountryID
		lblFwdISINCode.Text = MYLanguage.Lbl_ISINCode
		lblFwdRebatableFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblFwdRebatableRate.Text = MYLanguage.Lbl_RebatableRate
		lblFwdIDSource.Text = MYLanguage.Lbl_IDSource
		lblFwdIslamicFlag.Text = MYLanguage.Lbl_Islamic
		lblFwdStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblFwdListed.Text = MYLanguage.Lbl_Listed
		lblFwdCPCode.Text = MYLanguage.Lbl_CounterPartyCode
		lblFwdStockCurrency.Text = MYLanguage.Lbl_StockCurrency
		' Lbl_Multiplier is shared by the derivative, forward and swap multiplier labels, and
		' their editors share the Stt_Multiplier tooltip.
		lblFwdMultiplier.Text = MYLanguage.Lbl_Multiplier
		lblFwdIssuerCode.Text = MYLanguage.Lbl_IssuerCode
		lblFwdExchange.Text = MYLanguage.Lbl_Exchange
		lblFwdValMethod.Text = MYLanguage.Lbl_ValuationMethod

#End Region

#Region "label InterestRateSwap"
		' The swap type combo, cmbIRSType, is filled further down with four entries. The fourth
		' entry is a literal string rather than a MYLanguage key.
		lblIRSType.Text = MYLanguage.Lbl_SwapType
		lblIRSStockCode.Text = MYLanguage.Lbl_StockCode
		lblIRSStockName.Text = MYLanguage.Lbl_StockName
		lblIRSStockDesc.Text = MYLanguage.Lbl_Description
		lblIRSCurrPair.Text = MYLanguage.Lbl_CurrencyPair
		' Lbl_RoundCurr is used only on the swap and linked-note pages, for their
		' rounding-currency fields.
		lblIRSRoundCurr.Text = MYLanguage.Lbl_RoundCurr
		lblIRSSettleCurr.Text = MYLanguage.Lbl_SettleCurrency
		lblIRSCPCode.Text = MYLanguage.Lbl_CounterPartyCode
		lblIRSAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblIRSComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblIRSCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblIRSAccType.Text = MYLanguage.Lbl_AccountType
		lblIRSCountryID.Text = MYLanguage.Lbl_CountryID
		lblIRSStockCurrency.Text = MYLanguage.Lbl_StockCurrency
		lblIRSExchange.Text = MYLanguage.Lbl_Exchange
		' Lbl_FixTenor is used only on the swap page. The linked-note block, which otherwise
		' repeats this list, has no fixing tenor.
		lblIRSFixingTenor.Text = MYLanguage.Lbl_FixTenor
		lblIRSStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblIRSListed.Text = MYLanguage.Lbl_Listed
		lblIRSIslamicFlag.Text = MYLanguage.Lbl_IslamicFlag
		lblIRSMultiplier.Text = MYLanguage.Lbl_Multiplier
		lblIRSRebatableFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblIRSRebatableRate.Text = MYLanguage.Lbl_RebatableRate
		lblIRSISINCode.Text = MYLanguage.Lbl_ISINCode
		lblIRSDeclare.Text = MYLanguage.Lbl_Active
		lblIRSIssuerCode.Text = MYLanguage.Lbl_IssuerCode
		lblIRSIDSource.Text = MYLanguage.Lbl_IDSource
		lblIRSValMethod.Text = MYLanguage.Lbl_ValuationMethod
#End Region

#Region "label Property"
		' The property page uses its own code and name keys, Lbl_PropertyCode and
		' Lbl_PropertyName, not the stock code and name keys. Its description and active captions
		' reuse the shared keys.
		lblProStockCode.Text = MYLanguage.Lbl_PropertyCode
		lblProPropertyName.Text = MYLanguage.Lbl_PropertyName
		lblProDesc.Text = MYLanguage.Lbl_Description
		lblProCountry.Text = MYLanguage.Lbl_Country
		lblProCurrency.Text = MYLanguage.Lbl_Currency
		lblProType.Text = MYLanguage.Lbl_PropertyType
		lblProAddress.Text = MYLanguage.Lbl_Address
		lblProLocationCode.Text = MYLanguage.Lbl_LocationCode
		lblProLocationRating.Text = MYLanguage.Lbl_LocationRating

		' lblProInActive reads Lbl_Active, like the declaration labels on other pages. This method
		' fills no property dropdown and sets no property declaration tooltip.
		lblProInActive.Text = MYLanguage.Lbl_Active
#End Region

#Region "label Duplicate"
		' The source and new sections use identical label keys. Only the group captions
		' gcDupOrigin and gcDupNew, set further down, tell the two apart on screen.
		LblDupOriCode.Text = MYLanguage.Lbl_SecurityCode
		LblDupOriName.Text = MYLanguage.Lbl_SecName
		LblDupOriDesc.Text = MYLanguage.Lbl_Description

		LblDupNewCode.Text = MYLanguage.Lbl_SecurityCode
		LblDupNewName.Text = MYLanguage.Lbl_SecName
		LblDupNewDesc.Text = MYLanguage.Lbl_Description

		' LblDupNewCsh also shows Lbl_SecurityCode, so three labels in the duplicate region carry
		' the same caption.
		LblDupNewCsh.Text = MYLanguage.Lbl_SecurityCode
#End Region

#Region "Linked Note"
		' The linked-note labels repeat the swap block above key for key. The differences are that
		' lblLNType reads Lbl_LNType and there is no fixing-tenor or multiplier label.
		lblLNType.Text = MYLanguage.Lbl_LNType
		lblLNStockCode.Text = MYLanguage.Lbl_StockCode
		lblLNStockName.Text = MYLanguage.Lbl_StockName
		lblLNStockDesc.Text = MYLanguage.Lbl_Description
		lblLNCurrPair.Text = MYLanguage.Lbl_CurrencyPair
		lblLNRoundCurr.Text = MYLanguage.Lbl_RoundCurr
		lblLNSettleCurr.Text = MYLanguage.Lbl_SettleCurrency
		lblLNCPCode.Text = MYLanguage.Lbl_CounterPartyCode
		lblLNAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblLNComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblLNCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblLNAccType.Text = MYLanguage.Lbl_AccountType
		lblLNCountryID.Text = MYLanguage.Lbl_CountryID
		lblLNStockCurrency.Text = MYLanguage.Lbl_StockCurrency
		lblLNExchange.Text = MYLanguage.Lbl_Exchange
		lblLNStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblLNListed.Text = MYLanguage.Lbl_Listed
		lblLNIslamicFlag.Text = MYLanguage.Lbl_IslamicFlag
		lblLNRebatableFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblLNRebatableRate.Text = MYLanguage.Lbl_RebatableRate
		lblLNISINCode.Text = MYLanguage.Lbl_ISINCode
		lblLNDeclare.Text = MYLanguage.Lbl_Active
		lblLNIssuerCode.Text = MYLanguage.Lbl_IssuerCode
		lblLNIDSource.Text = MYLanguage.Lbl_IDSource
		lblLNValMethod.Text = MYLanguage.Lbl_ValuationMethod
#End Region

#Region "label UTF"
		lblUTFCode.Text = MYLanguage.Lbl_UTFCode
		' The UTF counterparty, commission, class and type labels use UTF-specific keys rather
		' than the shared counterparty and asset keys.
		lblUTFCPCode.Text = MYLanguage.Lbl_UTFCounterParty
		lblUTFCommission.Text = MYLanguage.Lbl_UTFCommission
		lblUTFClass.Text = MYLanguage.Lbl_UTFClass
		lblUTFType.Text = MYLanguage.Lbl_UTFType
		lblUTFStructure.Text = MYLanguage.Lbl_UTFStruc
		lblUTFUniverse.Text = MYLanguage.Lbl_UTFUniverse
		lblUTFTenure.Text = MYLanguage.Lbl_UTFTenure
		lblUTFManager.Text = MYLanguage.Lbl_UTFManager
		lblUTFTrustee.Text = MYLanguage.Lbl_UTFTrustee
		lblUTFFeedManager.Text = MYLanguage.Lbl_FeedManager
		lblUTFFeedComm.Text = MYLanguage.Lbl_FeedComm
		lblUTFFeedTrailRate.Text = MYLanguage.Lbl_FeedTrailerRate
		lblUTFMngFeeRate.Text = MYLanguage.Lbl_MngFeeRate
		lblUTFPerfFeeRate.Text = MYLanguage.Lbl_PMFeePerfFeeRate
		lblUTFHurdleRate.Text = MYLanguage.Lbl_HurdleRate
		lblUTFALTUTFCode.Text = MYLanguage.Lbl_ALTUTFCode
		lblUTFCompanyID.Text = MYLanguage.Lbl_CompanyId
		lblUTFBankAccCode.Text = MYLanguage.Lbl_BankAccCode
		lblUTFBenchmark.Text = MYLanguage.Lbl_BenchMark
		lblUTFDistPolicy.Text = MYLanguage.Lbl_DistPolicy
		lblUTFInvestPolicy.Text = MYLanguage.Lbl_InvestPolicy
		lblUTFMaxUnits.Text = MYLanguage.Lbl_MaxUnits
		lblUTFMinFundSize.Text = MYLanguage.Lbl_MinUTFSize
		lblUTFMinAccBalance.Text = MYLanguage.Lbl_MinAccBal
		lblUTFMinInitInvAmount.Text = MYLanguage.Lbl_MinInitInvAmt
		lblUTFMinAddInvAmount.Text = MYLanguage.Lbl_MinAddInvAmt
		lblUTFUnitRounding.Text = MYLanguage.Lbl_UnitRounding
		lblUTFPriceRounding.Text = MYLanguage.Lbl_PriceRounding
		' Lbl_UpfrontCalcMethod captions the upfront calculation field. Its combo gets two method
		' entries, Str_UpfrontCalcMethod1 and Str_UpfrontCalcMethod2.
		lblUTFUpfrontCalMethod.Text = MYLanguage.Lbl_UpfrontCalcMethod
		lblUTFFXSource.Text = MYLanguage.Lbl_FXSource
		lblUTFSettLagR.Text = MYLanguage.Lbl_SettLagR
		lblUTFMaxSettLagR.Text = MYLanguage.Lbl_MaxSettLagR
		' The EPF scheme and approval labels caption combos filled No then Yes. The switch flag
		' label next to them captions a combo filled True then False.
		lblUTFEPFSchemeFlag.Text = MYLanguage.Lbl_EPFSchemeFlag
		lblUTFEPFApproved.Text = MYLanguage.Lbl_EPFApproved
		lblUTFSwitchFlag.Text = MYLanguage.Lbl_SwitchFlag
		lblUTFInternalFlag.Text = MYLanguage.Lbl_InternalUTF
		lblUTFSwitchGrp.Text = MYLanguage.Lbl_SwitchGroup
		lblUTFRedeemMethod.Text = MYLanguage.Lbl_RedeemMethod
		lblUTFTrailerFlag.Text = MYLanguage.Lbl_TrailerFlag
		lblUTFStartDate.Text = MYLanguage.Lbl_StartDate
		lblUTFMaturityDate.Text = MYLanguage.Lbl_MaturityDate
		lblUTFFinYearEnd.Text = MYLanguage.Lbl_FinYearEnd
		lblUTFIniOfferPeriod.Text = MYLanguage.Lbl_InitOfferPeriod
		lblUTFEndofIOP.Text = MYLanguage.Lbl_EndofIOP
		lblUTFClearBasis.Text = MYLanguage.Lbl_UTFClearBasis
		lblUTFUpfrontInCost.Text = MYLanguage.Lbl_UpfrontInCost
		lblUTFReInvWithCost.Text = MYLanguage.Lbl_ReInvWithCost
		lblUTFMinRedeemUnit.Text = MYLanguage.Lbl_MinRedeemUnit
		lblUTFMinSwitchUnit.Text = MYLanguage.Lbl_MinSwitchUnit
		lblUTFProcessGrpID.Text = MYLanguage.Lbl_UTFProcessGrpID
		lblUTFPRSSchemeFlag.Text = MYLanguage.Lbl_PRSSchemeFlag
		lblUTFCrSettlementLag.Text = MYLanguage.Lbl_CrSettLag
		lblUTFCoolingOffDay.Text = MYLanguage.Lbl_CoolingOffDay
		lblUTFAnnualExpRatio.Text = MYLanguage.Lbl_AnnualExpRatio
		' The UTF name label reads Lbl_UTFStockName, not the shared Lbl_StockName. Its tooltip,
		' however, uses the same Col_StockName heading as the other pages.
		lblUTFStockName.Text = MYLanguage.Lbl_UTFStockName
		lblUTFDescription.Text = MYLanguage.Lbl_Description
		lblUTFISINCode.Text = MYLanguage.Lbl_ISINCode
		lblUTFAssetClass.Text = MYLanguage.Lbl_AssetClass
		lblUTFCompAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
		lblUTFCommAssetClass.Text = MYLanguage.Lbl_CommAssetClass
		lblUTFValMethod.Text = MYLanguage.Lbl_ValuationMethod

		' From here the UTF block repeats the equity page's general labels with the same keys,
		' from issuer code through the Islamic flag. Changing any of those keys changes both
		' pages.
		lblUTFIssuerCode.Text = MYLanguage.Lbl_IssuerCode
		lblUTFIssuedSize.Text = MYLanguage.Lbl_IssuerSize
		lblUTFKLSESector.Text = MYLanguage.Lbl_KLSESector
		lblUTFIntSector.Text = MYLanguage.Lbl_InternalSector
		lblUTFAssetAccType.Text = MYLanguage.Lbl_AccountType
		lblUTFStockCurr.Text = MYLanguage.Lbl_CurrencyCode
		lblUTFCountryID.Text = MYLanguage.Lbl_CountryID
		' lblUTFInactive shows Lbl_Active despite its name, like the active label on every other
		' page.
		lblUTFInactive.Text = MYLanguage.Lbl_Active
		lblUTFStockCycle.Text = MYLanguage.Lbl_StockCycle
		lblUTFLowCostMV.Text = MYLanguage.Lbl_LowerCostMV
		lblUTFListedFlag.Text = MYLanguage.Lbl_Listed
		lblUTFIslamicFlag.Text = MYLanguage.Lbl_IslamicFlag

		lblUTFIDSource.Text = MYLanguage.Lbl_IDSource
		lblUTFRebatableFlag.Text = MYLanguage.Lbl_RebatableFlag
		lblUTFRebateFeeRate.Text = MYLanguage.Lbl_RebatableRate

#End Region
		' Me.Text is the form's title bar. SecurityType.Text below reuses the same key for the
		' first wizard page.
		Me.Text = MYLanguage.Hdr_StockSecWizard

		'For Main Page
		GrpSelection.Text = MYLanguage.Str_SecurityType

		' Each gc group caption takes a Hdr_ key. The main groups carry the page's security-info
		' heading, and the P2 groups carry an other-details heading.
		gcCashMain.Text = MYLanguage.Hdr_CashSecurityInfo

		gcEquityMain.Text = MYLanguage.Hdr_EquitySecurityInfo
		gcEquityP2.Text = MYLanguage.Hdr_OtherEqtSecInfo

		gcBondMain.Text = MYLanguage.Hdr_BondSecurityInfo
		gcBondP2.Text = MYLanguage.Hdr_OtherBndSecInfo

		gcDer.Text = MYLanguage.Hdr_DerivativeSecurityInfo
		gcDerP2.Text = MYLanguage.Hdr_OthDevSecInfo

		' gcDerP2.Text was already set two lines up with the same key. This repeat leaves the
		' caption unchanged.
		gcDerP2.Text = MYLanguage.Hdr_OthDevSecInfo

		gcFrxMain.Text = MYLanguage.Hdr_ForexSecurityInfo


		gcFwdMain.Text = MYLanguage.Hdr_ForwardSecurityInfo
		' gcCurrFwd shares Hdr_CurrencyForward with the TPDCF tab. Both CF currency tooltips
		' further down also use it as their heading.
		gcCurrFwd.Text = MYLanguage.Hdr_CurrencyForward

		gcIRSMain.Text = MYLanguage.Hdr_Swap

		gcProMain.Text = MYLanguage.Hdr_PropertySecurityInformation
		gcLNMain.Text = MYLanguage.Hdr_LinkedNoteSecurityInformation

		' The Grp boxes here caption the derivative sub-product areas. Each heading key is
		' separate from the derivative page titles above.
		GrpDF.Text = MYLanguage.Hdr_ForwardFutures
		GrpOption.Text = MYLanguage.Hdr_Options
		GrpRS.Text = MYLanguage.Hdr_InterestRateSwap
		GrpDL.Text = MYLanguage.Hdr_LinkNotes
		GrpDCI.Text = MYLanguage.Hdr_DCI
        GrpSP.Text = MYLanguage.Hdr_StructureProducts

		' Options, linked notes, DCI and structure products use the same Hdr_ key on their Grp box
		' and their TP tab, so each pair shows one heading. Forward/futures uses different keys on
		' its box and its tab.
		TPDCF.Text = MYLanguage.Hdr_CurrencyForward
		TPDFA.Text = MYLanguage.Hdr_Futures
		TPDOP.Text = MYLanguage.Hdr_Options
		TPSP.Text = MYLanguage.Hdr_StructureProducts
		TPDLN.Text = MYLanguage.Hdr_LinkNotes
		TPDCI.Text = MYLanguage.Hdr_DCI

		' gcUTFMain and gcUTFP2 both show Hdr_OtherUTFSecInfo, so only gcUTFSec carries the main
		' UTF heading.
		gcUTFSec.Text = MYLanguage.Hdr_UTFSecurityInfo
		gcUTFMain.Text = MYLanguage.Hdr_OtherUTFSecInfo
		gcUTFP2.Text = MYLanguage.Hdr_OtherUTFSecInfo

		GrpStep1.Text = MYLanguage.Hdr_Step1ChooseProductType
		' GrpSelection.Text was first set to Str_SecurityType near the top of this block. This
		' later assignment replaces it before the method returns, so the box ends up showing
		' Hdr_Step2Selection.
		GrpSelection.Text = MYLanguage.Hdr_Step2Selection
		SecurityType.Text = MYLanguage.Hdr_StockSecWizard

		'For Cash Page
		CashMainPage.Text = MYLanguage.Str_CashSecurity
		' Each Add appends, so the call order sets each item's index: Active is 0 and Inactive is
		' 1.
		CmbCshDecla.Properties.Items.Add(MYLanguage.Str_Active)
		CmbCshDecla.Properties.Items.Add(MYLanguage.Str_Inactive)
		' Every cash flag list puts No at index 0 and Yes at index 1, so a selected index of 1
		' means Yes.
		CmbCshRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
		CmbCshRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbCshFBank.Properties.Items.Add(MYLanguage.Str_No)
		CmbCshFBank.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbCshListedTrade.Properties.Items.Add(MYLanguage.Str_No)
		CmbCshListedTrade.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbCshIslamic.Properties.Items.Add(MYLanguage.Str_No)
		CmbCshIslamic.Properties.Items.Add(MYLanguage.Str_Yes)

		'For Equity Page

		EquityMainPage.Text = MYLanguage.Str_EquitySecurity
		' This declaration list has a third choice, Suspend, at index 2. The cash, forex, forward,
		' derivative, swap and linked-note declaration lists stop at Inactive, index 1.
		CmbEqtDecla.Properties.Items.Add(MYLanguage.Str_Active)
		CmbEqtDecla.Properties.Items.Add(MYLanguage.Str_Inactive)
        CmbEqtDecla.Properties.Items.Add(MYLanguage.Str_Suspend)
        ' The equity listed, Islamic and rebatable lists follow the same No-first order as the
        ' cash flags.
        CmbEqtListedTrade.Properties.Items.Add(MYLanguage.Str_No)
        CmbEqtListedTrade.Properties.Items.Add(MYLanguage.Str_Yes)
        CmbEqtIslamicFlag.Properties.Items.Add(MYLanguage.Str_No)
        CmbEqtIslamicFlag.Properties.Items.Add(MYLanguage.Str_Yes)
        CmbEqtRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
        CmbEqtRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
        ' Market value is index 0 and lower of cost or market value is index 1. cmbUTFLowCostMV
        ' further down is filled in the same order.
        CmbEqtLowerCostMV.Properties.Items.Add(MYLanguage.Col_MarketValue)
        CmbEqtLowerCostMV.Properties.Items.Add(MYLanguage.Str_LowerOfCostOrMV)

		'For Equity Page 2
		EquityP2.Text = MYLanguage.Str_EquitySecOtherDetails

		' Three choices: Equity is 0, unit trust is 1 and in-house unit trust is 2.
		CmbEqtUnitTrust.Properties.Items.Add(MYLanguage.Str_Equity)
		CmbEqtUnitTrust.Properties.Items.Add(MYLanguage.Str_UnitTrust)
		CmbEqtUnitTrust.Properties.Items.Add(MYLanguage.Str_InHouseUnitTrust)

		' Local stock is index 0 and foreign stock is index 1. CmbBndForeignStock on the bond page
		' follows the same order.
		CmbEqtForeignStock.Properties.Items.Add(MYLanguage.Str_LocalStock)
		CmbEqtForeignStock.Properties.Items.Add(MYLanguage.Str_ForeignStock)

		'For Bond Page
		BondMainPage.Text = MYLanguage.Str_BondSecurity
		' The bond flag lists also put No at 0 and Yes at 1.
		CmbBndListedTrade.Properties.Items.Add(MYLanguage.Str_No)
		CmbBndListedTrade.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbBndIslamicFlag.Properties.Items.Add(MYLanguage.Str_No)
		CmbBndIslamicFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbBndRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
		CmbBndRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		' Five states in this order: Active 0, Inactive 1, then Str_Frozen 2, Str_FrozenWithMTM 3
		' and Str_AmortAccreWithoutMTM 4.
		CmbBndDeclare.Properties.Items.Add(MYLanguage.Str_Active)
		CmbBndDeclare.Properties.Items.Add(MYLanguage.Str_Inactive)
		CmbBndDeclare.Properties.Items.Add(MYLanguage.Str_Frozen)
		CmbBndDeclare.Properties.Items.Add(MYLanguage.Str_FrozenWithMTM)
		CmbBndDeclare.Properties.Items.Add(MYLanguage.Str_AmortAccreWithoutMTM)

		' BondP2 carries the other-details title. DescriptionText is set only on BondP3, further
		' down.
		BondP2.Text = MYLanguage.Str_BondSecOtherDetails

		' Five day-count bases: 30/360 is 0, Actual/Actual 1, Actual/360 2, Actual/365 3 and
		' 30/360E 4.
		CmbBndExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasis30360)
		CmbBndExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActualActual)
		CmbBndExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActual360)
		CmbBndExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActual365)
		CmbBndExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasis30360E)
		' CmbBndSpecVal uses the same No-first order as the other bond flags, so index 1 turns
		' special valuation on.
		CmbBndSpecVal.Properties.Items.Add(MYLanguage.Str_No)
		CmbBndSpecVal.Properties.Items.Add(MYLanguage.Str_Yes)

		CmbBndForeignStock.Properties.Items.Add(MYLanguage.Str_LocalStock)
		CmbBndForeignStock.Properties.Items.Add(MYLanguage.Str_ForeignStock)
		' Unsecured is index 0 and secured is index 1.
		CmbBndSecuredFlag.Properties.Items.Add(MYLanguage.Str_BndUnsecured)
		CmbBndSecuredFlag.Properties.Items.Add(MYLanguage.Str_BndSecured)

		'For Bond Page 3
		BondP3.Text = MYLanguage.Str_BondSecOtherMoreDetails
		' DescriptionText is the smaller line shown under the page title in the wizard header.
		BondP3.DescriptionText = MYLanguage.Str_BondSecOtherMoreDetailsSub
		' These two group captions head the inflation and floater sections. Their keys keep the
		' lowercase "details" spelling, which must be used as it stands.
		gcBondPG3Inflation.Text = MYLanguage.Str_InflationBonddetails
		gcBondPG3Floater.Text = MYLanguage.Str_FloaterBnddetails


		' Capital-and-coupon index is 0 and coupon only is 1.
		CmbIndexType.Properties.Items.Add(MYLanguage.Str_CapitalCouponIndex)
		CmbIndexType.Properties.Items.Add(MYLanguage.Str_CouponOnly)

		' Canadian is 0 and British is 1. On the variation type list that follows, Standard is 0
		' and Inverse is 1.
		CMBBNDIndexCalcCode.Properties.Items.Add(MYLanguage.Str_Canadian)
		CMBBNDIndexCalcCode.Properties.Items.Add(MYLanguage.Str_British)
		CmbVariationType.Properties.Items.Add(MYLanguage.Str_Standard)
		CmbVariationType.Properties.Items.Add(MYLanguage.Str_Inverse)

		'For Bond Page 4
		BondP4.Text = MYLanguage.Str_BondSecAgencyRatingDetails
		gcBondPG4.Text = MYLanguage.Str_AgencyRatingdetails
		' The refresh button gets its caption from the shared Btn_Refresh key and, in the bond
		' part 3 tooltips, a tooltip from Stt_Refresh and Stc_Refresh.
		BtnBNDRefresh.Text = MYLanguage.Btn_Refresh

		'For ECL

		CmbECLStage.Properties.Items.Add(MYLanguage.Str_Stage1)
		' Stage 1 went in at index 0 on the line above, this is index 1, and Stage 3 follows at
		' index 2. The selected index is therefore the stage number minus one; Stage 2, for
		' example, is index 1.
		CmbECLStage.Properties.Items.Add(MYLanguage.Str_Stage2)
		CmbECLStage.Properties.Items.Add(MYLanguage.Str_Stage3)


		'For Derivative Page

		DerMain.Text = MYLanguage.Str_DerivativeSecurity

		' The derivative listed, Islamic and rebatable lists follow the No-first order, and its
		' declaration list below holds only Active and Inactive.
		CmbDerListedFlag.Properties.Items.Add(MYLanguage.Str_No)
		CmbDerListedFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbDerIslamicFlag.Properties.Items.Add(MYLanguage.Str_No)
		CmbDerIslamicFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbDerRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
		CmbDerRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		CmbDerDeclare.Properties.Items.Add(MYLanguage.Str_Active)
		CmbDerDeclare.Properties.Items.Add(MYLanguage.Str_Inactive)

		ChkAutoGenStockCode.Text = MYLanguage.Str_AutoGenStockCode

		'For Derivative Page 2
		DerP2.Text = MYLanguage.Str_DevSecOtherDetails
		' No is 0 and Yes is 1, so a selected index of 1 allows multiple contracts.
		cmbDerMultipleContract.Properties.Items.Add(MYLanguage.Str_No)
		cmbDerMultipleContract.Properties.Items.Add(MYLanguage.Str_Yes)
		' Put is 0 and Call is 1. On the exercise style list, American is 0 and European is 1.
		CmbDerOptPC.Properties.Items.Add(MYLanguage.Str_Put)
		CmbDerOptPC.Properties.Items.Add(MYLanguage.Str_Call)
		CmbDerOptAE.Properties.Items.Add(MYLanguage.Str_American)
		CmbDerOptAE.Properties.Items.Add(MYLanguage.Str_European)

		' Indices 0 to 3 match the first four entries of the bond and SP basis lists. This list
		' has no index 4.
		cmbDerRSBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasis30360)
		cmbDerRSBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActualActual)
		cmbDerRSBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActual360)
		cmbDerRSBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActual365)
		' These items are indexed, not added, so the radio group must already hold at least two
		' items from the designer. With fewer, this line throws ArgumentOutOfRangeException.
		RadioDerRSRateIndex.Properties.Items(0).Description = MYLanguage.Str_KLIBOR
		RadioDerRSRateIndex.Properties.Items(1).Description = MYLanguage.Str_LIBOR
		' Assigning the key that was added at index 0 makes the swap basis editor start out
		' showing the 30/360 entry. The bond and SP basis combos get no starting text here.
		cmbDerRSBasis.Text = MYLanguage.Str_ExcelBasis30360


		' The SP basis list repeats the bond list entry for entry, so index 4 is 30/360E on both.
		' The swap basis list above stops at index 3.
		cmbDerSPExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasis30360)
		cmbDerSPExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActualActual)
		cmbDerSPExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActual360)
		cmbDerSPExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasisActual365)
		cmbDerSPExcelBasis.Properties.Items.Add(MYLanguage.Str_ExcelBasis30360E)
		' Fixed English caption, not taken from MYLanguage.
		lblDerSPDescription.Text = "Long Description:"
		'For Forex Page

		ForexMain.Text = MYLanguage.Str_ForexSecurity
		' The forex declaration list has only Active and Inactive, and the forex flags put No at 0
		' and Yes at 1, matching the cash page.
		cmbFrxDecla.Properties.Items.Add(MYLanguage.Str_Active)
		cmbFrxDecla.Properties.Items.Add(MYLanguage.Str_Inactive)
		cmbFrxRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbFrxRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbFrxFBank.Properties.Items.Add(MYLanguage.Str_No)
		cmbFrxFBank.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbFrxListedTrade.Properties.Items.Add(MYLanguage.Str_No)
		cmbFrxListedTrade.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbFrxIslamic.Properties.Items.Add(MYLanguage.Str_No)
		cmbFrxIslamic.Properties.Items.Add(MYLanguage.Str_Yes)

		'For Forward Page

		ForwardMain.Text = MYLanguage.Str_ForwardSecurity
		' The forward lists use the same orders as the forex page: Active then Inactive, and No
		' then Yes.
		cmbFwdDeclare.Properties.Items.Add(MYLanguage.Str_Active)
		cmbFwdDeclare.Properties.Items.Add(MYLanguage.Str_Inactive)
		cmbFwdRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbFwdRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbFwdListed.Properties.Items.Add(MYLanguage.Str_No)
		cmbFwdListed.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbFwdIslamicFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbFwdIslamicFlag.Properties.Items.Add(MYLanguage.Str_Yes)


		' Order sets the index: Str_ShortIRS 0, Str_FRA 1, Str_CRS 2, and "FXS" 3.
		IRSMain.Text = MYLanguage.Str_SwapSecurity
		cmbIRSType.Properties.Items.Add(MYLanguage.Str_ShortIRS)
		cmbIRSType.Properties.Items.Add(MYLanguage.Str_FRA)
        cmbIRSType.Properties.Items.Add(MYLanguage.Str_CRS)
        ' "FXS" is a literal, not a MYLanguage key, so this item reads the same in every language.
        cmbIRSType.Properties.Items.Add("FXS")
        ' The swap listed, Islamic and rebatable flags return to the No-first order after the type
        ' list.
        cmbIRSListed.Properties.Items.Add(MYLanguage.Str_No)
        cmbIRSListed.Properties.Items.Add(MYLanguage.Str_Yes)
        cmbIRSIslamicFlag.Properties.Items.Add(MYLanguage.Str_No)
        cmbIRSIslamicFlag.Properties.Items.Add(MYLanguage.Str_Yes)
        cmbIRSRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
        cmbIRSRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
        cmbIRSDeclare.Properties.Items.Add(MYLanguage.Str_Active)
        cmbIRSDeclare.Properties.Items.Add(MYLanguage.Str_Inactive)


        'For Linked Note Page
        LinkedNoteMain.Text = MYLanguage.Str_LNSecurity

        ' Str_DLN is index 0 and Str_DCIShort is index 1.
        cmbLNType.Properties.Items.Add(MYLanguage.Str_DLN)
        cmbLNType.Properties.Items.Add(MYLanguage.Str_DCIShort)

        ' The linked-note flags and declaration list match the swap page's orders exactly.
        cmbLNListed.Properties.Items.Add(MYLanguage.Str_No)
        cmbLNListed.Properties.Items.Add(MYLanguage.Str_Yes)
        cmbLNIslamicFlag.Properties.Items.Add(MYLanguage.Str_No)
        cmbLNIslamicFlag.Properties.Items.Add(MYLanguage.Str_Yes)
        cmbLNRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
        cmbLNRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
        cmbLNDeclare.Properties.Items.Add(MYLanguage.Str_Active)
        cmbLNDeclare.Properties.Items.Add(MYLanguage.Str_Inactive)

		'For Dulicate page

		PageDuplicate.Text = MYLanguage.Str_DuplicateSecurity

		gcDupOrigin.Text = MYLanguage.Hdr_SourceSecurityInfo
		gcDupNew.Text = MYLanguage.Hdr_NewSecurityInfo

		'For Completion wizard
		CompletionWizardPage1.Text = MYLanguage.Str_CompletingTheWizard
		' The completion page takes its own FinishText and ProceedText. The wizard-wide FinishText
		' set at the top only labels the button.
		CompletionWizardPage1.FinishText = MYLanguage.Str_StockWizCompleteFinish
		CompletionWizardPage1.ProceedText = MYLanguage.Str_Tosavethechangesclickfinish


		' These four check boxes get only their captions here; this method does not change whether
		' they are checked.
		chkRptAttWiz.Text = MYLanguage.Str_SetupRptAttribute
		chkVetoWiz.Text = MYLanguage.Str_SetupStockVeto
		chkLimitWiz.Text = MYLanguage.Str_SetupStockLimit
		chkDevEvtWiz.Text = MYLanguage.Str_SetupDevEvent

		'SuperTips

		'For Code
		CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)

#Region "UTF"
		' UTFMain and UTFP2 share the Str_UTFSecOtherDetails title, so only UTFSec has a title of
		' its own.
		UTFSec.Text = MYLanguage.Str_UTFSecurity
		UTFMain.Text = MYLanguage.Str_UTFSecOtherDetails

		UTFP2.Text = MYLanguage.Str_UTFSecOtherDetails
		' Domestic is 0 and Foreign is 1. On the next list, 2 decimals is 0 and 4 decimals is 1.
		cmbUTFUniverse.Properties.Items.Add(MYLanguage.Str_Domestic)
		cmbUTFUniverse.Properties.Items.Add(MYLanguage.Str_Foreign)
		cmbUTFUnitRounding.Properties.Items.Add(MYLanguage.Str_2Decimals)
		cmbUTFUnitRounding.Properties.Items.Add(MYLanguage.Str_4Decimals)
		' Str_UpfrontCalcMethod1 is index 0 and Str_UpfrontCalcMethod2 is index 1.
		cmbUTFUpfrontCalMethod.Properties.Items.Add(MYLanguage.Str_UpfrontCalcMethod1)
		cmbUTFUpfrontCalMethod.Properties.Items.Add(MYLanguage.Str_UpfrontCalcMethod2)
		' Both EPF lists put No at 0 and Yes at 1.
		cmbUTFEPFSchemeFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFEPFSchemeFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbUTFEPFApproved.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFEPFApproved.Properties.Items.Add(MYLanguage.Str_Yes)
		' True is index 0 and False is index 1, so on this list index 0 means the flag is set.
		' cmbUTFTrailerFlag and cmbUTFPRSSchemeFlag use the same True-first order.
		cmbUTFSwitchFlag.Properties.Items.Add(MYLanguage.Str_True)
		cmbUTFSwitchFlag.Properties.Items.Add(MYLanguage.Str_False)
		' No is index 0 and Yes is index 1 here, as on the EPF lists just above.
		cmbUTFInternalFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFInternalFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		' Average cost method is 0 and FIFO is 1.
		cmbUTFRedeemMethod.Properties.Items.Add(MYLanguage.Str_AverageCostMethod)
		cmbUTFRedeemMethod.Properties.Items.Add(MYLanguage.Str_FIFOMethod)
		cmbUTFTrailerFlag.Properties.Items.Add(MYLanguage.Str_True)
		cmbUTFTrailerFlag.Properties.Items.Add(MYLanguage.Str_False)
		' Yes comes first on this list and the next two (index 0 is Yes, 1 is No). This is the
		' opposite of the EPF and internal flag lists above, where No is 0.
		cmbUTFClearBasis.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbUTFClearBasis.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFUpfrontInCost.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbUTFUpfrontInCost.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFReInvWithCost.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbUTFReInvWithCost.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFPRSSchemeFlag.Properties.Items.Add(MYLanguage.Str_True)
		cmbUTFPRSSchemeFlag.Properties.Items.Add(MYLanguage.Str_False)
		' Active, Inactive and Suspend sit at 0 to 2, the same order as the equity declaration
		' list.
		cmbUTFInactive.Properties.Items.Add(MYLanguage.Str_Active)
		cmbUTFInactive.Properties.Items.Add(MYLanguage.Str_Inactive)
		cmbUTFInactive.Properties.Items.Add(MYLanguage.Str_Suspend)
		' The UTF listed, Islamic and rebatable flags go back to No at 0 and Yes at 1.
		cmbUTFListedFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFListedFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbUTFIslamicFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFIslamicFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbUTFRebatableFlag.Properties.Items.Add(MYLanguage.Str_No)
		cmbUTFRebatableFlag.Properties.Items.Add(MYLanguage.Str_Yes)
		cmbUTFLowCostMV.Properties.Items.Add(MYLanguage.Col_MarketValue)
		cmbUTFLowCostMV.Properties.Items.Add(MYLanguage.Str_LowerOfCostOrMV)

#End Region

		' The cash type has two tooltip targets: CmbCshType here and txtCshType below. Both use
		' the Stt_CashType heading but have different bodies, Stc_CashType and Stc_StockCashType.
		CmbCshType.SuperTip = GetSuperTips(MYLanguage.Stt_CashType, MYLanguage.Stc_CashType)
		'For Currency
		CmbCshCurCode.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
		'For CP Code
		CmbCshCP.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)

		txtCshStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtCshDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)
		' Each cash lookup has a combo and a text box, and the two get different keys. The combo
		' uses Stt_CounterParty with Stc_CounterParty, and the text box uses Str_CPCode with
		' Stc_StockCounterPartyCode.
		txtCshCPCode.SuperTip = GetSuperTips(MYLanguage.Str_CPCode, MYLanguage.Stc_StockCounterPartyCode)
		txtCshCurCode.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_StockCurrencyCode)
		txtCshType.SuperTip = GetSuperTips(MYLanguage.Stt_CashType, MYLanguage.Stc_StockCashType)
		CmbCshAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		CmbCshAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		CmbCshComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		' The commodity asset class combo reuses the compliance heading, and all three asset class
		' combos share the body Stc_AssetClass. The compliance and commodity tooltips are
		' therefore identical, on this page and on every page below.
		CmbCshCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		CmbCshCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		txtCshISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
		CmbCshRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
		calCshRebatableRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)
        ' Every ID source combo in this method uses the Stt_IDSource and Stc_IDSource pair.
        CmbCshIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
		CmbCshIslamic.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		CmbCshFBank.SuperTip = GetSuperTips(MYLanguage.Stt_ForeignBank, MYLanguage.Stc_ForeignFlag)
		CmbCshBasis.SuperTip = GetSuperTips(MYLanguage.Stt_Basis, MYLanguage.Stc_CashBasis)
		CmbCshStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		CmbCshListedTrade.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		txtWithHoldingTax.SuperTip = GetSuperTips(MYLanguage.Stt_WithHoldingTax, MYLanguage.Stc_WithHoldingTax)
		' The upfront-rate editor uses the sales-charge keys, the only use of Stt_SalesCharge and
		' Stc_SalesCharge in this method.
		cmbCshUpfrontRate.SuperTip = GetSuperTips(MYLanguage.Stt_SalesCharge, MYLanguage.Stc_SalesCharge)

		' Every declaration combo in this method takes a header key, Hdr_Declaration, as its
		' tooltip heading rather than an Stt_ key. The body is Stc_StockDeclarationStatus.
		CmbCshDecla.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)
		cmbCshValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)

		' The equity, bond, derivative and UTF code and name tooltips take Col_StockCode and
		' Col_StockName as headings, with Stt_Description for the description.
		txtEqtStockCode.SuperTip = GetSuperTips(MYLanguage.Col_StockCode, MYLanguage.Stc_StockCode)
		txtEqtStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtEqtDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)
		CmbEqtIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_Issuer, MYLanguage.Stc_Issuer)
		TxtEqtIssuedSize.SuperTip = GetSuperTips(MYLanguage.Stt_IssuerSize, MYLanguage.Stc_IssuerSize)
		CmbEqtKLSESector.SuperTip = GetSuperTips(MYLanguage.Stt_KLSESector, MYLanguage.Stc_KLSESector)
		CmbEqtIntSector.SuperTip = GetSuperTips(MYLanguage.Stt_InternalSector, MYLanguage.Stc_InternalSector)
		CmbEqtAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		CmbEqtAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		CmbEqtComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		CmbEqtCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		' The equity currency tooltip heading is Stt_Currency, while the bond one further down is
		' Stt_CurrencyCode. Both use the body Stc_MJCurrency.
		CmbEqtCurCode.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
		CmbEqtCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		txtEqtISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
        CmbEqtIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
        CmbEqtStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		CmbEqtListedTrade.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		CmbEqtIslamicFlag.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		CmbEqtRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
		calEqtRebatableRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)
		CmbEqtLowerCostMV.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)
        CmbEqtDecla.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus) 'Declaration

        ''Equity Part 2 
        txtEqtPaidUpCap.SuperTip = GetSuperTips(MYLanguage.Stt_PaidUpCapital, MYLanguage.Stc_PaidUpCapital)
		' CmbEqtUnitTrust takes its heading from Str_UnitTrust, the same key as its index 1 list
		' entry. CmbEqtBoard, two lines down, likewise uses an Str_ key as its heading.
		CmbEqtUnitTrust.SuperTip = GetSuperTips(MYLanguage.Str_UnitTrust, MYLanguage.Stc_EquityOrUnitTrust)
		txtEqtTranCall.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionCall, MYLanguage.Stc_TransactionCall)
		CmbEqtBoard.SuperTip = GetSuperTips(MYLanguage.Str_Board, MYLanguage.Stc_Board)
		CmbEqtStockExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_ExchangeDetails)
		CmbEqtStockType.SuperTip = GetSuperTips(MYLanguage.Stt_StockType, MYLanguage.Stc_StockType)
		dtEqtMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_StockMaturityDate)
		' The equity and bond local/foreign stock combos share the Stt_LocForStock tooltip and the
		' same list order.
		CmbEqtForeignStock.SuperTip = GetSuperTips(MYLanguage.Stt_LocForStock, MYLanguage.Stc_LocForStock)
		txtEqtParValue.SuperTip = GetSuperTips(MYLanguage.Stt_ParValue, MYLanguage.Stc_ParValue)
		dtEqtExeDate.SuperTip = GetSuperTips(MYLanguage.Stt_ExerciseDate, MYLanguage.Stc_ExerciseDate)
		calEqtExePrice.SuperTip = GetSuperTips(MYLanguage.Stt_ExercisePrice, MYLanguage.Stc_ExercisePrice)
		txtEqtOC1.SuperTip = GetSuperTips(MYLanguage.Stt_OtherCode1, MYLanguage.Stc_OtherCode1)
		txtEqtOC2.SuperTip = GetSuperTips(MYLanguage.Stt_OtherCode2, MYLanguage.Stc_OtherCode2)
		txtEqtCusAddDesc.SuperTip = GetSuperTips(MYLanguage.Stt_CustomerAddress, MYLanguage.Stc_CustomerAddress)
		' The lot rounding overwrite keys are used only for this equity editor.
		TxtEqtLotRoundingOverwrite.SuperTip = GetSuperTips(MYLanguage.Stt_LotRoundingOverwrite, MYLanguage.Stc_LotRoundingOverwrite)
        cmbEqtValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)


        ' The bond tooltips repeat the equity pattern for code, name, issuer, sectors and account
        ' type, using the same key pairs.
        txtBndStockCode.SuperTip = GetSuperTips(MYLanguage.Col_StockCode, MYLanguage.Stc_StockCode)
		txtBndStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtBndDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)
		CmbBndIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_Issuer, MYLanguage.Stc_Issuer)
		TxtBndIssuedSize.SuperTip = GetSuperTips(MYLanguage.Stt_IssuerSize, MYLanguage.Stc_IssuerSize)
		CmbBndAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		CmbBndKLSESector.SuperTip = GetSuperTips(MYLanguage.Stt_KLSESector, MYLanguage.Stc_KLSESector)
		CmbBndIntSector.SuperTip = GetSuperTips(MYLanguage.Stt_InternalSector, MYLanguage.Stc_InternalSector)
		' The bond currency tooltip heading is Stt_CurrencyCode, not the Stt_Currency key used on
		' the equity and derivative pages.
		CmbBndCurCode.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_MJCurrency)
		CmbBndAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		CmbBndComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		CmbBndCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		CmbBndCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		txtBndFacilityCode.SuperTip = GetSuperTips(MYLanguage.Stt_FacilityCode, MYLanguage.Stc_FacilityCode)
		txtBndISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
        CmbBndIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
        CmbBndStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		CmbBndListedTrade.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		CmbBndIslamicFlag.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		CmbBndRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
        calBndRebatableRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)
        CmbBndDeclare.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)  'Declaration

        ' Both texts are fixed English strings passed straight to GetSuperTips, so this tooltip is
        ' not translated.
        CmbStECLRating.SuperTip = GetSuperTips("ECL Rating", "For ECL Calculation Purpose. Put in equivalent Long Term Rating for Short Term Paper. Put in 0 for Long Term Bond")
        txtLocalStockCode.SuperTip = GetSuperTips("Local Stock Code", "Local Stock Code if they Stock Code used is different from the Local Stock Code")
        'Bond Part 2
        txtBndFrequency.SuperTip = GetSuperTips(MYLanguage.Stt_Frequency, MYLanguage.Stc_Frequency)
		' The coupon tooltip heading is Col_Coupon, not an Stt_ key, with the body Stc_Coupon.
		txtBndCoupon.SuperTip = GetSuperTips(MYLanguage.Col_Coupon, MYLanguage.Stc_Coupon)
		dtBndMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_StockMaturityDate)
		' The LCD adjustment key is spelled Stt_LCDAdjusment, while the NCD one is
		' Stt_NCDAdjustment. Each must be used exactly as it stands.
		txtBndLCDAdjustment.SuperTip = GetSuperTips(MYLanguage.Stt_LCDAdjusment, MYLanguage.Stc_LCDAdjusment)
		txtBndNCDAdjustment.SuperTip = GetSuperTips(MYLanguage.Stt_NCDAdjustment, MYLanguage.Stc_NCDAdjustment)
		dtBndLCD.SuperTip = GetSuperTips(MYLanguage.Stt_LastCouponDate, MYLanguage.Stc_LastCouponDate)
		dtBndNCD.SuperTip = GetSuperTips(MYLanguage.Stt_NextCouponDate, MYLanguage.Stc_NextCouponDate)
		dtBndMaturityDateNCD.SuperTip = GetSuperTips(MYLanguage.Stt_NCDMatDate, MYLanguage.Stc_NCDMatDate)
		dtBndCallableDate.SuperTip = GetSuperTips(MYLanguage.Stt_CallableDate, MYLanguage.Stc_CallableDate)
		' CmbBndStockCycle already got this tooltip in the first bond block with the same keys, so
		' this assignment leaves it unchanged.
		CmbBndStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		txtBndCustodianAdd.SuperTip = GetSuperTips(MYLanguage.Stt_BondCustodianAdd, MYLanguage.Stc_BondCustodianAdd)
		txtBndSpread.SuperTip = GetSuperTips(MYLanguage.Stt_Spread, MYLanguage.Stc_Spread)
		CmbBndHolidayBasis.SuperTip = GetSuperTips(MYLanguage.Stt_HolidayBasis, MYLanguage.Stc_HolidayBasis)
		' The bond and SP basis combos share Stt_ExcelBasis and Stc_ExcelBasis, matching their
		' shared label key.
		CmbBndExcelBasis.SuperTip = GetSuperTips(MYLanguage.Stt_ExcelBasis, MYLanguage.Stc_ExcelBasis)
		txtBndCreditScore.SuperTip = GetSuperTips(MYLanguage.Stt_CreditScore, MYLanguage.Stc_CreditScore)
		CmbBndSpecVal.SuperTip = GetSuperTips(MYLanguage.Stt_SpecialValuation, MYLanguage.Stc_SpecialValuation)
		CmbBndForeignStock.SuperTip = GetSuperTips(MYLanguage.Stt_LocForStock, MYLanguage.Stc_LocForStock)

		'Bond Part 3

		CmbBndRatingAgency.SuperTip = GetSuperTips(MYLanguage.Stt_BNDRatingAgency, MYLanguage.Stc_BNDRatingAgency)
		CmbBndSecuredFlag.SuperTip = GetSuperTips(MYLanguage.Stt_SecuredFlag, MYLanguage.Stc_SecuredFlag)
		' The bond type and custodian tooltips take Str_ headings. The trustee tooltip pairs the
		' heading Stt_TrusteeArranger with the body Stc_Trustee.
		CmbBndBondType.SuperTip = GetSuperTips(MYLanguage.Str_BondType, MYLanguage.Stc_BondType)
		CmbBndCustodian.SuperTip = GetSuperTips(MYLanguage.Str_BondCustodian, MYLanguage.Stc_BondCustodian)
		CmbBndTrustee.SuperTip = GetSuperTips(MYLanguage.Stt_TrusteeArranger, MYLanguage.Stc_Trustee)
		CmbBndValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)

		' The effective maturity tooltip uses the label key Lbl_EffectiveMaturityDate as its
		' heading, so the label caption and the tooltip heading read the same.
		dtpEffectiveMaturity.SuperTip = GetSuperTips(MYLanguage.Lbl_EffectiveMaturityDate, MYLanguage.Stc_EffMaturityDate)

		BtnBNDRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_Refresh)

		'For Derivative Page
		CmbDerType.SuperTip = GetSuperTips(MYLanguage.Str_DerivativeType, MYLanguage.Stc_DerivativeType)
		CmbDerAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		CmbDerComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		CmbDerCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		CmbDerAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		CmbDerCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)

		CmbDerCurCode.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
		CmbDerExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_ExchangeDetails)
		' The derivative counterparty tooltip heading is the generic Col_Code. The cash and forex
		' counterparty combos use Stt_CounterParty instead.
		CmbDerCPCode.SuperTip = GetSuperTips(MYLanguage.Col_Code, MYLanguage.Stc_CounterParty)
		CmbDerStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		CmbDerListedFlag.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		CmbDerIslamicFlag.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		CmbDerRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
        calDerRebatableRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)

        'Derivative Page 2
        cmbDerIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_Issuer, MYLanguage.Stc_Issuer)
		CmbDerIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
		CmbDerDeclare.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)  'Declaration
		cmbDerValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)

		txtDerStockCode.SuperTip = GetSuperTips(MYLanguage.Col_StockCode, MYLanguage.Stc_StockCode)
		txtDerStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtDerDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)

		' The derivative, forward and swap multiplier editors share the Stt_Multiplier and
		' Stc_Multiplier pair.
		CalcMultiplier.SuperTip = GetSuperTips(MYLanguage.Stt_Multiplier, MYLanguage.Stc_Multiplier)

		' The fixed and floating CF currency editors get one identical tooltip headed by
		' Hdr_CurrencyForward, so the tooltip alone does not tell them apart.
		CmbDerCFFixCurr.SuperTip = GetSuperTips(MYLanguage.Hdr_CurrencyForward, MYLanguage.Stc_MJCurrency)
		CmbDerCFFloatCurr.SuperTip = GetSuperTips(MYLanguage.Hdr_CurrencyForward, MYLanguage.Stc_MJCurrency)

		dtpDerFAMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_StockMaturityDate)

		' The SP date, observation period and long description tooltips below are fixed English
		' text, not MYLanguage keys.
		dtpDerSPIssueDate.SuperTip = GetSuperTips("Issue Date", "Please Enter SP Issue Date")
		dtpDerSPGuaranteedDate.SuperTip = GetSuperTips("Guaranteed Date", "Please Enter SP Guaranteed Period End Date")
		' The SP maturity tooltip body is Stc_MaturityDate. The equity, bond, futures and option
		' maturity tooltips use Stc_StockMaturityDate instead.
		dtpDerSPMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
		' dtpDerSPIssueDate got this exact tooltip three lines up, so this repeat leaves it as it
		' was.
		dtpDerSPIssueDate.SuperTip = GetSuperTips("Issue Date", "Please Enter SP Issue Date")

		cmbDerMultipleContract.SuperTip = GetSuperTips(MYLanguage.Stt_MultipleContractDev, MYLanguage.Stc_MultipleContractDev)
		calcDerMaxContractLimit.SuperTip = GetSuperTips(MYLanguage.Stt_MaxContractLimit, MYLanguage.Stc_MaxContractLimit)

		' The spot-month keys are spelled Stt_SpotMthDepPiad and Stc_SpotMthDepPiad, while the
		' back-month keys spell it Paid. Use each name as it stands.
		calDerSMDPaid.SuperTip = GetSuperTips(MYLanguage.Stt_SpotMthDepPiad, MYLanguage.Stc_SpotMthDepPiad)
		calDerBMDPaid.SuperTip = GetSuperTips(MYLanguage.Stt_BackMthDepPaid, MYLanguage.Stc_BackMthDepPaid)
		calDerSpreadDeposit.SuperTip = GetSuperTips(MYLanguage.Stt_SpreadDeposit, MYLanguage.Stc_SpreadDeposit)
		' The clearing fee tooltip heading is Col_ClearingFee, not an Stt_ key.
		calDerClearingFee.SuperTip = GetSuperTips(MYLanguage.Col_ClearingFee, MYLanguage.Stc_ClearingFee)
		calcDerFAStrikePrice.SuperTip = GetSuperTips(MYLanguage.Stt_StrikePrice, MYLanguage.Stc_StrikePrice)

		dtpDerOPMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_StockMaturityDate)
		CmbDerOptPC.SuperTip = GetSuperTips(MYLanguage.Stt_PutCallOption, MYLanguage.Stc_PutCallOption)
		CmbDerOptAE.SuperTip = GetSuperTips(MYLanguage.Stt_AmericanEuropeanOption, MYLanguage.Stc_AmericanEuropeanOption)
		CalcDerOPStrikePrice.SuperTip = GetSuperTips(MYLanguage.Stt_StrikePrice, MYLanguage.Stc_StrikePrice)

		' The tooltip goes on the radio group as a whole, not on each item, so KLIBOR and LIBOR
		' share one tooltip.
		RadioDerRSRateIndex.SuperTip = GetSuperTips(MYLanguage.Stt_RateIndex, MYLanguage.Stc_RateIndex)
		' CalcDerRSFrecuency is the field's declared spelling. It shares the frequency keys with
		' the bond and SP frequency editors.
		CalcDerRSFrecuency.SuperTip = GetSuperTips(MYLanguage.Stt_Frequency, MYLanguage.Stc_Frequency)
		' The swap coupon-date tooltips reuse the bond LCD and NCD tooltip keys, even though their
		' labels use the short Lbl_LCD and Lbl_NCD keys.
		dtpDerRSLCD.SuperTip = GetSuperTips(MYLanguage.Stt_LastCouponDate, MYLanguage.Stc_LastCouponDate)
		dtpDerRSNCD.SuperTip = GetSuperTips(MYLanguage.Stt_NextCouponDate, MYLanguage.Stc_NextCouponDate)
		cmbDerRSFixCurr.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
		cmbDerRSFloatCurr.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
		' The swap basis body is Stc_Basis. The cash, forex and DCI basis combos use Stc_CashBasis
		' instead.
		cmbDerRSBasis.SuperTip = GetSuperTips(MYLanguage.Stt_Basis, MYLanguage.Stc_Basis)

		calDerLNInterestRate.SuperTip = GetSuperTips(MYLanguage.Stt_InterestRate, MYLanguage.Stc_InterestRate)
		txtDerLinkedAsset.SuperTip = GetSuperTips(MYLanguage.Stt_LinkedAsset, MYLanguage.Stc_LinkedAsset)
		' The link coupon-date tooltips use the same LCD and NCD keys as the bond and swap
		' editors.
		dtDerLNLCD.SuperTip = GetSuperTips(MYLanguage.Stt_LastCouponDate, MYLanguage.Stc_LastCouponDate)
		dtDerLNNCD.SuperTip = GetSuperTips(MYLanguage.Stt_NextCouponDate, MYLanguage.Stc_NextCouponDate)

		cmbDerDCIBaseCurr.SuperTip = GetSuperTips(MYLanguage.Stt_BaseCurrency, MYLanguage.Stc_BaseCurrency)
		cmbDerDCIAltCurr.SuperTip = GetSuperTips(MYLanguage.Stt_AlternateCurrency, MYLanguage.Stc_AlternateCurrency)
		cmbDerDCICshCp.SuperTip = GetSuperTips(MYLanguage.Stt_CashCP, MYLanguage.Stc_CashCP)
		' The DCI basis tooltip matches the cash and forex basis tooltips: Stt_Basis with
		' Stc_CashBasis.
		cmbDerDCIBasis.SuperTip = GetSuperTips(MYLanguage.Stt_Basis, MYLanguage.Stc_CashBasis)
		cmbDerDCICurrPair.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)

		cmbDerSPExcelBasis.SuperTip = GetSuperTips(MYLanguage.Stt_ExcelBasis, MYLanguage.Stc_ExcelBasis)
		txtDerSPFrequency.SuperTip = GetSuperTips(MYLanguage.Stt_Frequency, MYLanguage.Stc_Frequency)
		' The SP total observation period tooltip is fixed English text. No label for it is set in
		' this method.
		txtDerSPTotalObsPeriod.SuperTip = GetSuperTips("Total Observation Period", "Please Enter Total Observation Period")

		'SP Long Description
		meDerSPDescription.SuperTip = GetSuperTips("Structure Product Long Description", "Please Enter Structure Product Long Description")

		'For Forex Page 
		cmbFrxCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_Currency & " 1", MYLanguage.Stc_MJCurrency)
		' The suffix is joined to the translated heading. If Stt_Currency read "Currency", this
		' heading would be "Currency 2", and the line above would give "Currency 1". Both share
		' the body Stc_MJCurrency.
		cmbFrxCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_Currency & " 2", MYLanguage.Stc_MJCurrency)
		cmbFrxCshCP.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)

		txtFrxStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtFrxDesc.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)
		' Like the cash page, each forex lookup has a combo and a text box with different key
		' pairs. The text boxes take the cash text boxes' keys.
		txtFrxCshCP.SuperTip = GetSuperTips(MYLanguage.Str_CPCode, MYLanguage.Stc_StockCounterPartyCode)
		txtFrxCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_StockCurrencyCode)
		txtFrxCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_StockCurrencyCode)
		cmbFrxAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		cmbFrxAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		cmbFrxComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbFrxCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbFrxCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		txtFrxISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
		cmbFrxRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
		calcFrxRebateRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)
		cmbFrxIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
		cmbFrxIslamic.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		cmbFrxFBank.SuperTip = GetSuperTips(MYLanguage.Stt_ForeignBank, MYLanguage.Stc_ForeignFlag)
		cmbFrxBasis.SuperTip = GetSuperTips(MYLanguage.Stt_Basis, MYLanguage.Stc_CashBasis)
		cmbFrxStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		cmbFrxListedTrade.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		' txtWithHoldingTax got this tooltip from the same two keys in the cash section. This
		' assignment leaves it as it was.
		txtWithHoldingTax.SuperTip = GetSuperTips(MYLanguage.Stt_WithHoldingTax, MYLanguage.Stc_WithHoldingTax)
		cmbFrxDecla.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)  'Declaration
		' The forex CP code text box uses Stt_CounterPartyCode and Stc_CounterPartyCode. The other
		' forex counterparty text box uses Str_CPCode and Stc_StockCounterPartyCode.
		txtFrxCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
		cmbFrxValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)

		'For Currency Forward
		txtFwdStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtFwdStockDesc.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)
		cmbFwdCurrPair.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
		cmbFwdHedgeCurr.SuperTip = GetSuperTips(MYLanguage.Stt_HedgeCurr, MYLanguage.Stc_HedgeCurr)
		cmbFwdSettleCurr.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
		' The forward, swap and linked-note stock currency tooltips take Col_StockCurrency as the
		' heading and Stc_StockCurrencyCode as the body.
		cmbFwdStockCurr.SuperTip = GetSuperTips(MYLanguage.Col_StockCurrency, MYLanguage.Stc_StockCurrencyCode)
		cmbFwdAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		cmbFwdAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		cmbFwdComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbFwdCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbFwdCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		txtFwdISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
		cmbFwdRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
		CalcFwdRebateRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)
		cmbFwdIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
		cmbFwdIslamicFlag.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		cmbFwdStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		cmbFwdListed.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		cmbFwdDeclare.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)  'Declaration
		' The forward, swap and linked-note counterparty combos share the Stt_CounterPartyCode
		' pair.
		cmbFwdCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
		calcFwdMultiplier.SuperTip = GetSuperTips(MYLanguage.Stt_Multiplier, MYLanguage.Stc_Multiplier)
		cmbFwdExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_ExchangeDetails)
		cmbFwdIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_Issuer, MYLanguage.Stc_Issuer)
		cmbFwdValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)

		'For Interest Rate Swap Page
		cmbIRSType.SuperTip = GetSuperTips(MYLanguage.Stt_IRSType, MYLanguage.Stc_IRSType)
		txtIRSStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtIRSStockDesc.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)
		cmbIRSCurrPair.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
		cmbIRSRoundCurr.SuperTip = GetSuperTips(MYLanguage.Stt_RoundCurr, MYLanguage.Stc_RoundCurr)
		cmbIRSSettleCurr.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
		cmbIRSCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
		cmbIRSAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		cmbIRSComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbIRSCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbIRSAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		cmbIRSCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		cmbIRSStockCurrency.SuperTip = GetSuperTips(MYLanguage.Col_StockCurrency, MYLanguage.Stc_StockCurrencyCode)
		cmbIRSExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_ExchangeDetails)
		' The fixing tenor tooltip keys are used only on the swap page.
		calcIRSFixTenor.SuperTip = GetSuperTips(MYLanguage.Stt_FixTenor, MYLanguage.Stc_FixTenor)
		cmbIRSStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		cmbIRSListed.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		cmbIRSIslamicFlag.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		calcIRSMultiplier.SuperTip = GetSuperTips(MYLanguage.Stt_Multiplier, MYLanguage.Stc_Multiplier)
		cmbIRSRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
		calcIRSRebatableRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)
		txtIRSISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
		cmbIRSDeclare.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)  'Declaration
		cmbIRSIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_Issuer, MYLanguage.Stc_Issuer)
		cmbIRSIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
		cmbIRSValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)


		'For Linked Note Page
		cmbLNType.SuperTip = GetSuperTips(MYLanguage.Stt_LNType, MYLanguage.Stc_LNType)
		' The linked-note tooltips repeat the swap page's key pairs, apart from the type heading
		' Stt_LNType.
		txtLNStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtLNStockDesc.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)
		cmbLNCurrPair.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
		cmbLNRoundCurr.SuperTip = GetSuperTips(MYLanguage.Stt_RoundCurr, MYLanguage.Stc_RoundCurr)
		cmbLNSettleCurr.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
		cmbLNCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
		cmbLNAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		cmbLNComplianceAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbLNCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbLNAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		cmbLNCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		cmbLNStockCurrency.SuperTip = GetSuperTips(MYLanguage.Col_StockCurrency, MYLanguage.Stc_StockCurrencyCode)
		cmbLNExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_ExchangeDetails)
		cmbLNStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		cmbLNListed.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		cmbLNIslamicFlag.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)
		cmbLNRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
		calcLNRebatableRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)
		txtLNISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
		cmbLNDeclare.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)  'Declaration
		cmbLNIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_Issuer, MYLanguage.Stc_Issuer)
		cmbLNIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
		cmbLNValMethod.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)

		'Property

		TxtProStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyCode, MYLanguage.Stc_PropertyCode)
		TxtPropertyName.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyName, MYLanguage.Stc_PropertyName)
		' The property description tooltip body is Stc_Description. The security pages use
		' Stc_StockDescription instead.
		TxtProDesc.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)
		CmbProCountry.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)

		'Duplicate Stock
		cmbDupNewCshCP.SuperTip = GetSuperTips(MYLanguage.Str_CPCode, MYLanguage.Stc_StockCounterPartyCode)
		' The duplicate page's new cash counterparty, currency and type tooltips reuse the key
		' pairs of the cash page's text boxes, not those of its combos.
		cmbDupNewCshCurr.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_StockCurrencyCode)

		cmbDupNewCshType.SuperTip = GetSuperTips(MYLanguage.Stt_CashType, MYLanguage.Stc_StockCashType)

#Region "UTF"
		' The UTF page takes its code, name and description tooltips from the same keys as the
		' equity and bond pages.
		txtUTFCode.SuperTip = GetSuperTips(MYLanguage.Col_StockCode, MYLanguage.Stc_StockCode)
		txtUTFStockName.SuperTip = GetSuperTips(MYLanguage.Col_StockName, MYLanguage.Stc_StockName)
		txtUTFDescription.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_StockDescription)

		' Each UTF tooltip from here to the Islamic flag uses the same heading and body pair as
		' the matching equity editor.
		cmbUTFIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_Issuer, MYLanguage.Stc_Issuer)
		txtUTFIssuedSize.SuperTip = GetSuperTips(MYLanguage.Stt_IssuerSize, MYLanguage.Stc_IssuerSize)
		cmbUTFKLSESector.SuperTip = GetSuperTips(MYLanguage.Stt_KLSESector, MYLanguage.Stc_KLSESector)
		cmbUTFIntSector.SuperTip = GetSuperTips(MYLanguage.Stt_InternalSector, MYLanguage.Stc_InternalSector)
		cmbUTFAssetAccType.SuperTip = GetSuperTips(MYLanguage.Stt_AccountType, MYLanguage.Stc_StockAccountType)
		cmbUTFAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_AssetClass, MYLanguage.Stc_AssetClass)
		cmbUTFCompAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbUTFCommAssetClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
		cmbUTFStockCurr.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_MJCurrency)
		cmbUTFCountryID.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
		txtUTFISINCode.SuperTip = GetSuperTips(MYLanguage.Stt_ISINCode, MYLanguage.Stc_StockISINCode)
		cmbUTFIDSource.SuperTip = GetSuperTips(MYLanguage.Stt_IDSource, MYLanguage.Stc_IDSource)
		cmbUTFStockCycle.SuperTip = GetSuperTips(MYLanguage.Stt_StockCycle, MYLanguage.Stc_StockCycle)
		cmbUTFListedFlag.SuperTip = GetSuperTips(MYLanguage.Stt_ListedTrade, MYLanguage.Stc_ListedTrade)
		cmbUTFIslamicFlag.SuperTip = GetSuperTips(MYLanguage.Stt_Islamic, MYLanguage.Stc_StockIslamic)

		cmbUTFRebatableFlag.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableFlag, MYLanguage.Stc_RebatableFlag)
		' cmbUTFRebateFeeRate gets the same rebatable-rate tooltip keys as the rate editors on the
		' other pages.
		cmbUTFRebateFeeRate.SuperTip = GetSuperTips(MYLanguage.Stt_RebatableRate, MYLanguage.Stc_RebatableRate)

		' cmbUTFLowCostMV gets the valuation-method keys, as CmbEqtLowerCostMV does on the equity
		' page.
		cmbUTFLowCostMV.SuperTip = GetSuperTips(MYLanguage.Stt_ValuationMethod, MYLanguage.Stc_ValuationMethod)
		' The UTF declaration combo shares the tooltip keys used by every other declaration list.
		cmbUTFInactive.SuperTip = GetSuperTips(MYLanguage.Hdr_Declaration, MYLanguage.Stc_StockDeclarationStatus)
#End Region
	End Sub

#End Region

End Class
