Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOnePortFolioMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MnuRPTranMenuBond.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranBndIncomeEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranBndDealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBndEditReversaWizard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBndTransferInOut), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBndLCDNCD), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBndIncomeCapitalization), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBndMultipurposeTrn), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPP2PNotesTrn), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranWSBndDealEntry), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRPBondBatchUpload, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBndEarlyMaturity)})
        Me.MnuRPTranMenuBond.Name = "MnuRPTranMenuBond"
        ToolTipTitleItem1.Text = "Bond Transaction"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click for more Bond Transaction Functions"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.MnuRPTranMenuBond.SuperTip = SuperToolTip1
        '
        'BtnRPTranBndIncomeEntry
        '
        Me.BtnRPTranBndIncomeEntry.Caption = "Bond Coupon Entry Screen"
        Me.BtnRPTranBndIncomeEntry.Id = 23
        Me.BtnRPTranBndIncomeEntry.ImageOptions.Image = My.Resources.Resources.IconBondCoupon16
        Me.BtnRPTranBndIncomeEntry.Name = "BtnRPTranBndIncomeEntry"
        '
        'BtnRPTranBndDealEntry
        '
        Me.BtnRPTranBndDealEntry.Caption = "Bond Deal Entry Screen"
        Me.BtnRPTranBndDealEntry.Id = 22
        Me.BtnRPTranBndDealEntry.ImageOptions.Image = My.Resources.Resources.IconBondEntryScreen16
        Me.BtnRPTranBndDealEntry.Name = "BtnRPTranBndDealEntry"
        '
        'BtnRPBndEditReversaWizard
        '
        Me.BtnRPBndEditReversaWizard.Caption = "Bond Edit | Reversal Wizard"
        Me.BtnRPBndEditReversaWizard.Id = 197
        Me.BtnRPBndEditReversaWizard.ImageOptions.Image = My.Resources.Resources.IconBondWizard16
        Me.BtnRPBndEditReversaWizard.Name = "BtnRPBndEditReversaWizard"
        '
        'BtnRPBndTransferInOut
        '
        Me.BtnRPBndTransferInOut.Caption = "Bond Transfer In | Out"
        Me.BtnRPBndTransferInOut.Id = 237
        Me.BtnRPBndTransferInOut.ImageOptions.Image = My.Resources.Resources.IconBondTransfer16
        Me.BtnRPBndTransferInOut.Name = "BtnRPBndTransferInOut"
        '
        'BtnRPBndLCDNCD
        '
        Me.BtnRPBndLCDNCD.Caption = "Bond LCDNCD Process Flow"
        Me.BtnRPBndLCDNCD.Id = 358
        Me.BtnRPBndLCDNCD.ImageOptions.Image = My.Resources.Resources.IconBondProcess16
        Me.BtnRPBndLCDNCD.Name = "BtnRPBndLCDNCD"
        '
        'BtnRPBndIncomeCapitalization
        '
        Me.BtnRPBndIncomeCapitalization.Caption = "Bond Coupon Capitalization"
        Me.BtnRPBndIncomeCapitalization.Id = 59
        Me.BtnRPBndIncomeCapitalization.ImageOptions.Image = My.Resources.Resources.IconBondCoupon16
        Me.BtnRPBndIncomeCapitalization.Name = "BtnRPBndIncomeCapitalization"
        '
        'BtnRPBndMultipurposeTrn
        '
        Me.BtnRPBndMultipurposeTrn.Caption = "Bond Multipurpose Transaction"
        Me.BtnRPBndMultipurposeTrn.Id = 62
        Me.BtnRPBndMultipurposeTrn.ImageOptions.Image = My.Resources.Resources.IconBondTransaction16
        Me.BtnRPBndMultipurposeTrn.Name = "BtnRPBndMultipurposeTrn"
        '
        'BtnRPP2PNotesTrn
        '
        Me.BtnRPP2PNotesTrn.Caption = "P2P Notes Transaction"
        Me.BtnRPP2PNotesTrn.Id = 283
        Me.BtnRPP2PNotesTrn.ImageOptions.Image = My.Resources.Resources.IconBondTransaction16
        Me.BtnRPP2PNotesTrn.Name = "BtnRPP2PNotesTrn"
        '
        'BtnRPTranWSBndDealEntry
        '
        Me.BtnRPTranWSBndDealEntry.Caption = "Bond WholeSale Deal Entry Screen"
        Me.BtnRPTranWSBndDealEntry.Id = 345
        Me.BtnRPTranWSBndDealEntry.ImageOptions.Image = My.Resources.Resources.IconBondEntryScreen16
        Me.BtnRPTranWSBndDealEntry.Name = "BtnRPTranWSBndDealEntry"
        '
        'btnRPBondBatchUpload
        '
        Me.btnRPBondBatchUpload.Caption = "Bond Batch Upload"
        Me.btnRPBondBatchUpload.Id = 364
        Me.btnRPBondBatchUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.btnRPBondBatchUpload.Name = "btnRPBondBatchUpload"
        '
        'BtnRPBndEarlyMaturity
        '
        Me.BtnRPBndEarlyMaturity.Caption = "Bond Early Redemption"
        Me.BtnRPBndEarlyMaturity.Id = 379
        Me.BtnRPBndEarlyMaturity.ImageOptions.Image = My.Resources.Resources.IconBondInflation16
        Me.BtnRPBndEarlyMaturity.Name = "BtnRPBndEarlyMaturity"
        '
        'MnuRPTranMenuEquity
        '
        Me.MnuRPTranMenuEquity.Caption = "Equity"
        Me.MnuRPTranMenuEquity.Id = 12
        Me.MnuRPTranMenuEquity.ImageOptions.Image = My.Resources.Resources.Setting
        Me.MnuRPTranMenuEquity.ImageOptions.LargeImage = My.Resources.Resources.Equity
        Me.MnuRPTranMenuEquity.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranEqtCNEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranEqtDealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranFunEDEScreen), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranFunGCEvent), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPMultiPurposeCorpExe), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCorpEvtSplit), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranEqtContraTrade), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEQTImpairment), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEqtTransferInOut), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranEqtFBUnit), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranFOFeeAdjustment), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEQTHandlingFee), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPPITranUpload)})
        Me.MnuRPTranMenuEquity.Name = "MnuRPTranMenuEquity"
        ToolTipTitleItem2.Text = "Equity Transaction"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click for more Equity Transaction Functions"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.MnuRPTranMenuEquity.SuperTip = SuperToolTip2
        '
        'BtnRPTranEqtCNEntry
        '
        Me.BtnRPTranEqtCNEntry.Caption = "BtnRPTranEqtCNEntry"
        Me.BtnRPTranEqtCNEntry.Id = 35
        Me.BtnRPTranEqtCNEntry.ImageOptions.Image = My.Resources.Resources.IconEquityOrderAmendment16
        Me.BtnRPTranEqtCNEntry.Name = "BtnRPTranEqtCNEntry"
        '
        'BtnRPTranEqtDealEntry
        '
        Me.BtnRPTranEqtDealEntry.Caption = "Equity Deal Entry Screen"
        Me.BtnRPTranEqtDealEntry.Id = 36
        Me.BtnRPTranEqtDealEntry.ImageOptions.Image = My.Resources.Resources.IconEquityDeal16
        Me.BtnRPTranEqtDealEntry.Name = "BtnRPTranEqtDealEntry"
        '
        'BtnRPTranFunEDEScreen
        '
        Me.BtnRPTranFunEDEScreen.Caption = "Corporate Event Declaration Screen"
        Me.BtnRPTranFunEDEScreen.Id = 38
        Me.BtnRPTranFunEDEScreen.ImageOptions.Image = My.Resources.Resources.IconEquityEvent16
        Me.BtnRPTranFunEDEScreen.Name = "BtnRPTranFunEDEScreen"
        '
        'BtnRPTranFunGCEvent
        '
        Me.BtnRPTranFunGCEvent.Caption = "Generate Corporate Event"
        Me.BtnRPTranFunGCEvent.Id = 39
        Me.BtnRPTranFunGCEvent.ImageOptions.Image = My.Resources.Resources.IconEquityEvent16
        Me.BtnRPTranFunGCEvent.Name = "BtnRPTranFunGCEvent"
        '
        'BtnRPMultiPurposeCorpExe
        '
        Me.BtnRPMultiPurposeCorpExe.Caption = "Multi Purpose Corporate Exercise"
        Me.BtnRPMultiPurposeCorpExe.Id = 417
        Me.BtnRPMultiPurposeCorpExe.ImageOptions.Image = My.Resources.Resources.IconEquityMultipurpose16
        Me.BtnRPMultiPurposeCorpExe.Name = "BtnRPMultiPurposeCorpExe"
        '
        'BtnRPCorpEvtSplit
        '
        Me.BtnRPCorpEvtSplit.Caption = "Corporate Event Split"
        Me.BtnRPCorpEvtSplit.Id = 51
        Me.BtnRPCorpEvtSplit.ImageOptions.Image = My.Resources.Resources.IconEquityOrderAmendment16
        Me.BtnRPCorpEvtSplit.Name = "BtnRPCorpEvtSplit"
        '
        'BtnRPTranEqtContraTrade
        '
        Me.BtnRPTranEqtContraTrade.Caption = "Contra Trade Tagging Screen"
        Me.BtnRPTranEqtContraTrade.Id = 405
        Me.BtnRPTranEqtContraTrade.ImageOptions.Image = My.Resources.Resources.IconEquityDealTagging16
        Me.BtnRPTranEqtContraTrade.Name = "BtnRPTranEqtContraTrade"
        '
        'BtnRPEQTImpairment
        '
        Me.BtnRPEQTImpairment.Caption = "Equity Impairment"
        Me.BtnRPEQTImpairment.Id = 410
        Me.BtnRPEQTImpairment.ImageOptions.Image = My.Resources.Resources.IconEquityImpairment16
        Me.BtnRPEQTImpairment.Name = "BtnRPEQTImpairment"
        '
        'BtnRPEqtTransferInOut
        '
        Me.BtnRPEqtTransferInOut.Caption = "Equity Transfer In | Out"
        Me.BtnRPEqtTransferInOut.Id = 238
        Me.BtnRPEqtTransferInOut.ImageOptions.Image = My.Resources.Resources.IconEquityInOut16
        Me.BtnRPEqtTransferInOut.Name = "BtnRPEqtTransferInOut"
        '
        'BtnRPTranEqtFBUnit
        '
        Me.BtnRPTranEqtFBUnit.Caption = "Freezing Bonus Unit Screen"
        Me.BtnRPTranEqtFBUnit.Id = 32
        Me.BtnRPTranEqtFBUnit.ImageOptions.Image = My.Resources.Resources.IconEquityBonusFreeze16
        Me.BtnRPTranEqtFBUnit.Name = "BtnRPTranEqtFBUnit"
        '
        'BtnRPTranFOFeeAdjustment
        '
        Me.BtnRPTranFOFeeAdjustment.Caption = "Front Office Fee Adjustment"
        Me.BtnRPTranFOFeeAdjustment.Id = 273
        Me.BtnRPTranFOFeeAdjustment.ImageOptions.Image = My.Resources.Resources.IconEquityFee16
        Me.BtnRPTranFOFeeAdjustment.Name = "BtnRPTranFOFeeAdjustment"
        '
        'BtnRPEQTHandlingFee
        '
        Me.BtnRPEQTHandlingFee.Caption = "Equity Handling Fee"
        Me.BtnRPEQTHandlingFee.Id = 340
        Me.BtnRPEQTHandlingFee.ImageOptions.Image = My.Resources.Resources.IconEquityFee16
        Me.BtnRPEQTHandlingFee.Name = "BtnRPEQTHandlingFee"
        '
        'BtnRPPITranUpload
        '
        Me.BtnRPPITranUpload.Caption = "Program Investor Transaction Upload"
        Me.BtnRPPITranUpload.Id = 363
        Me.BtnRPPITranUpload.ImageOptions.Image = CType(resources.GetObject("BtnRPPITranUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPPITranUpload.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPPITranUpload.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPPITranUpload.Name = "BtnRPPITranUpload"
        '
        'MnuRPTranMenuCash
        '
        Me.MnuRPTranMenuCash.Caption = "Cash"
        Me.MnuRPTranMenuCash.Id = 16
        Me.MnuRPTranMenuCash.ImageOptions.Image = My.Resources.Resources.Bloomberg16
        Me.MnuRPTranMenuCash.ImageOptions.LargeImage = My.Resources.Resources.Cash
        Me.MnuRPTranMenuCash.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranCshCapTran), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranCshDealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranCshCRTran), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranCshCTransfer), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranCshRepoUpliftment), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranCshAdjustment), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFXDealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPReverseRepo), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnPlacementBatchUpload), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCshTransferInOut), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPNorrotorCashProcess), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPIPAMWithdrawalProcess), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFXWSTran)})
        Me.MnuRPTranMenuCash.Name = "MnuRPTranMenuCash"
        ToolTipTitleItem3.Text = "Cash Transaction"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click for more Cash Transaction Functions"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.MnuRPTranMenuCash.SuperTip = SuperToolTip3
        '
        'BtnRPTranCshCapTran
        '
        Me.BtnRPTranCshCapTran.Caption = "Cash Capital Transaction"
        Me.BtnRPTranCshCapTran.Id = 31
        Me.BtnRPTranCshCapTran.ImageOptions.Image = My.Resources.Resources.IconCashTransaction16
        Me.BtnRPTranCshCapTran.Name = "BtnRPTranCshCapTran"
        '
        'BtnRPTranCshDealEntry
        '
        Me.BtnRPTranCshDealEntry.Caption = "Cash Deal Entry Screen"
        Me.BtnRPTranCshDealEntry.Id = 29
        Me.BtnRPTranCshDealEntry.ImageOptions.Image = My.Resources.Resources.IconCashDeal16
        Me.BtnRPTranCshDealEntry.Name = "BtnRPTranCshDealEntry"
        '
        'BtnRPTranCshCRTran
        '
        Me.BtnRPTranCshCRTran.Caption = "Cash Reservation Transaction"
        Me.BtnRPTranCshCRTran.Id = 27
        Me.BtnRPTranCshCRTran.ImageOptions.Image = My.Resources.Resources.IconCashReservationTransaction16
        Me.BtnRPTranCshCRTran.Name = "BtnRPTranCshCRTran"
        '
        'BtnRPTranCshCTransfer
        '
        Me.BtnRPTranCshCTransfer.Caption = "Cash Currency Transfer"
        Me.BtnRPTranCshCTransfer.Id = 30
        Me.BtnRPTranCshCTransfer.ImageOptions.Image = My.Resources.Resources.IconCashCurrencyTransfer16
        Me.BtnRPTranCshCTransfer.Name = "BtnRPTranCshCTransfer"
        Me.BtnRPTranCshCTransfer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BtnRPTranCshRepoUpliftment
        '
        Me.BtnRPTranCshRepoUpliftment.Caption = "Cash Repo Upliftment"
        Me.BtnRPTranCshRepoUpliftment.Id = 26
        Me.BtnRPTranCshRepoUpliftment.ImageOptions.Image = My.Resources.Resources.IconCashRepoUpliftment16
        Me.BtnRPTranCshRepoUpliftment.Name = "BtnRPTranCshRepoUpliftment"
        '
        'BtnRPTranCshAdjustment
        '
        Me.BtnRPTranCshAdjustment.Caption = "Cash Transaction Adjustment"
        Me.BtnRPTranCshAdjustment.Id = 285
        Me.BtnRPTranCshAdjustment.ImageOptions.Image = My.Resources.Resources.IconCashTransactionAdjustment16
        Me.BtnRPTranCshAdjustment.Name = "BtnRPTranCshAdjustment"
        '
        'BtnRPFXDealEntry
        '
        Me.BtnRPFXDealEntry.Caption = "Cash FX Deal Entry"
        Me.BtnRPFXDealEntry.Id = 305
        Me.BtnRPFXDealEntry.ImageOptions.Image = My.Resources.Resources.IconCashDeal16
        Me.BtnRPFXDealEntry.Name = "BtnRPFXDealEntry"
        ToolTipTitleItem4.Text = "FX Deal Entry"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Foreign Exchange Deal Entry"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BtnRPFXDealEntry.SuperTip = SuperToolTip4
        '
        'BtnRPReverseRepo
        '
        Me.BtnRPReverseRepo.Caption = "Cash Reverse Repo"
        Me.BtnRPReverseRepo.Id = 11
        Me.BtnRPReverseRepo.ImageOptions.Image = My.Resources.Resources.IconCashProjection16
        Me.BtnRPReverseRepo.Name = "BtnRPReverseRepo"
        ToolTipTitleItem5.Text = "Reverse Repo"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        Me.BtnRPReverseRepo.SuperTip = SuperToolTip5
        '
        'BtnPlacementBatchUpload
        '
        Me.BtnPlacementBatchUpload.Caption = "Cash Placement Batch Process"
        Me.BtnPlacementBatchUpload.Id = 94
        Me.BtnPlacementBatchUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnPlacementBatchUpload.Name = "BtnPlacementBatchUpload"
        '
        'BtnRPCshTransferInOut
        '
        Me.BtnRPCshTransferInOut.Caption = "Cash Transfer In | Out"
        Me.BtnRPCshTransferInOut.Id = 95
        Me.BtnRPCshTransferInOut.ImageOptions.Image = My.Resources.Resources.IconCashFlowManagement16
        Me.BtnRPCshTransferInOut.Name = "BtnRPCshTransferInOut"
        '
        'BtnRPNorrotorCashProcess
        '
        Me.BtnRPNorrotorCashProcess.Caption = "Norrotor Cash Process Screen"
        Me.BtnRPNorrotorCashProcess.Id = 281
        Me.BtnRPNorrotorCashProcess.ImageOptions.Image = My.Resources.Resources.norrotor
        Me.BtnRPNorrotorCashProcess.Name = "BtnRPNorrotorCashProcess"
        '
        'BtnRPIPAMWithdrawalProcess
        '
        Me.BtnRPIPAMWithdrawalProcess.Caption = "Withdrawal Process"
        Me.BtnRPIPAMWithdrawalProcess.Id = 289
        Me.BtnRPIPAMWithdrawalProcess.ImageOptions.Image = My.Resources.Resources.IconCash16
        Me.BtnRPIPAMWithdrawalProcess.Name = "BtnRPIPAMWithdrawalProcess"
        '
        'BtnRPFXWSTran
        '
        Me.BtnRPFXWSTran.Caption = "Cash FX Wholesale Tran"
        Me.BtnRPFXWSTran.Id = 350
        Me.BtnRPFXWSTran.ImageOptions.Image = My.Resources.Resources.IconCashDeal16
        Me.BtnRPFXWSTran.Name = "BtnRPFXWSTran"
        '
        'MnuRPTranMenuDer
        '
        Me.MnuRPTranMenuDer.Caption = "Derivative"
        Me.MnuRPTranMenuDer.Id = 18
        Me.MnuRPTranMenuDer.ImageOptions.Image = My.Resources.Resources.IconDerivativeEntry16
        Me.MnuRPTranMenuDer.ImageOptions.LargeImage = My.Resources.Resources.Derivative
        Me.MnuRPTranMenuDer.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBenchMarkRateEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranDerDealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCcyFwdBO), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPLNKDealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFRADealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPIRSDealEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFwdCurveHst), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFXSwap), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnMultiDev), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPDEVEventMngt)})
        Me.MnuRPTranMenuDer.Name = "MnuRPTranMenuDer"
        ToolTipTitleItem6.Text = "Derivative Transaction"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click for more Equity Transaction Functions"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem5)
        Me.MnuRPTranMenuDer.SuperTip = SuperToolTip6
        '
        'BtnRPBenchMarkRateEntry
        '
        Me.BtnRPBenchMarkRateEntry.Caption = "Bench Mark Rate Entry"
        Me.BtnRPBenchMarkRateEntry.Id = 208
        Me.BtnRPBenchMarkRateEntry.ImageOptions.Image = My.Resources.Resources.IconDerivativeBenchmark16
        Me.BtnRPBenchMarkRateEntry.Name = "BtnRPBenchMarkRateEntry"
        '
        'BtnRPTranDerDealEntry
        '
        Me.BtnRPTranDerDealEntry.Caption = "Derivative Deal Entry Screen"
        Me.BtnRPTranDerDealEntry.Id = 21
        Me.BtnRPTranDerDealEntry.ImageOptions.Image = My.Resources.Resources.IconDerivativeEntry16
        Me.BtnRPTranDerDealEntry.Name = "BtnRPTranDerDealEntry"
        '
        'BtnRPCcyFwdBO
        '
        Me.BtnRPCcyFwdBO.Caption = "Currency Forward Deal Entry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BtnRPCcyFwdBO.Id = 332
        Me.BtnRPCcyFwdBO.ImageOptions.Image = My.Resources.Resources.IconDerivativeCurrency16
        Me.BtnRPCcyFwdBO.Name = "BtnRPCcyFwdBO"
        '
        'BtnRPLNKDealEntry
        '
        Me.BtnRPLNKDealEntry.Caption = "Linked Note Deal Entry"
        Me.BtnRPLNKDealEntry.Id = 334
        Me.BtnRPLNKDealEntry.ImageOptions.Image = My.Resources.Resources.IconDerivativeNote16
        Me.BtnRPLNKDealEntry.Name = "BtnRPLNKDealEntry"
        '
        'BtnRPFRADealEntry
        '
        Me.BtnRPFRADealEntry.Caption = "Forward Rate Agreement"
        Me.BtnRPFRADealEntry.Id = 359
        Me.BtnRPFRADealEntry.ImageOptions.Image = My.Resources.Resources.IconDerivativeCurrencyForward16
        Me.BtnRPFRADealEntry.Name = "BtnRPFRADealEntry"
        '
        'BtnRPIRSDealEntry
        '
        Me.BtnRPIRSDealEntry.Caption = "Interest Rate Swap Deal Entry"
        Me.BtnRPIRSDealEntry.Id = 301
        Me.BtnRPIRSDealEntry.ImageOptions.Image = My.Resources.Resources.IconDerivativeInterest16
        Me.BtnRPIRSDealEntry.Name = "BtnRPIRSDealEntry"
        '
        'BtnRPFwdCurveHst
        '
        Me.BtnRPFwdCurveHst.Caption = "Forward Curve History"
        Me.BtnRPFwdCurveHst.Id = 40
        Me.BtnRPFwdCurveHst.ImageOptions.Image = My.Resources.Resources.IconDerivativeBenchmark16
        Me.BtnRPFwdCurveHst.Name = "BtnRPFwdCurveHst"
        '
        'BtnRPFXSwap
        '
        Me.BtnRPFXSwap.Caption = "FX Swap Deal Entry"
        Me.BtnRPFXSwap.Id = 87
        Me.BtnRPFXSwap.ImageOptions.Image = My.Resources.Resources.IconCashCurrencyTransfer16
        Me.BtnRPFXSwap.Name = "BtnRPFXSwap"
        '
        'BtnMultiDev
        '
        Me.BtnMultiDev.Caption = "Derivative Structure Product Screen"
        Me.BtnMultiDev.Id = 362
        Me.BtnMultiDev.ImageOptions.Image = My.Resources.Resources.IconDerivativeEntry16
        Me.BtnMultiDev.Name = "BtnMultiDev"
        '
        'BtnRPDEVEventMngt
        '
        Me.BtnRPDEVEventMngt.Caption = "Derivative Event Management"
        Me.BtnRPDEVEventMngt.Id = 372
        Me.BtnRPDEVEventMngt.ImageOptions.Image = CType(resources.GetObject("BtnRPDEVEventMngt.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPDEVEventMngt.Name = "BtnRPDEVEventMngt"
        '
        'MnuRPTranMenuFunction
        '
        Me.MnuRPTranMenuFunction.Caption = "Others"
        Me.MnuRPTranMenuFunction.Id = 20
        Me.MnuRPTranMenuFunction.ImageOptions.LargeImage = My.Resources.Resources.Other
        Me.MnuRPTranMenuFunction.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranFunRTran), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPAdHocGen), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPAdHocSODEOD), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGAF), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGSTServPmt), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTranFunPREntry), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRPPaymentFileGen), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSpIndexGen), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPUnderlyingUpload), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPAccrualEngine), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGenWrapFee), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPECL), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPMultipurposeTrn), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPUniversalTran), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnGeneralFileUploader), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEmailLog), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPShariahReclass), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnSPIndexRate), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPChangeAgentByPortfolio), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnPriceReupload), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEInvoice), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFundExpPay), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPNorrotorTrusteeUpload), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnBlackOutVetoListUpload), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGenCustFee), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnUpdBPAMBondRtg)})
        Me.MnuRPTranMenuFunction.Name = "MnuRPTranMenuFunction"
        ToolTipTitleItem7.Text = "Other Transaction"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click for more Other Transaction Functions"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem6)
        Me.MnuRPTranMenuFunction.SuperTip = SuperToolTip7
        '
        'BtnRPTranFunRTran
        '
        Me.BtnRPTranFunRTran.Caption = "Roll Transaction"
        Me.BtnRPTranFunRTran.Id = 41
        Me.BtnRPTranFunRTran.ImageOptions.Image = My.Resources.Resources.IconRollTransaction16
        Me.BtnRPTranFunRTran.Name = "BtnRPTranFunRTran"
        '
        'BtnRPAdHocGen
        '
        Me.BtnRPAdHocGen.Caption = "Ad Hoc Generation"
        Me.BtnRPAdHocGen.Id = 224
        Me.BtnRPAdHocGen.ImageOptions.Image = My.Resources.Resources.Icon_AdHocGenerate
        Me.BtnRPAdHocGen.Name = "BtnRPAdHocGen"
        '
        'BtnRPAdHocSODEOD
        '
        Me.BtnRPAdHocSODEOD.Caption = "Ad Hoc SOD EOD Process"
        Me.BtnRPAdHocSODEOD.Id = 52
        Me.BtnRPAdHocSODEOD.ImageOptions.Image = My.Resources.Resources.IconStartEndOfDay16
        Me.BtnRPAdHocSODEOD.Name = "BtnRPAdHocSODEOD"
        '
        'BtnRPGAF
        '
        Me.BtnRPGAF.Caption = "Generate GST GAF"
        Me.BtnRPGAF.Id = 407
        Me.BtnRPGAF.ImageOptions.Image = My.Resources.Resources.IconGST216
        Me.BtnRPGAF.Name = "BtnRPGAF"
        '
        'BtnRPGSTServPmt
        '
        Me.BtnRPGSTServPmt.Caption = "GST Service Payment"
        Me.BtnRPGSTServPmt.Id = 398
        Me.BtnRPGSTServPmt.ImageOptions.Image = My.Resources.Resources.IconGST16
        Me.BtnRPGSTServPmt.Name = "BtnRPGSTServPmt"
        '
        'BtnRPTranFunPREntry
        '
        Me.BtnRPTranFunPREntry.Caption = "Payment Reference"
        Me.BtnRPTranFunPREntry.Id = 43
        Me.BtnRPTranFunPREntry.ImageOptions.Image = My.Resources.Resources.IconPaymentRef16
        Me.BtnRPTranFunPREntry.Name = "BtnRPTranFunPREntry"
        '
        'btnRPPaymentFileGen
        '
        Me.btnRPPaymentFileGen.Caption = "Payment File Generation"
        Me.btnRPPaymentFileGen.Id = 342
        Me.btnRPPaymentFileGen.ImageOptions.Image = CType(resources.GetObject("btnRPPaymentFileGen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRPPaymentFileGen.ImageOptions.LargeImage = CType(resources.GetObject("btnRPPaymentFileGen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnRPPaymentFileGen.Name = "btnRPPaymentFileGen"
        '
        'BtnRPSpIndexGen
        '
        Me.BtnRPSpIndexGen.Caption = "Special Index Generation"
        Me.BtnRPSpIndexGen.Id = 232
        Me.BtnRPSpIndexGen.ImageOptions.Image = My.Resources.Resources.IconSpecialIndexGen16
        Me.BtnRPSpIndexGen.Name = "BtnRPSpIndexGen"
        '
        'BtnRPUnderlyingUpload
        '
        Me.BtnRPUnderlyingUpload.Caption = "Underlying Monthly Upload"
        Me.BtnRPUnderlyingUpload.Id = 406
        Me.BtnRPUnderlyingUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnRPUnderlyingUpload.Name = "BtnRPUnderlyingUpload"
        '
        'BtnRPAccrualEngine
        '
        Me.BtnRPAccrualEngine.Caption = "Accrual Engine"
        Me.BtnRPAccrualEngine.Id = 79
        Me.BtnRPAccrualEngine.ImageOptions.Image = My.Resources.Resources.IconCashProjectionListing16
        Me.BtnRPAccrualEngine.Name = "BtnRPAccrualEngine"
        '
        'BtnRPGenWrapFee
        '
        Me.BtnRPGenWrapFee.Caption = "Generate Wrap Fee"
        Me.BtnRPGenWrapFee.Id = 355
        Me.BtnRPGenWrapFee.ImageOptions.Image = My.Resources.Resources.IconBondTransaction16
        Me.BtnRPGenWrapFee.Name = "BtnRPGenWrapFee"
        '
        'BtnRPECL
        '
        Me.BtnRPECL.Caption = "SPPI | ECL Screen"
        Me.BtnRPECL.Id = 93
        Me.BtnRPECL.ImageOptions.Image = My.Resources.Resources.IconSPPI_ECL16
        Me.BtnRPECL.Name = "BtnRPECL"
        '
        'BtnRPMultipurposeTrn
        '
        Me.BtnRPMultipurposeTrn.Caption = "Multipurpose Transaction"
        Me.BtnRPMultipurposeTrn.Id = 90
        Me.BtnRPMultipurposeTrn.ImageOptions.Image = My.Resources.Resources.IconMultipurposeTransaction16
        Me.BtnRPMultipurposeTrn.Name = "BtnRPMultipurposeTrn"
        '
        'BtnRPUniversalTran
        '
        Me.BtnRPUniversalTran.Caption = "Universal Product Transaction"
        Me.BtnRPUniversalTran.Id = 311
        Me.BtnRPUniversalTran.ImageOptions.Image = CType(resources.GetObject("BtnRPUniversalTran.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPUniversalTran.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPUniversalTran.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPUniversalTran.Name = "BtnRPUniversalTran"
        '
        'BtnGeneralFileUploader
        '
        Me.BtnGeneralFileUploader.Caption = "General File Uploader"
        Me.BtnGeneralFileUploader.Id = 280
        Me.BtnGeneralFileUploader.ImageOptions.Image = CType(resources.GetObject("BtnGeneralFileUploader.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnGeneralFileUploader.Name = "BtnGeneralFileUploader"
        '
        'BtnRPEmailLog
        '
        Me.BtnRPEmailLog.Caption = "Email Activity Log"
        Me.BtnRPEmailLog.Id = 292
        Me.BtnRPEmailLog.ImageOptions.Image = CType(resources.GetObject("BtnRPEmailLog.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPEmailLog.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPEmailLog.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPEmailLog.Name = "BtnRPEmailLog"
        '
        'BtnRPShariahReclass
        '
        Me.BtnRPShariahReclass.Caption = "Shariah Reclassification Upload"
        Me.BtnRPShariahReclass.Id = 299
        Me.BtnRPShariahReclass.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnRPShariahReclass.Name = "BtnRPShariahReclass"
        '
        'BtnSPIndexRate
        '
        Me.BtnSPIndexRate.Caption = "Special Index Rate"
        Me.BtnSPIndexRate.Id = 349
        Me.BtnSPIndexRate.ImageOptions.Image = CType(resources.GetObject("BtnSPIndexRate.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSPIndexRate.ImageOptions.LargeImage = CType(resources.GetObject("BtnSPIndexRate.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnSPIndexRate.Name = "BtnSPIndexRate"
        '
        'BtnRPChangeAgentByPortfolio
        '
        Me.BtnRPChangeAgentByPortfolio.Caption = "Change Agent by Portfolio"
        Me.BtnRPChangeAgentByPortfolio.Id = 351
        Me.BtnRPChangeAgentByPortfolio.ImageOptions.Image = My.Resources.Resources.IconCustodian16
        Me.BtnRPChangeAgentByPortfolio.Name = "BtnRPChangeAgentByPortfolio"
        '
        'BtnPriceReupload
        '
        Me.BtnPriceReupload.Caption = "Price Reupload (Excel Format)"
        Me.BtnPriceReupload.Id = 353
        Me.BtnPriceReupload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnPriceReupload.Name = "BtnPriceReupload"
        '
        'BtnRPEInvoice
        '
        Me.BtnRPEInvoice.Caption = "Generate E-Invoice"
        Me.BtnRPEInvoice.Id = 358
        Me.BtnRPEInvoice.ImageOptions.Image = CType(resources.GetObject("BtnRPEInvoice.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPEInvoice.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPEInvoice.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPEInvoice.Name = "BtnRPEInvoice"
        '
        'BtnRPFundExpPay
        '
        Me.BtnRPFundExpPay.Caption = "Fund Expenses Payment"
        Me.BtnRPFundExpPay.Id = 365
        Me.BtnRPFundExpPay.ImageOptions.Image = My.Resources.Resources.ExpensePayment16
        Me.BtnRPFundExpPay.Name = "BtnRPFundExpPay"
        '
        'BtnRPNorrotorTrusteeUpload
        '
        Me.BtnRPNorrotorTrusteeUpload.Caption = "Ad Hoc  Trustee Upload"
        Me.BtnRPNorrotorTrusteeUpload.Id = 367
        Me.BtnRPNorrotorTrusteeUpload.ImageOptions.Image = My.Resources.Resources.Icon_AdHocGenerate
        Me.BtnRPNorrotorTrusteeUpload.Name = "BtnRPNorrotorTrusteeUpload"
        '
        'BtnBlackOutVetoListUpload
        '
        Me.BtnBlackOutVetoListUpload.Caption = "BlackOut Veto List Upload"
        Me.BtnBlackOutVetoListUpload.Id = 378
        Me.BtnBlackOutVetoListUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnBlackOutVetoListUpload.Name = "BtnBlackOutVetoListUpload"
        '
        'BtnRPGenCustFee
        '
        Me.BtnRPGenCustFee.Caption = "Generate Custodian Fee"
        Me.BtnRPGenCustFee.Id = 381
        Me.BtnRPGenCustFee.ImageOptions.Image = My.Resources.Resources.IconCustodian16
        Me.BtnRPGenCustFee.Name = "BtnRPGenCustFee"
        '
        'BtnUpdBPAMBondRtg
        '
        Me.BtnUpdBPAMBondRtg.Caption = "Update BPAM Bond Rating"
        Me.BtnUpdBPAMBondRtg.Id = 395
        Me.BtnUpdBPAMBondRtg.ImageOptions.SvgImage = CType(resources.GetObject("BtnUpdBPAMBondRtg.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnUpdBPAMBondRtg.Name = "BtnUpdBPAMBondRtg"
        '
        'BtnRPTranBndUploadMgr
        '
        Me.BtnRPTranBndUploadMgr.Caption = "Bond Upload Manager"
        Me.BtnRPTranBndUploadMgr.Id = 24
        Me.BtnRPTranBndUploadMgr.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPTranBndUploadMgr.Name = "BtnRPTranBndUploadMgr"
        '
        'BtnRPTranCshIFTranfer
        '
        Me.BtnRPTranCshIFTranfer.Caption = "Inter Fund Transfer"
        Me.BtnRPTranCshIFTranfer.Id = 25
        Me.BtnRPTranCshIFTranfer.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPTranCshIFTranfer.Name = "BtnRPTranCshIFTranfer"
        '
        'BtnRPTranCshUploadMgr
        '
        Me.BtnRPTranCshUploadMgr.Caption = "Cash Upload Manager"
        Me.BtnRPTranCshUploadMgr.Id = 28
        Me.BtnRPTranCshUploadMgr.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPTranCshUploadMgr.Name = "BtnRPTranCshUploadMgr"
        '
        'BtnRPTranEqtAPChange
        '
        Me.BtnRPTranEqtAPChange.Caption = "Auto Price Change"
        Me.BtnRPTranEqtAPChange.Id = 33
        Me.BtnRPTranEqtAPChange.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPTranEqtAPChange.Name = "BtnRPTranEqtAPChange"
        '
        'BtnRPTranEqtUploadMgr
        '
        Me.BtnRPTranEqtUploadMgr.Caption = "Equity Upload Manager"
        Me.BtnRPTranEqtUploadMgr.Id = 34
        Me.BtnRPTranEqtUploadMgr.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPTranEqtUploadMgr.Name = "BtnRPTranEqtUploadMgr"
        '
        'BtnRPTranEqtNSCEvent
        '
        Me.BtnRPTranEqtNSCEvent.Caption = "Non Standard Corporate Event"
        Me.BtnRPTranEqtNSCEvent.Id = 37
        Me.BtnRPTranEqtNSCEvent.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPTranEqtNSCEvent.Name = "BtnRPTranEqtNSCEvent"
        '
        'BtnRPAccountMov1
        '
        Me.BtnRPAccountMov1.Caption = "Account Movement"
        Me.BtnRPAccountMov1.Id = 40
        Me.BtnRPAccountMov1.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPAccountMov1.Name = "BtnRPAccountMov1"
        '
        'BtnRPTranFunCETEntry
        '
        Me.BtnRPTranFunCETEntry.Caption = "Corporate Event Transaction Entry"
        Me.BtnRPTranFunCETEntry.Id = 42
        Me.BtnRPTranFunCETEntry.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPTranFunCETEntry.Name = "BtnRPTranFunCETEntry"
        '
        'BtnRPSetSimpleSettlement
        '
        Me.BtnRPSetSimpleSettlement.Caption = "Settlement"
        Me.BtnRPSetSimpleSettlement.Id = 44
        Me.BtnRPSetSimpleSettlement.ImageOptions.LargeImage = My.Resources.Resources.Settlement2
        Me.BtnRPSetSimpleSettlement.Name = "BtnRPSetSimpleSettlement"
        ToolTipTitleItem8.Text = "Settlement"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Transaction Settlement"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem7)
        Me.BtnRPSetSimpleSettlement.SuperTip = SuperToolTip8
        '
        'BtnRPRevTran
        '
        Me.BtnRPRevTran.Caption = "Transaction Reversal"
        Me.BtnRPRevTran.Id = 47
        Me.BtnRPRevTran.ImageOptions.LargeImage = My.Resources.Resources.TransactionReversal
        Me.BtnRPRevTran.Name = "BtnRPRevTran"
        ToolTipTitleItem9.Text = "Reversal"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Transaction | Settlement Reversal"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem8)
        Me.BtnRPRevTran.SuperTip = SuperToolTip9
        '
        'BtnRPRevIncomeAdj
        '
        Me.BtnRPRevIncomeAdj.Caption = "Income Adjustment"
        Me.BtnRPRevIncomeAdj.Id = 48
        Me.BtnRPRevIncomeAdj.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_Adjust
        Me.BtnRPRevIncomeAdj.Name = "BtnRPRevIncomeAdj"
        ToolTipTitleItem10.Text = "Reversal"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Income Adjustment"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem9)
        Me.BtnRPRevIncomeAdj.SuperTip = SuperToolTip10
        '
        'MnuRPSetAdminTools
        '
        Me.MnuRPSetAdminTools.Caption = "Administrative Tools"
        Me.MnuRPSetAdminTools.Id = 52
        Me.MnuRPSetAdminTools.ImageOptions.LargeImage = My.Resources.Resources.Tools
        Me.MnuRPSetAdminTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BtnRPSetSysSps, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysUser), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysRole), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetDAM), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysAlert), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPRestrictedPassword), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPUserStatusReport), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnUserSessionManagement), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetAdmAudit)})
        Me.MnuRPSetAdminTools.Name = "MnuRPSetAdminTools"
        ToolTipTitleItem11.Text = "Setting"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click for more User Setting"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem10)
        Me.MnuRPSetAdminTools.SuperTip = SuperToolTip11
        '
        'BtnRPSetSysSps
        '
        Me.BtnRPSetSysSps.Caption = "Security Policy Settings"
        Me.BtnRPSetSysSps.Id = 293
        Me.BtnRPSetSysSps.ImageOptions.Image = My.Resources.Resources.IconSecurityPolicy16
        Me.BtnRPSetSysSps.Name = "BtnRPSetSysSps"
        '
        'BtnRPSetSysUser
        '
        Me.BtnRPSetSysUser.Caption = "User Management"
        Me.BtnRPSetSysUser.Id = 53
        Me.BtnRPSetSysUser.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysUser.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysUser.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysUser.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysUser.Name = "BtnRPSetSysUser"
        '
        'BtnRPSetSysRole
        '
        Me.BtnRPSetSysRole.Caption = "Role Management"
        Me.BtnRPSetSysRole.Id = 54
        Me.BtnRPSetSysRole.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysRole.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysRole.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysRole.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysRole.Name = "BtnRPSetSysRole"
        '
        'BtnRPSetDAM
        '
        Me.BtnRPSetDAM.Caption = "Data Access Management"
        Me.BtnRPSetDAM.Id = 73
        Me.BtnRPSetDAM.ImageOptions.Image = CType(resources.GetObject("BtnRPSetDAM.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetDAM.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetDAM.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetDAM.Name = "BtnRPSetDAM"
        '
        'BtnRPSetSysAlert
        '
        Me.BtnRPSetSysAlert.Caption = "Notification Management"
        Me.BtnRPSetSysAlert.Id = 71
        Me.BtnRPSetSysAlert.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysAlert.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysAlert.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysAlert.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysAlert.Name = "BtnRPSetSysAlert"
        '
        'BtnRPRestrictedPassword
        '
        Me.BtnRPRestrictedPassword.Caption = "Restricted Passwords"
        Me.BtnRPRestrictedPassword.Id = 346
        Me.BtnRPRestrictedPassword.ImageOptions.Image = CType(resources.GetObject("BtnRPRestrictedPassword.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPRestrictedPassword.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPRestrictedPassword.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPRestrictedPassword.Name = "BtnRPRestrictedPassword"
        '
        'BtnRPUserStatusReport
        '
        Me.BtnRPUserStatusReport.Caption = "User Status Report"
        Me.BtnRPUserStatusReport.Id = 357
        Me.BtnRPUserStatusReport.ImageOptions.Image = CType(resources.GetObject("BtnRPUserStatusReport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPUserStatusReport.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPUserStatusReport.ImageOptions.LargeImage"), System.Drawing.Image)
    End Sub

End Class
