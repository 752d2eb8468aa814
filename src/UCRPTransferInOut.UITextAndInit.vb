' Sets up the transfer in/out control's text and layout. ApplyUIText fills labels, grid captions,
' radio item descriptions and tooltips from MYLanguage, and switches interest wording to profit
' wording when bIslamicGlobalFlag is set. The Load handler reads the main form's selected tab to
' set proType (bond) and proTypeMM (cash). It then calls Init, which resets editor values and
' shows or hides groups, editors and grid columns from those flags and from rgTransferType.
' InitAfterAdd clears the entry fields between added rows but leaves the layout alone, so Init
' must run first.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.Office
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.API.Native
Imports FendarenCommonLib

Partial Public Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Function/Sub"

    '[Ref No: 7348] Multi-Language Implementation
    Private Sub ApplyUIText()
        'Transfer Information
        LblTransferType.Text = MYLanguage.LblTransferType
        ' Each label takes its text from the MYLanguage resource object, so the language shown
        ' follows whatever MYLanguage holds when this runs, and calling the method again reapplies
        ' every caption.
        LblAccDate.Text = MYLanguage.Lbl_AccountingDate
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblMasterID.Text = MYLanguage.Lbl_MasterID
        'Bond Details
        LblPurchasePrice.Text = MYLanguage.Lbl_PurchasePrice
        LblUFV.Text = MYLanguage.Lbl_UnitFaceValue
        LblExchangeRate.Text = MYLanguage.Lbl_ExchangeRate
        LblPurchaseDate.Text = MYLanguage.Lbl_PurchaseDate
        LblPurchaseYield.Text = MYLanguage.Lbl_PurchaseYieldPerc
        LblAccruedInterest.Text = MYLanguage.Lbl_AccruedInterest
        LblLCD.Text = MYLanguage.Lbl_LCD
        LblNCD.Text = MYLanguage.Lbl_NCD
        'ETF Details
        lblCshComponent.Text = MYLanguage.Lbl_CashComponent
        lblNAVPerUnit.Text = MYLanguage.Lbl_NAVPerUnits
        lblTotalUnits.Text = MYLanguage.Lbl_TotalUnits
        'Transfer To
        lblTotalUnits.Text = MYLanguage.Lbl_TotalUnits
        LblInvType.Text = MYLanguage.Lbl_InvestmentType
        ChkTransferTo.Text = MYLanguage.lblTransferTo
        LblRemarks.Text = MYLanguage.Lbl_Remarks
        'Money Market Type
        LblMoneyMarketType.Text = MYLanguage.Lbl_MoneyMarketType
        ' Only this label gets a colon added in code; the other labels use the resource text
        ' exactly as returned.
        lblPurchaseDateMM.Text = MYLanguage.Lbl_PlacementDate & ":"
        lblMaturityDateMM.Text = MYLanguage.Lbl_MaturityDate
        lblTranYTM.Text = MYLanguage.Lbl_InterestRate
        lblAccruedInterestMM.Text = MYLanguage.Lbl_AccruedInterest
        lblAmountMM.Text = MYLanguage.Lbl_Amount
        lblBankAccMM.Text = MYLanguage.Lbl_SourceBankAccount
        ' This caption is a literal string rather than a MYLanguage entry, so it does not change
        ' when the language changes.
        lblExchangeRateIn.Text = "Exchange Rate (In)"
        'Radio Button Items
        rgTransferType.Properties.Items(0).Description = MYLanguage.Col_TransferIn
        rgTransferType.Properties.Items(1).Description = MYLanguage.Col_TransferOut
        rgMMType.Properties.Items(0).Description = MYLanguage.Str_Repo
        rgMMType.Properties.Items(1).Description = MYLanguage.Str_FixedDeposit
        'Grid Columns
        gcProductType.Caption = MYLanguage.Col_ProductType
        gcTrnCode.Caption = MYLanguage.Col_TranCode
        gcFundCode.Caption = MYLanguage.Col_FundCode
        gcStockCode.Caption = MYLanguage.Col_StockCode
        gcPurchaseDate.Caption = MYLanguage.Col_PurchaseDate
        gcAccDate.Caption = MYLanguage.Col_AccDate
        gcPurchasePrice.Caption = MYLanguage.Col_PurchasePrice
        gcPurchaseYieldPerc.Caption = MYLanguage.Col_PurchaseYield
        gcCost.Caption = MYLanguage.Col_Cost
        gcUnitFaceValue.Caption = MYLanguage.Col_UnitFaceValue
        gcProceed.Caption = MYLanguage.Col_Proceed
        gcAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
        gcExchangeRate.Caption = MYLanguage.Col_ExchangeRate
        gcLCD.Caption = MYLanguage.Col_LCD
        gcNCD.Caption = MYLanguage.Col_NCD
        gccAmount.Caption = MYLanguage.Col_Amount
        gcRemarks.Caption = MYLanguage.Col_Remarks
        gcMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gcTranYTM.Caption = MYLanguage.col_InterestRate
        gcBankAcc.Caption = MYLanguage.Col_BankAccNo
        'Buttons
        BtnAdd.Text = MYLanguage.Btn_Add
        BtnDelete.Text = MYLanguage.Btn_Delete
        BtnSave.Text = MYLanguage.Btn_Save
        BtnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        'Group Headers
        grpTransfer.Text = MYLanguage.Hdr_TransferInformation
        grpBondDetails.Text = MYLanguage.Hdr_BondDetails
        gcStockDetails.Text = MYLanguage.Hdr_StockDetails
        grpETF.Text = MYLanguage.Hdr_ETFDetails
        grpMM.Text = MYLanguage.Hdr_PlacementDetails
        'Tooltips
        rgTransferType.SuperTip = GetSuperTips(MYLanguage.Stt_CashType, MYLanguage.Stc_CshTransactionType)
        rgMMType.SuperTip = GetSuperTips(MYLanguage.Stt_MMType, MYLanguage.Stc_MMType)
        dtpAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_Stock)
        cmbMasterID.SuperTip = GetSuperTips(MYLanguage.Stt_MasterID, MYLanguage.Stc_MasterID)
        CalcPurchasePrice.SuperTip = GetSuperTips(MYLanguage.Stt_PurchasePrice, MYLanguage.Stc_PurchasePrice)
        CalcUFV.SuperTip = GetSuperTips(MYLanguage.Stt_UnitFaceValue, MYLanguage.Stc_UnitFaceValue)
        dtpPurchaseDate.SuperTip = GetSuperTips(MYLanguage.Stt_PurchaseDate, MYLanguage.Stc_PurchaseDate)
        calcPurchYield.SuperTip = GetSuperTips(MYLanguage.Stt_PurchaseYield, MYLanguage.Stc_PurchaseYield)
        CalcAccruedInterest.SuperTip = GetSuperTips(MYLanguage.Stt_AccruedInterest, MYLanguage.Stc_AccruedInterest)
        dtpLCD.SuperTip = GetSuperTips(MYLanguage.Stt_LCDAdjusment, MYLanguage.Stt_LCDAdjusment)
        dtpNCD.SuperTip = GetSuperTips(MYLanguage.Stt_NCDAdjustment, MYLanguage.Stt_NCDAdjustment)
        BtnAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        BtnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        BtnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_AddEtf, MYLanguage.Stc_AddEtf)
        dtePurchaseDateMM.SuperTip = GetSuperTips(MYLanguage.Stt_PlacementDate, MYLanguage.Stc_PlacementDateSelect)
        dteMaturityDateMM.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDateSelect)
        CalcTranYTM.SuperTip = GetSuperTips(MYLanguage.Stt_InterestRate, MYLanguage.Stc_InterestRate)
        CalcAccruedInterestMM.SuperTip = GetSuperTips(MYLanguage.Stt_AccruedInterest, MYLanguage.Stc_AccruedInterest)
        cmbBankAccMM.SuperTip = GetSuperTips(MYLanguage.Stt_SourceBankAcc, MYLanguage.Stc_SourceBankAcc)
        'Islamic Changes
        If bIslamicGlobalFlag Then
            lblTranYTM.Text = MYLanguage.Lbl_ProfitRate
            CalcTranYTM.SuperTip = GetSuperTips(MYLanguage.Stt_ProfitRate, MYLanguage.Stc_ProfitRate)
            lblAccruedInterestMM.Text = MYLanguage.Lbl_AccruedProfit
            CalcAccruedInterestMM.SuperTip = GetSuperTips(MYLanguage.Stt_AccruedProfit, MYLanguage.Stc_AccruedProfit)
            gcTranYTM.Caption = MYLanguage.col_ProfitRate
            gcAccruedInterest.Caption = MYLanguage.Col_AccruedProfit
        End If
    End Sub

    ''' <summary>
    ''' Load decides the product mode before building the layout, because Init reads proType and
    ''' proTypeMM to choose which groups and columns to show.
    ''' </summary>
    Public Sub UcRPTransferInOut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The mode comes from comparing the main form's selected tab caption with localized
            ' strings. The bond tab gives proType True and any other tab gives False.
            If My.Forms.FormRadarPortFolioMain.XtcPortFolio.SelectedTabPage.Text = MYLanguage.Str_BondTransferInOut Then
                proType = True
            Else
                proType = False
            End If
            If My.Forms.FormRadarPortFolioMain.XtcPortFolio.SelectedTabPage.Text = MYLanguage.Str_CashTransferInOut Then
                proTypeMM = True
            End If
            ' Init must follow the flag assignments, and CreateTemporaryTable runs only after the
            ' layout and default values are in place.
            Init()
            CreateTemporaryTable()
        Catch ex As Exception
            ' ExceptionPolicy.HandleException applies the "PresentationPolicy" settings and
            ' returns whether to rethrow; when it returns False, the error is handled there and
            ' Load ends without finishing the remaining steps.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub Init()
        Try

            ' Numeric editors start at 0, except CalcExchangeRateIn, which starts at 1 and is set
            ' to 1 again through EditValue near the end.
            CalcPurchasePrice.Text = 0
            CalcUFV.Text = 0
            CalcExchangeRate.Text = 0
            CalcExchangeRateIn.Text = 1
            calcPurchYield.Text = 0
            CalcAccruedInterest.Text = 0
            txtCshComponent.Text = 0
            txtNAVPerUnit.Text = 0
            txtTotalUnits.Text = 0
            ' Optional controls are hidden or disabled first, and each branch below then turns on
            ' only what its mode needs.
            cmbFundTran.Enabled = False
            lblExchangeRateIn.Visible = False
            CalcExchangeRateIn.Visible = False
            grpMM.Visible = False
            grpETF.Visible = False
            lblTranYTM.Visible = False
            CalcTranYTM.Visible = False
            CalcTranYTM.Text = 0
            CalcAmountMM.Enabled = False
            CalcAccruedInterestMM.Text = 0
            CalcAmountMM.Text = 0
            lblBankAccMM.Visible = False
            cmbBankAccMM.Visible = False
            ' There are three modes. A proType of True selects product index 0 with bond details.
            ' Neither flag selects index 1 with the ETF group. A proTypeMM of True with a False
            ' proType selects index 2 with the placement group. For example, the cash tab gives
            ' proType False and proTypeMM True, so grpMM becomes visible and SelectedIndex becomes
            ' 2.
            If proType Then
                rgProductType.SelectedIndex = 0
                grpBondDetails.Visible = True
                gcProceed.Visible = True
                gcAccruedInterest.Visible = True
                gcPurchaseDate.Visible = True
                gcLCD.Visible = True
                gcNCD.Visible = True
                gcCost.Visible = True
                gcPurchaseYieldPerc.Visible = True
                gcRemarks.Visible = False
                BtnBatchUpload.Visible = False
                cmbInvType.Visible = True
                LblInvType.Visible = True
                txtRemarks.Text = "Transfer Transaction"
                txtRemarks.Visible = True
                LblRemarks.Visible = True
                txtRemarks.BackColor = Color.LightGoldenrodYellow
                ' In bond mode the investment type combo and its label are moved to fixed y
                ' positions, 154 and 156, keeping their current x; the label sits two pixels lower
                ' than the editor.
                cmbInvType.Location = New Point(cmbInvType.Location.X, 154)
                LblInvType.Location = New Point(LblInvType.Location.X, 156)
                gcMaturityDate.Visible = False
                gcTranYTM.Visible = False
                gcBankAcc.Visible = False
            Else
                rgProductType.SelectedIndex = 1
                grpBondDetails.Visible = False
                gcProceed.Visible = False
                gcLCD.Visible = False
                gcNCD.Visible = False
                gcCost.Visible = False
                gcPurchaseYieldPerc.Visible = False
                BtnBatchUpload.Visible = True
                cmbInvType.Visible = False
                LblInvType.Visible = False
                txtRemarks.Text = ""
                txtRemarks.Visible = True
                LblRemarks.Visible = True
                If Not proTypeMM Then
                    gcAccruedInterest.Visible = False
                    gcPurchaseDate.Visible = False
                    grpETF.Visible = True
                    gcMaturityDate.Visible = False
                    gcTranYTM.Visible = False
                    gcBankAcc.Visible = False
                Else
                    grpMM.Visible = True
                    ' Later checks in Init and in InitAfterAdd use product index 2 to recognize
                    ' money market mode.
                    rgProductType.SelectedIndex = 2
                    LblPurchasePrice.Visible = False
                    CalcPurchasePrice.Visible = False
                    gcPurchasePrice.Visible = False
                    lblTranYTM.Visible = True
                    CalcTranYTM.Visible = True
                    ' This replaces the purchase date caption that ApplyUIText set.
                    gcPurchaseDate.Caption = MYLanguage.Col_PlaceDate
                    CalcExchangeRate.Enabled = True
                    BtnBatchUpload.Visible = False
                End If
            End If
            ' Transfer type index 0 hides the master ID, fund transfer, transfer-to and
            ' exchange-rate-in controls and disables accrued interest, showing the source bank
            ' account only in money market mode. Otherwise those controls are shown, exchange rate
            ' in appears only for money market, and the placement dates, money market type and
            ' rate editors are disabled.
            If rgTransferType.SelectedIndex = 0 Then
                LblMasterID.Visible = False
                cmbMasterID.Visible = False
                cmbFundTran.Visible = False
                lblExchangeRateIn.Visible = False
                CalcExchangeRateIn.Visible = False
                ChkTransferTo.Visible = False
                CalcAccruedInterestMM.Enabled = False

                If rgProductType.SelectedIndex = 2 Then
                    lblBankAccMM.Visible = True
                    cmbBankAccMM.Visible = True
                End If
            Else
                LblMasterID.Visible = True
                cmbMasterID.Visible = True
                cmbFundTran.Visible = True
                If rgProductType.SelectedIndex = 2 Then
                    lblExchangeRateIn.Visible = True
                    CalcExchangeRateIn.Visible = True
                Else
                    lblExchangeRateIn.Visible = False
                    CalcExchangeRateIn.Visible = False
                End If
                ChkTransferTo.Visible = True
                dtePurchaseDateMM.Enabled = False
                dteMaturityDateMM.Enabled = False
                rgMMType.Enabled = False
                CalcTranYTM.Enabled = False
                If rgProductType.SelectedIndex = 2 Then
                    CalcUFV.Enabled = False
                End If
            End If
            ' Defaults are applied after the layout. Investment type becomes "FVOCI", combos are
            ' cleared with SetMyValue(""), LCD and NCD are blanked, and the dates come from
            ' dtAccDate, dtPurDate and dtNextBizDate; the maturity date defaults to dtNextBizDate.
            cmbInvType.SetMyValue("FVOCI")
            cmbStockCode.SetMyValue("")
            cmbFundCode.SetMyValue("")
            dtpLCD.Text = ""
            dtpNCD.Text = ""
            cmbMasterID.SetMyValue("")
            cmbFundTran.SetMyValue("")
            CalcExchangeRateIn.EditValue = 1
            dtpAccDate.DateTime = dtAccDate
            dtpPurchaseDate.DateTime = dtPurDate
            dtePurchaseDateMM.DateTime = dtPurDate
            dteMaturityDateMM.DateTime = dtNextBizDate
            ChkTransferTo.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' InitAfterAdd clears values between entries without touching visibility, product type,
    ''' transfer type or investment type, so the mode chosen by Init stays in place. The ETF fields
    ''' are not reset here.
    ''' </summary>
    Private Sub InitAfterAdd()
        Try

            CalcPurchasePrice.Text = 0
            CalcUFV.Text = 0
            CalcExchangeRate.Text = 0
            calcPurchYield.Text = 0
            CalcAccruedInterest.Text = 0
            cmbStockCode.SetMyValue("")
            dtpLCD.Text = ""
            dtpNCD.Text = ""
            ' The dates return to the same shared defaults Init uses, so each new entry starts
            ' from the same accounting and purchase dates.
            dtpAccDate.DateTime = dtAccDate
            dtpPurchaseDate.DateTime = dtPurDate
            dtePurchaseDateMM.DateTime = dtPurDate
            cmbMasterID.SetMyValue("")
            ChkTransferTo.Checked = False
            cmbFundTran.SetMyValue("")
            CalcExchangeRateIn.EditValue = 1
            cmbFundCode.SetMyValue("")
            ' cmbFundTran is disabled again here, matching its state after Init.
            cmbFundTran.Enabled = False
            ' The remarks default is reapplied per mode, as in Init: bond mode gets "Transfer
            ' Transaction" and other modes get an empty string.
            If proType Then
                txtRemarks.Text = "Transfer Transaction"
            Else
                txtRemarks.Text = ""
            End If
            dteMaturityDateMM.DateTime = dtNextBizDate
            CalcTranYTM.Text = 0
            CalcAccruedInterestMM.Text = 0
            CalcAmountMM.Text = 0
            cmbBankAccMM.SetMyValue("")
            ' lblEffectiveDate is cleared here but not in Init.
            lblEffectiveDate.Text = ""
            ' In money market mode (product index 2), the grid is made read-only after an add, so
            ' rows already in it cannot be edited in place.
            If rgProductType.SelectedIndex = 2 Then
                GridView1.OptionsBehavior.Editable = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region

End Class
