' Fills the printing control's visible text from MYLanguage properties: labels, check boxes,
' buttons, tab headers and grid column captions. It also copies message strings into fields of the
' class. The work runs in blocks for cash flow, placement details and money market holding. The
' fourth tab gets only its header text. Tooltips are built by GetSuperTips, which gets two
' MYLanguage strings per control.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Partial Public Class UCRCRptPrinting
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Reads every string afresh on each call. Running it again after MYLanguage changes relabels
    ''' the whole control in place, including the message fields.
    ''' </summary>
    Private Sub ApplyUIText()
        ' The cash flow heading key is used twice: here for the label and again for the first
        ' tab's header.
        lblNOCF.Text = MYLanguage.Hdr_CashFlowInfo
        lblPrintPageFlag.Text = MYLanguage.Lbl_PrintPageFlag

        ' Several column captions come from the same MYLanguage property. For example,
        ' Col_FundName labels the fund name column in the cash flow, placement and holding grids,
        ' so changing that one property renames all three.
        GvCFFundName.Caption = MYLanguage.Col_FundName
        GvCFAdditionalCash.Caption = MYLanguage.Col_AdditionalCash
        GvCFCapitalInOut.Caption = MYLanguage.Col_CapInOut
        GvCFActualBankBalance.Caption = MYLanguage.Col_ActualBankBal
        GvCFGLBankBalance.Caption = MYLanguage.Col_GLBankBalance
        GvCFEffectiveBankBalance.Caption = MYLanguage.Col_EffectiveBankBalance
        GvCFTodayInflow.Caption = MYLanguage.Col_TodayInFlow
        GvCFTodayOutflow.Caption = MYLanguage.Col_TodayOutFlow
        GvCFCashAvailable.Caption = MYLanguage.Col_CashAvailable
        GvCFTotalPlacement.Caption = MYLanguage.Col_TotalPlacement
        GvCFClosingBankBalance.Caption = MYLanguage.Col_ClosingBankBalance
        GvCFNomineeTrustee.Caption = MYLanguage.Col_Trustee

        chkAutoPrintByPrintPageFlag.Text = MYLanguage.Str_AutoPrintPageFlag

        ' Tab pages are addressed by position, not by name. Reordering the tabs in the designer
        ' would put these headers on the wrong pages. A control with fewer than four pages would
        ' make the index lookup throw.
        TCPlacement.TabPages(0).Text = MYLanguage.Hdr_CashFlowInfo
        TCPlacement.TabPages(1).Text = MYLanguage.Hdr_PlacementDetails
        TCPlacement.TabPages(2).Text = MYLanguage.Hdr_MoneyMarketHolding
        TCPlacement.TabPages(3).Text = MYLanguage.Hdr_CashCrystalReport

        btnLoadNOCF.Text = MYLanguage.Btn_Load
        btnPrintNOCF.Text = MYLanguage.Btn_Print

        ' These fields keep the text as it was when this method ran, not a live link to
        ' MYLanguage.
        strMsgErrorLoadingCashFlow = MYLanguage.Str_MsgErrorLoadingCashFlow

        strMsgErrorLoading = MYLanguage.Str_MsgErrorLoading
        strMsgNoMMTrn = MYLanguage.Str_MsgNoMMTrn

        ' Each call passes two MYLanguage strings and assigns the result to the control's
        ' SuperTip, so it replaces any tooltip set earlier.
        btnLoadNOCF.SuperTip = GetSuperTips(MYLanguage.Stt_LoadCashFlow, MYLanguage.Stc_LoadCashFlow)
        btnPrintNOCF.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)
        txtPrintPageFlag.SuperTip = GetSuperTips(MYLanguage.Stt_AutoPrintByPrintPageFlag, MYLanguage.Stc_AutoPrintByPrintPageFlag)

        lblTrustee.Text = MYLanguage.Lbl_Trustee
        lblFI.Text = MYLanguage.Lbl_FinancialInstitution

        GvPDFundCode.Caption = MYLanguage.Col_FundCode
        GvPDFundName.Caption = MYLanguage.Col_FundName
        GvPDMaturityPrinciple.Caption = MYLanguage.Col_MaturityPrinciple
        GvPDMaturityProfitDue.Caption = MYLanguage.Col_MaturityProfitDue
        GvPDPI.Caption = MYLanguage.Col_PI
        GvPDWithdrawalInjection.Caption = MYLanguage.Col_WithdrawalInjection
        GvPDPlacementAdjustment.Caption = MYLanguage.Col_PlacementAdjustment
        GvPDPlacement.Caption = MYLanguage.Col_Placement
        GvPDRate.Caption = MYLanguage.Col_Rate2
        GvPDTenor.Caption = MYLanguage.Col_Tenor2
        GvPDPlacementType.Caption = MYLanguage.Col_PlacementType
        GvPDFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvPDCounterPartyName.Caption = MYLanguage.Col_CounterPartyName
        GvPDTradeDate.Caption = MYLanguage.Col_TradeDate
        GvPDMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvPDInterestDue.Caption = MYLanguage.Col_InterestDue
        GvPDAccountNumber.Caption = MYLanguage.Col_AccountNumber
        GvTrustee.Caption = MYLanguage.Col_Trustee
        GvDealerKeyInBy.Caption = MYLanguage.Col_DealerKeyInBy

        ' Both auto-print check boxes show the same MYLanguage text, Str_AutoPrintPageFlag.
        chkAutoPrintByPagePlacement.Text = MYLanguage.Str_AutoPrintPageFlag

        btnLoadPlacement.Text = MYLanguage.Btn_Load
        btnPrintPlacement.Text = MYLanguage.Btn_Print
        btnPrintPlacementAll.Text = MYLanguage.Btn_PrintAll

        ' The two radio buttons offer printing by trustee or by financial institution.
        rbTrustee.Text = MYLanguage.Str_ByTrustee
        rbBroker.Text = MYLanguage.Str_ByFinancialInstitution

        ' There are three separate prompts: trustee only, institution only, and both.
        strMsgSelectTrusteeToPrint = MYLanguage.Str_MsgSelectTrusteeToPrint
        strMsgSelectFIToPrint = MYLanguage.Str_MsgSelectFIToPrint
        strMsgSelctFITrusteeToPrint = MYLanguage.Str_MsgSelctFITrusteeToPrint

        btnLoadPlacement.SuperTip = GetSuperTips(MYLanguage.Stt_LoadPlacement, MYLanguage.Stc_LoadPlacement)
        btnPrintPlacement.SuperTip = GetSuperTips(MYLanguage.Stt_PrintPlacement, MYLanguage.Stc_PrintPlacement)
        btnPrintPlacementAll.SuperTip = GetSuperTips(MYLanguage.Stt_PrintPlacementAll, MYLanguage.Stc_PrintPlacementAll)

        cmbTrustee.SuperTip = GetSuperTips(MYLanguage.Stt_Trustee, MYLanguage.Stc_Trustee)
        cmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        'Holding
        lblHoldingDate.Text = MYLanguage.Lbl_HoldingDate
        ' The holding block labels its date filters and fund picker before the grid captions.
        lblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        lblFund.Text = MYLanguage.Lbl_Fund

        ' Rate and tenor columns in the holding grid use the same Col_Rate2 and Col_Tenor2
        ' properties as the placement grid.
        GvHdFundCode.Caption = MYLanguage.Col_FundCode
        GvHdFundName.Caption = MYLanguage.Col_FundName
        GvHdPlacement.Caption = MYLanguage.Col_Placement
        GvHdInterest.Caption = MYLanguage.Col_Interest
        GvHdRate.Caption = MYLanguage.Col_Rate2
        GvHdTenor.Caption = MYLanguage.Col_Tenor2
        GvHdFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvHdTradeDate.Caption = MYLanguage.Col_TradeDate
        GvHdMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvHdTrustee.Caption = MYLanguage.Col_Trustee
        GvHdUTFlag.Caption = MYLanguage.Col_UTFlag
        GvHdMoneyMarketType.Caption = MYLanguage.Col_PlacementType

        btnLoadHolding.Text = MYLanguage.Btn_Load
        btnPrintHolding.Text = MYLanguage.Btn_Print

        strMsgErrorLoadingHolding = MYLanguage.Str_MsgErrorLoadingHolding


        ' This prompt asks the user to key in a holding date or a maturity date.
        strMsgKeyInHoldingDateOrMaturityDate = MYLanguage.Str_MsgKeyInHoldingDateOrMaturityDate

        ' The holding load and print buttons get their tooltips from the same MYLanguage
        ' properties as the placement buttons, so they show the same tooltip text.
        btnLoadHolding.SuperTip = GetSuperTips(MYLanguage.Stt_LoadPlacement, MYLanguage.Stc_LoadPlacement)
        btnPrintHolding.SuperTip = GetSuperTips(MYLanguage.Stt_PrintPlacement, MYLanguage.Stc_PrintPlacement)

        ' The holding date picker takes its tooltip from the Stt_HistoryDate and Stc_HistoryDate
        ' properties.
        dtHistoryDate.SuperTip = GetSuperTips(MYLanguage.Stt_HistoryDate, MYLanguage.Stc_HistoryDate)
        dtMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        cmbFundHolding.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)

    End Sub

End Class
