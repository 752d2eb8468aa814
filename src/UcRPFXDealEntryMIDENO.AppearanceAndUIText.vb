' Switches the control between back-office and front-office presentation and fills its labels,
' grid column captions, button texts, tooltips and stored message strings. Set_Flag stores the
' mode in the shared bFO field before calling Init. HandleAppearance reads bFO to choose which of
' the objBO and objFO control groups is shown. ApplyUIText takes most text from MYLanguage, with a
' few captions written directly in English.
Imports System.Timers
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The flag is assigned before Init runs, so Init and anything it calls see the new mode. True
    ''' selects front office and False selects back office, as the branch comments below show.
    ''' </summary>
    Public Sub Set_Flag(v_bFO As Boolean)
        bFO = v_bFO
        Init()
    End Sub

    ''' <summary>
    ''' Mode is applied by hiding everything first and then showing one group. A control in both
    ''' objAll and objBO ends visible only in back-office mode, and one in objFO only in
    ''' front-office mode.
    ''' </summary>
    Private Sub HandleAppearance()
        Dim ii As Integer = 0
        Dim iVisible As Boolean

        ' iVisible is the inverse of bFO, so it is True only in back-office mode.
        If bFO = False Then  'BO
            iVisible = True
        Else                'FO
            iVisible = False
        End If

        ' Resetting every control in objAll to hidden first means a mode switch does not leave the
        ' previous mode's controls showing.
        For Each obj In objAll
            obj.visible = False
        Next

        If bFO = False Then  'BO
            lblFOBOIndicator.Text = MYLanguage.Str_BackOffice
            For Each obj In objBO
                obj.visible = iVisible
            Next
        Else                'FO
            lblFOBOIndicator.Text = MYLanguage.Str_FrontOffice
            For Each obj In objFO
                ' Inside this branch bFO is always True, so each front-office control is shown.
                obj.visible = bFO
            Next
        End If
        ' This loop runs last, so a member of objWS stays hidden even if it also belongs to the
        ' group just shown. Visible indexes are renumbered from 0 in enumeration order: for
        ' example, three entries get 0, 1 and 2.
        For Each obj In objWS
            obj.visible = False
            obj.visibleindex = ii
            ii = ii + 1
        Next
    End Sub

    ''' <summary>
    ''' Captions come from MYLanguage except for a few fixed English strings: the group headers, the
    ''' two rate labels, two column captions and some check box texts.
    ''' </summary>
    Private Sub ApplyUIText()
        GcHeaderFX.Text = "Foreign Exchange Wholesale Transaction"
        gcOrderInfo.Text = "Forex Wholesale Transaction Info"
        gcRelatedInfo.Text = MYLanguage.Hdr_RelatedInformation
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblCounterParty.Text = MYLanguage.Lbl_CounterParty
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        lblAmt.Text = MYLanguage.Lbl_Amount
        lblExchRate1.Text = "Adviser Rate:"
        lblExchRate2.Text = "Client Rate:"
        lblDealer.Text = MYLanguage.Lbl_Dealer
        lblDealNo.Text = MYLanguage.Lbl_GroupID
        lblTreasuryDealer.Text = MYLanguage.Lbl_TreasuryDealer
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblFundGrp.Text = MYLanguage.Lbl_FundGrp
        GcFund.Caption = MYLanguage.Col_Fund
        GcPCM.Caption = MYLanguage.Col_PCM
        GcRetailAmt.Caption = MYLanguage.Col_Amount
        GcRetailExRate.Caption = MYLanguage.Col_ExchangeRate
        GcRetailSettledAmt.Caption = "Client Amount"
        GcAdvisorAmt.Caption = "Adviser Amount"
        GcRemarks.Caption = MYLanguage.Col_Remarks
        GcCurOrdID.Caption = MYLanguage.Col_TransactionID
        GcClientRegion.Caption = MYLanguage.Col_ClientRegion
        GcClientType.Caption = MYLanguage.Col_ClientType
        GcProfit.Caption = MYLanguage.Col_Profit
        GcInstructionID.Caption = MYLanguage.Col_InstructionID
        GcCPCode.Caption = MYLanguage.Col_CounterParty
        GcCurrencyPair.Caption = MYLanguage.Col_CurrencyPair
        GcTrnCode.Caption = MYLanguage.Col_TranCode
        GcTradeDate.Caption = MYLanguage.Col_TradeDate
        GcSettleDate.Caption = MYLanguage.Col_SettleDate

        btnClear.Text = MYLanguage.Btn_Clear
        btnSave.Text = MYLanguage.Btn_Save
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnList.Text = MYLanguage.Btn_List
        btnReverse.Text = MYLanguage.Btn_ReverseS

        ' Message texts are only stored in fields here, not shown, so they take the language in
        ' effect when this method runs.
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strSelectFundtoProceed = MYLanguage.Str_SelectFundtoProceed
        strMsgHdrDataValidationFail = MYLanguage.Str_ValidateFail
        strValidationFail = MYLanguage.Str_ValidationFail

        strErrInExeCapModule = MYLanguage.Str_ErrInExeCapModule
        strMsgSave = MYLanguage.Str_RecordSaved
        strModeSave = MYLanguage.Str_ModeSave
        strMsgConfirmDelete = MYLanguage.Stc_AreYouSureToDelete
        strConfirmDelete = MYLanguage.Str_DeleteConfirmation
        strScreenCleared = MYLanguage.Str_ScreenCleared
        hdrDone = MYLanguage.Hdr_Done
        strFailCreateStockSecurity = MYLanguage.Str_FailToCreateStockSecurity
        stcCurrencyPair = MYLanguage.Stc_CurrencyPair

        chkAutoSettle.Text = MYLanguage.Stt_AutoSettle
        chkAutoDistribute.Text = "Auto Distribute"
        chkManualEdit.Text = "Manually Set Grid Amount"
        lblBuySell.Text = "Buy|Sell:"
        StrCmdTranTypeBuy = MYLanguage.Str_Buy
        StrCmdTranTypeSell = MYLanguage.Str_Sell
        ' The four transaction-code texts go into fields numbered 0 to 3, with the all-status
        ' entry last.
        StrCmdTranCode0 = MYLanguage.Str_InstructionReceived
        StrCmdTranCode1 = MYLanguage.str_OrderPlaced
        StrCmdTranCode2 = MYLanguage.str_OrderFilled
        StrCmdTranCode3 = MYLanguage.str_AllStatus

        ' Each tooltip is built by GetSuperTips from two MYLanguage strings, the Stt_ entry first
        ' and the Stc_ entry second.
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_New)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_ClickToSave)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelTransaction)
        btnList.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        dtpTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpSpotDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        cmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        cmbTranType1.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionType)
        cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
        CalcAmt1.SuperTip = GetSuperTips(MYLanguage.Stt_AmountTransfer, MYLanguage.Stc_AmountTransfer)
        CalcRate1.SuperTip = GetSuperTips(MYLanguage.Stt_WSExchaneRate, MYLanguage.Stc_WSExchaneRate)
        txtDealer.SuperTip = GetSuperTips(MYLanguage.Stt_TreasuryDealer, MYLanguage.Stc_TreasuryDealer)
        btnReverse.SuperTip = GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
        cmbFundGrp.SuperTip = GetSuperTips(MYLanguage.Stt_FundGrp, MYLanguage.Stc_FundGrp)
    End Sub
End Class
