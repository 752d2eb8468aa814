Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOnePortFolioMain))
        Me.BtnRPClientView.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPClientView.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPClientView.Name = "BtnRPClientView"
        '
        'BtnRUUTFMatching
        '
        Me.BtnRUUTFMatching.Caption = "UTF Matching"
        Me.BtnRUUTFMatching.Id = 338
        Me.BtnRUUTFMatching.ImageOptions.SvgImage = CType(resources.GetObject("BtnRUUTFMatching.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRUUTFMatching.Name = "BtnRUUTFMatching"
        Me.BtnRUUTFMatching.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnRBTransactionWS
        '
        Me.BtnRBTransactionWS.Caption = "Bond WholeSale Transaction"
        Me.BtnRBTransactionWS.Id = 341
        Me.BtnRBTransactionWS.ImageOptions.LargeImage = My.Resources.Resources.BondTransaction
        Me.BtnRBTransactionWS.Name = "BtnRBTransactionWS"
        '
        'BtnRUUTFMatchingEdit
        '
        Me.BtnRUUTFMatchingEdit.Caption = "UTF Matching Edit"
        Me.BtnRUUTFMatchingEdit.Id = 343
        Me.BtnRUUTFMatchingEdit.ImageOptions.SvgImage = CType(resources.GetObject("BtnRUUTFMatchingEdit.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRUUTFMatchingEdit.Name = "BtnRUUTFMatchingEdit"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "BarButtonItem25"
        Me.BarButtonItem25.Id = 344
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'BtnRFFXUOB
        '
        Me.BtnRFFXUOB.Caption = "FX Wholesale Tran"
        Me.BtnRFFXUOB.Id = 346
        Me.BtnRFFXUOB.ImageOptions.LargeImage = My.Resources.Resources.CashDeal
        Me.BtnRFFXUOB.Name = "BtnRFFXUOB"
        '
        'BtnRUUTFGroupOrder
        '
        Me.BtnRUUTFGroupOrder.Caption = "UTF Order Grouping"
        Me.BtnRUUTFGroupOrder.Id = 348
        Me.BtnRUUTFGroupOrder.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUUTFGroupOrder.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUUTFGroupOrder.Name = "BtnRUUTFGroupOrder"
        '
        'BtnRuUTFModelPort
        '
        Me.BtnRuUTFModelPort.Caption = "Model Portfolio"
        Me.BtnRuUTFModelPort.Id = 352
        Me.BtnRuUTFModelPort.ImageOptions.Image = CType(resources.GetObject("BtnRuUTFModelPort.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRuUTFModelPort.ImageOptions.LargeImage = CType(resources.GetObject("BtnRuUTFModelPort.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRuUTFModelPort.Name = "BtnRuUTFModelPort"
        '
        'BtnRAGLodgement
        '
        Me.BtnRAGLodgement.Caption = "Lodgement"
        Me.BtnRAGLodgement.Id = 354
        Me.BtnRAGLodgement.ImageOptions.Image = CType(resources.GetObject("BtnRAGLodgement.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGLodgement.ImageOptions.LargeImage = CType(resources.GetObject("BtnRAGLodgement.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRAGLodgement.Name = "BtnRAGLodgement"
        '
        'BtnRPUTFTransferInOut
        '
        Me.BtnRPUTFTransferInOut.Caption = "UTF Transfer In | Out"
        Me.BtnRPUTFTransferInOut.Id = 356
        Me.BtnRPUTFTransferInOut.ImageOptions.Image = My.Resources.Resources.IconEquityInOut16
        Me.BtnRPUTFTransferInOut.Name = "BtnRPUTFTransferInOut"
        '
        'BtnRUInterSwitch
        '
        Me.BtnRUInterSwitch.Caption = "UTF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Inter-Switch"
        Me.BtnRUInterSwitch.Id = 361
        Me.BtnRUInterSwitch.ImageOptions.Image = CType(resources.GetObject("BtnRUInterSwitch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRUInterSwitch.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUInterSwitch.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUInterSwitch.Name = "BtnRUInterSwitch"
        '
        'BtnRAGLodCovenant
        '
        Me.BtnRAGLodCovenant.Caption = "Covenant"
        Me.BtnRAGLodCovenant.Id = 366
        Me.BtnRAGLodCovenant.ImageOptions.LargeImage = CType(resources.GetObject("BtnRAGLodCovenant.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRAGLodCovenant.Name = "BtnRAGLodCovenant"
        '
        'BtnRsOrderSingleFund
        '
        Me.BtnRsOrderSingleFund.Caption = "Single Fund"
        Me.BtnRsOrderSingleFund.Id = 369
        Me.BtnRsOrderSingleFund.ImageOptions.LargeImage = My.Resources.Resources.EquitySingleFund
        Me.BtnRsOrderSingleFund.Name = "BtnRsOrderSingleFund"
        '
        'BtnRUUTFUnGroupOrder
        '
        Me.BtnRUUTFUnGroupOrder.Caption = "UTF Order UnGroup"
        Me.BtnRUUTFUnGroupOrder.Id = 370
        Me.BtnRUUTFUnGroupOrder.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUUTFUnGroupOrder.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUUTFUnGroupOrder.Name = "BtnRUUTFUnGroupOrder"
        '
        'BtnRUUTFMatchingRetail
        '
        Me.BtnRUUTFMatchingRetail.Caption = "UTF Matching Retail"
        Me.BtnRUUTFMatchingRetail.Id = 371
        Me.BtnRUUTFMatchingRetail.ImageOptions.SvgImage = CType(resources.GetObject("BtnRUUTFMatchingRetail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRUUTFMatchingRetail.Name = "BtnRUUTFMatchingRetail"
        '
        'BtnRAGCommEntry
        '
        Me.BtnRAGCommEntry.Caption = "Ad Hoc Comm Entry"
        Me.BtnRAGCommEntry.Id = 373
        Me.BtnRAGCommEntry.ImageOptions.LargeImage = My.Resources.Resources.CashBankBook
        Me.BtnRAGCommEntry.Name = "BtnRAGCommEntry"
        '
        'BtnRDDEVEventView
        '
        Me.BtnRDDEVEventView.Caption = "Derivative Event View"
        Me.BtnRDDEVEventView.Id = 374
        Me.BtnRDDEVEventView.ImageOptions.LargeImage = CType(resources.GetObject("BtnRDDEVEventView.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRDDEVEventView.Name = "BtnRDDEVEventView"
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "BarButtonItem26"
        Me.BarButtonItem26.Id = 375
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'BlackOutVetoListUpload
        '
        Me.BlackOutVetoListUpload.Caption = "BlackOut Veto List Upload"
        Me.BlackOutVetoListUpload.Id = 377
        Me.BlackOutVetoListUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BlackOutVetoListUpload.Name = "BlackOutVetoListUpload"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "BarButtonItem27"
        Me.BarButtonItem27.Id = 380
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BtnRAClientStatus
        '
        Me.BtnRAClientStatus.Caption = "Client Status"
        Me.BtnRAClientStatus.Id = 382
        Me.BtnRAClientStatus.ImageOptions.Image = CType(resources.GetObject("BtnRAClientStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAClientStatus.ImageOptions.LargeImage = CType(resources.GetObject("BtnRAClientStatus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRAClientStatus.Name = "BtnRAClientStatus"
        '
        'BtnRARiskyRegion
        '
        Me.BtnRARiskyRegion.Caption = "Risky Region"
        Me.BtnRARiskyRegion.Id = 383
        Me.BtnRARiskyRegion.ImageOptions.Image = CType(resources.GetObject("BtnRARiskyRegion.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRARiskyRegion.ImageOptions.LargeImage = CType(resources.GetObject("BtnRARiskyRegion.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRARiskyRegion.Name = "BtnRARiskyRegion"
        '
        'BtnBankAcc
        '
        Me.BtnBankAcc.Caption = "Bank Account"
        Me.BtnBankAcc.Id = 384
        Me.BtnBankAcc.ImageOptions.Image = My.Resources.Resources.bankcharge
        Me.BtnBankAcc.Name = "BtnBankAcc"
        '
        'BtnRAAMLTransactionMonitoring
        '
        Me.BtnRAAMLTransactionMonitoring.Caption = "AML Transaction Monitoring"
        Me.BtnRAAMLTransactionMonitoring.Id = 386
        Me.BtnRAAMLTransactionMonitoring.ImageOptions.LargeImage = My.Resources.Resources.IconApproval32
        Me.BtnRAAMLTransactionMonitoring.Name = "BtnRAAMLTransactionMonitoring"
        '
        'MnuUPSetting
        '
        Me.MnuUPSetting.Caption = "U.P. Setting"
        Me.MnuUPSetting.Id = 387
        Me.MnuUPSetting.ImageOptions.LargeImage = My.Resources.Resources.SettingUnitPricing
        Me.MnuUPSetting.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuUPUmbrellaFundSetting)})
        Me.MnuUPSetting.Name = "MnuUPSetting"
        '
        'MnuUPUmbrellaFundSetting
        '
        Me.MnuUPUmbrellaFundSetting.Caption = "Umbrella Fund Setting"
        Me.MnuUPUmbrellaFundSetting.Id = 390
        Me.MnuUPUmbrellaFundSetting.ImageOptions.Image = My.Resources.Resources.Fendaren_MAC_uFund16
        Me.MnuUPUmbrellaFundSetting.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnUPFundPoolAssign), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnUPFundPoolList)})
        Me.MnuUPUmbrellaFundSetting.Name = "MnuUPUmbrellaFundSetting"
        '
        'BtnUPFundPoolAssign
        '
        Me.BtnUPFundPoolAssign.Caption = "Fund Pool Assign"
        Me.BtnUPFundPoolAssign.Id = 392
        Me.BtnUPFundPoolAssign.ImageOptions.Image = CType(resources.GetObject("BtnUPFundPoolAssign.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUPFundPoolAssign.Name = "BtnUPFundPoolAssign"
        '
        'BtnUPFundPoolList
        '
        Me.BtnUPFundPoolList.Caption = "Fund Pool List"
        Me.BtnUPFundPoolList.Id = 391
        Me.BtnUPFundPoolList.ImageOptions.Image = CType(resources.GetObject("BtnUPFundPoolList.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUPFundPoolList.Name = "BtnUPFundPoolList"
        '
        'BtnRAAMLAlgoParam
        '
        Me.BtnRAAMLAlgoParam.Caption = "AML Breach Parameter"
        Me.BtnRAAMLAlgoParam.Id = 393
        Me.BtnRAAMLAlgoParam.ImageOptions.LargeImage = My.Resources.Resources.Setting
        Me.BtnRAAMLAlgoParam.Name = "BtnRAAMLAlgoParam"
        '
        'BtnRAAMLTomsUpload
        '
        Me.BtnRAAMLTomsUpload.Caption = "AML TOMS Upload"
        Me.BtnRAAMLTomsUpload.Id = 394
        Me.BtnRAAMLTomsUpload.ImageOptions.LargeImage = My.Resources.Resources.IconUpload32
        Me.BtnRAAMLTomsUpload.Name = "BtnRAAMLTomsUpload"
        '
        'RibPageRadarPortFolio
        '
        Me.RibPageRadarPortFolio.Appearance.Options.UseFont = True
        Me.RibPageRadarPortFolio.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRpTran, Me.RpgRpRev, Me.RpgRpDailyCycle, Me.RpgRPView, Me.RpgRpSetting})
        Me.RibPageRadarPortFolio.Name = "RibPageRadarPortFolio"
        Me.RibPageRadarPortFolio.Text = "PORTFOLIO"
        '
        'RpgRpTran
        '
        Me.RpgRpTran.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRpTran.ItemLinks.Add(Me.MnuRPTranMenuBond)
        Me.RpgRpTran.ItemLinks.Add(Me.MnuRPTranMenuCash)
        Me.RpgRpTran.ItemLinks.Add(Me.MnuRPTranMenuDer)
        Me.RpgRpTran.ItemLinks.Add(Me.MnuRPTranMenuEquity)
        Me.RpgRpTran.ItemLinks.Add(Me.MnuRPTranMenuUTF)
        Me.RpgRpTran.ItemLinks.Add(Me.MnuRPTranMenuFunction)
        Me.RpgRpTran.ItemLinks.Add(Me.BtnRPAccMJournal)
        Me.RpgRpTran.Name = "RpgRpTran"
        Me.RpgRpTran.Text = "Transaction"
        '
        'RpgRpRev
        '
        Me.RpgRpRev.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRpRev.ItemLinks.Add(Me.BtnRPSetSimpleSettlement)
        Me.RpgRpRev.ItemLinks.Add(Me.BtnRPRevIncomeAdj)
        Me.RpgRpRev.ItemLinks.Add(Me.BtnRPRevTran)
        Me.RpgRpRev.ItemLinks.Add(Me.BtnRPEditRevDate)
        Me.RpgRpRev.Name = "RpgRpRev"
        Me.RpgRpRev.Text = "Settlement | Reversal"
        '
        'RpgRpDailyCycle
        '
        Me.RpgRpDailyCycle.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRpDailyCycle.ItemLinks.Add(Me.BtnRPAccountMov)
        Me.RpgRpDailyCycle.ItemLinks.Add(Me.MnuRPCheckUtilities)
        Me.RpgRpDailyCycle.ItemLinks.Add(Me.MnuRPDailyTransaction)
        Me.RpgRpDailyCycle.ItemLinks.Add(Me.BtnRPDailySODEOD)
        Me.RpgRpDailyCycle.Name = "RpgRpDailyCycle"
        Me.RpgRpDailyCycle.Text = "Daily Cycle Processes"
        '
        'RpgRPView
        '
        Me.RpgRPView.ItemLinks.Add(Me.BtnRPAccountView)
        Me.RpgRPView.ItemLinks.Add(Me.BtnRPClientView)
        Me.RpgRPView.Name = "RpgRPView"
        Me.RpgRPView.Text = "View | Listing"
        '
        'RpgRpSetting
        '
        Me.RpgRpSetting.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRpSetting.ItemLinks.Add(Me.BtnRPEnquiry)
        Me.RpgRpSetting.ItemLinks.Add(Me.MnuRPSetSys)
        Me.RpgRpSetting.ItemLinks.Add(Me.MnuRPSetWiz)
        Me.RpgRpSetting.ItemLinks.Add(Me.MnuRPSetAdminTools)
        Me.RpgRpSetting.ItemLinks.Add(Me.BtnRPDeveloper)
        Me.RpgRpSetting.Name = "RpgRpSetting"
        Me.RpgRpSetting.Text = "Setting"
        '
        'RibPageRadarBond
        '
        Me.RibPageRadarBond.Appearance.Options.UseFont = True
        Me.RibPageRadarBond.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRBTran, Me.RpgRBPrinting})
        Me.RibPageRadarBond.Name = "RibPageRadarBond"
        Me.RibPageRadarBond.Text = "BOND"
        '
        'RpgRBTran
        '
        Me.RpgRBTran.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRBTran.ItemLinks.Add(Me.BtnRBBondOrder)
        Me.RpgRBTran.ItemLinks.Add(Me.BtnRBTransaction)
        Me.RpgRBTran.ItemLinks.Add(Me.BtnRBBndImpairment)
        Me.RpgRBTran.ItemLinks.Add(Me.BtnRBBndCancelTran)
        Me.RpgRBTran.ItemLinks.Add(Me.BtnRBQuotation)
        Me.RpgRBTran.ItemLinks.Add(Me.BtnRBP2PTran)
        Me.RpgRBTran.ItemLinks.Add(Me.BtnRBTransactionWS)
        Me.RpgRBTran.Name = "RpgRBTran"
        Me.RpgRBTran.Text = "Transactions"
        '
        'RpgRBPrinting
        '
        Me.RpgRBPrinting.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRBPrinting.ItemLinks.Add(Me.BtnRBFundView)
        Me.RpgRBPrinting.ItemLinks.Add(Me.BtnRBStockView)
        Me.RpgRBPrinting.ItemLinks.Add(Me.BtnRbOverview)
        Me.RpgRBPrinting.ItemLinks.Add(Me.BtnRBConfirmationLetter)
        Me.RpgRBPrinting.Name = "RpgRBPrinting"
        Me.RpgRBPrinting.Text = "Printing"
        '
        'RibPageRadarCash
        '
        Me.RibPageRadarCash.Appearance.Options.UseFont = True
        Me.RibPageRadarCash.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup7, Me.RibbonPageGroup2, Me.RibbonPageGroup6, Me.RibbonPageGroup1})
        Me.RibPageRadarCash.Name = "RibPageRadarCash"
        Me.RibPageRadarCash.Text = "CASH"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BtnRCNonOminbusPlacement)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BtnRCNonOmnibusPlacementEdit)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BtnRCOmnibusPlacement)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BtnRCOmnibusPlacementEdit)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BtnRCProposeDeal)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Placement && Settlement"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BtnRCMaturityAdjustment)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Adjustment"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BtnRCFundBankDetails)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BtnRCCashFlowManagement)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BtnRCCashProjection)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BtnRCCashProjectionListing)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BtnRCCashPoolFund)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Working"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BtnRCFundView)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BtnRcOverview)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BtnRCReportPrinting)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Reporting"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BtnRCCshBankBook)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Others"
        '
        'RibPageRadarDerivative
        '
        Me.RibPageRadarDerivative.Appearance.Options.UseFont = True
        Me.RibPageRadarDerivative.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRDCurrencyFwd, Me.RpgRDLNK, Me.RpgRDPrint})
        Me.RibPageRadarDerivative.Name = "RibPageRadarDerivative"
        Me.RibPageRadarDerivative.Text = "DERIVATIVE"
        '
        'RpgRDCurrencyFwd
        '
        Me.RpgRDCurrencyFwd.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRDCurrencyFwd.ItemLinks.Add(Me.BtnRDFWDCurHedge)
        Me.RpgRDCurrencyFwd.ItemLinks.Add(Me.BtnRDFWDAllocation)
        Me.RpgRDCurrencyFwd.ItemLinks.Add(Me.BtnRDFWDRollover)
        Me.RpgRDCurrencyFwd.Name = "RpgRDCurrencyFwd"
        Me.RpgRDCurrencyFwd.Text = "Currency Forward"
        '
        'RpgRDLNK
        '
        Me.RpgRDLNK.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRDLNK.ItemLinks.Add(Me.BtnRDLNKOrder)
        Me.RpgRDLNK.ItemLinks.Add(Me.BtnRDLNKAllocation)
        Me.RpgRDLNK.Name = "RpgRDLNK"
        Me.RpgRDLNK.Text = "Linked Note"
        '
        'RpgRDPrint
        '
        Me.RpgRDPrint.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRDPrint.ItemLinks.Add(Me.BtnRDFundView)
        Me.RpgRDPrint.ItemLinks.Add(Me.BtnRDDEVEventView)
        Me.RpgRDPrint.ItemLinks.Add(Me.MnuRDPrint)
        Me.RpgRDPrint.Name = "RpgRDPrint"
        Me.RpgRDPrint.Text = "Print"
        '
        'RibPageRadarStock
        '
        Me.RibPageRadarStock.Appearance.Options.UseFont = True
        Me.RibPageRadarStock.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRsOrder, Me.RpgRsAllocation, Me.RpgRsUtilities, Me.RpgRsPrint})
        Me.RibPageRadarStock.Name = "RibPageRadarStock"
        Me.RibPageRadarStock.Text = "EQUITY"
        '
        'RpgRsOrder
        '
        Me.RpgRsOrder.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRsOrder.ItemLinks.Add(Me.BtnRsOrderMultiFund)
        Me.RpgRsOrder.ItemLinks.Add(Me.BtnRsOrderSingleFund)
        Me.RpgRsOrder.ItemLinks.Add(Me.BtnRsOrderAmend)
        Me.RpgRsOrder.Name = "RpgRsOrder"
        Me.RpgRsOrder.Text = "RpgRsOrder"
        '
        'RpgRsAllocation
        '
        Me.RpgRsAllocation.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRsAllocation.ItemLinks.Add(Me.BtnRsAllocation)
        Me.RpgRsAllocation.ItemLinks.Add(Me.BtnRsReAllo)
        Me.RpgRsAllocation.ItemLinks.Add(Me.BtnRsPFAllo)
        Me.RpgRsAllocation.Name = "RpgRsAllocation"
        Me.RpgRsAllocation.Text = "RpgRsAllocation"
        '
        'RpgRsUtilities
        '
        Me.RpgRsUtilities.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRsUtilities.ItemLinks.Add(Me.BtnRsCombineOrder)
        Me.RpgRsUtilities.ItemLinks.Add(Me.BtnRsCancelOrd)
        Me.RpgRsUtilities.ItemLinks.Add(Me.BtnRsOrderData)
        Me.RpgRsUtilities.ItemLinks.Add(Me.BtnRsFundView)
        Me.RpgRsUtilities.ItemLinks.Add(Me.BtnRsStockView)
        Me.RpgRsUtilities.ItemLinks.Add(Me.BtnRsOverview)
        Me.RpgRsUtilities.ItemLinks.Add(Me.BtnRsBrokerView)
        Me.RpgRsUtilities.Name = "RpgRsUtilities"
        Me.RpgRsUtilities.Text = "RpgRsUtilities"
        '
        'RpgRsPrint
        '
        Me.RpgRsPrint.AllowTextClipping = False
        Me.RpgRsPrint.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRsPrint.ItemLinks.Add(Me.MnuRSPrint)
        Me.RpgRsPrint.Name = "RpgRsPrint"
        Me.RpgRsPrint.Text = "RpgRsPrint"
        '
        'RibPageRadarForex
        '
        Me.RibPageRadarForex.Appearance.Options.UseFont = True
        Me.RibPageRadarForex.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRFForex, Me.RpgRFPrint})
        Me.RibPageRadarForex.Name = "RibPageRadarForex"
        Me.RibPageRadarForex.Text = "FOREX"
        '
        'RpgRFForex
        '
        Me.RpgRFForex.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRFForex.ItemLinks.Add(Me.BtnRFFXOrder)
        Me.RpgRFForex.ItemLinks.Add(Me.BtnRFFXDealEntry)
        Me.RpgRFForex.ItemLinks.Add(Me.BtnRFFXUOB)
        Me.RpgRFForex.Name = "RpgRFForex"
        Me.RpgRFForex.Text = "FX"
        '
        'RpgRFPrint
        '
        Me.RpgRFPrint.ItemLinks.Add(Me.MnuRFPrint)
        Me.RpgRFPrint.Name = "RpgRFPrint"
        Me.RpgRFPrint.Text = "Printing"
        '
        'RibPageRadarLoan
        '
        Me.RibPageRadarLoan.Appearance.Options.UseFont = True
        Me.RibPageRadarLoan.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRLApplication, Me.RpgRLProcess, Me.RpgRLAnalysis})
        Me.RibPageRadarLoan.Name = "RibPageRadarLoan"
        Me.RibPageRadarLoan.Text = "LOAN"
        '
        'RpgRLApplication
        '
        Me.RpgRLApplication.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRLApplication.ItemLinks.Add(Me.BtnRLApplication)
        Me.RpgRLApplication.ItemLinks.Add(Me.BtnRLApproval)
        Me.RpgRLApplication.ItemLinks.Add(Me.MnuRLSetting)
        Me.RpgRLApplication.Name = "RpgRLApplication"
        Me.RpgRLApplication.Text = "Application"
        '
        'RpgRLProcess
        '
        Me.RpgRLProcess.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRLProcess.ItemLinks.Add(Me.BtnRLTransaction)
        Me.RpgRLProcess.Name = "RpgRLProcess"
        Me.RpgRLProcess.Text = "Process"
        '
        'RpgRLAnalysis
        '
        Me.RpgRLAnalysis.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRLAnalysis.ItemLinks.Add(Me.BtnRLProjSchedule)
        Me.RpgRLAnalysis.ItemLinks.Add(Me.BtnRLAgingAnalysis)
        Me.RpgRLAnalysis.Name = "RpgRLAnalysis"
        Me.RpgRLAnalysis.Text = "Analysis"
        '
        'RibPageRadarSBL
        '
        Me.RibPageRadarSBL.Appearance.Options.UseFont = True
        Me.RibPageRadarSBL.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRSBLTransaction, Me.RpgRSBLBilling, Me.RpgRSBLUtilities, Me.RpgRSBLReport})
        Me.RibPageRadarSBL.Name = "RibPageRadarSBL"
        Me.RibPageRadarSBL.Text = "SBL"
        '
        'RpgRSBLTransaction
        '
        Me.RpgRSBLTransaction.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRSBLTransaction.ItemLinks.Add(Me.BtnRSBLTran)
        Me.RpgRSBLTransaction.ItemLinks.Add(Me.BtnRSBLRecall)
        Me.RpgRSBLTransaction.Name = "RpgRSBLTransaction"
        Me.RpgRSBLTransaction.Text = "Transaction"
        '
        'RpgRSBLBilling
        '
        Me.RpgRSBLBilling.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRSBLBilling.ItemLinks.Add(Me.BtnRSBLBilling)
        Me.RpgRSBLBilling.ItemLinks.Add(Me.BtnRSBLBillSettlement)
        Me.RpgRSBLBilling.Name = "RpgRSBLBilling"
        Me.RpgRSBLBilling.Text = "Billing"
        '
        'RpgRSBLUtilities
        '
        Me.RpgRSBLUtilities.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRSBLUtilities.ItemLinks.Add(Me.BtnRSBLHoldingView)
        Me.RpgRSBLUtilities.Name = "RpgRSBLUtilities"
        Me.RpgRSBLUtilities.Text = "Utilities"
        '
        'RpgRSBLReport
        '
        Me.RpgRSBLReport.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRSBLReport.ItemLinks.Add(Me.MnuRSBLReport)
        Me.RpgRSBLReport.Name = "RpgRSBLReport"
        Me.RpgRSBLReport.Text = "Report"
        '
        'RibPageRadarUTF
        '
        Me.RibPageRadarUTF.Appearance.Options.UseFont = True
        Me.RibPageRadarUTF.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRuOrder, Me.RpgRuMatching, Me.RpgRuProcess, Me.RpgRuView, Me.RpgRuPrinting, Me.RpgRuSetting})
        Me.RibPageRadarUTF.Name = "RibPageRadarUTF"
        Me.RibPageRadarUTF.Text = "UTF"
        '
        'RpgRuOrder
        '
        Me.RpgRuOrder.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRuOrder.ItemLinks.Add(Me.BtnRuUTFModelPort)
        Me.RpgRuOrder.ItemLinks.Add(Me.BtnRuUTFEntry)
        Me.RpgRuOrder.ItemLinks.Add(Me.BtnRUFundSwitch)
        Me.RpgRuOrder.ItemLinks.Add(Me.BtnRUUnitTransfer)
        Me.RpgRuOrder.ItemLinks.Add(Me.BtnRUExternalUpload)
        Me.RpgRuOrder.ItemLinks.Add(Me.BtnRUInterSwitch)
        Me.RpgRuOrder.Name = "RpgRuOrder"
        Me.RpgRuOrder.Text = "Transaction"
        '
        'RpgRuMatching
        '
        Me.RpgRuMatching.ItemLinks.Add(Me.BtnRUUTFGroupOrder)
        Me.RpgRuMatching.ItemLinks.Add(Me.BtnRUUTFUnGroupOrder)
        Me.RpgRuMatching.ItemLinks.Add(Me.BtnRUUTFMatching)
        Me.RpgRuMatching.ItemLinks.Add(Me.BtnRUUTFMatchingRetail)
        Me.RpgRuMatching.ItemLinks.Add(Me.BtnRUUTFMatchingEdit)
        Me.RpgRuMatching.Name = "RpgRuMatching"
        Me.RpgRuMatching.Text = "Grouping | Matching"
        '
        'RpgRuProcess
        '
        Me.RpgRuProcess.ItemLinks.Add(Me.BtnRUBookingProcess)
        Me.RpgRuProcess.ItemLinks.Add(Me.BtnRUBatchProcess)
        Me.RpgRuProcess.ItemLinks.Add(Me.BtnRUIntegrationProcess)
        Me.RpgRuProcess.Name = "RpgRuProcess"
        Me.RpgRuProcess.Text = "Process"
        '
        'RpgRuView
        '
        Me.RpgRuView.ItemLinks.Add(Me.BtnUTFAccountView)
        Me.RpgRuView.ItemLinks.Add(Me.BtnUTFClientView)
        Me.RpgRuView.Name = "RpgRuView"
        Me.RpgRuView.Text = "View | Listing"
        '
        'RpgRuPrinting
        '
        Me.RpgRuPrinting.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRuPrinting.ItemLinks.Add(Me.BtnRuUTFOrderConfirmation)
        Me.RpgRuPrinting.Name = "RpgRuPrinting"
        Me.RpgRuPrinting.Text = "Printing"
        '
        'RpgRuSetting
        '
        Me.RpgRuSetting.ItemLinks.Add(Me.BtnRuUTFProcessSeq)
        Me.RpgRuSetting.ItemLinks.Add(Me.BtnRuUTFStockPrice)
        Me.RpgRuSetting.Name = "RpgRuSetting"
        Me.RpgRuSetting.Text = "Settings"
        '
        'RibPageRadarUnitPricing
        '
        Me.RibPageRadarUnitPricing.Appearance.Options.UseFont = True
        Me.RibPageRadarUnitPricing.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRupProcess, Me.RpgRupReport, Me.RpgRupSetting})
        Me.RibPageRadarUnitPricing.Name = "RibPageRadarUnitPricing"
        Me.RibPageRadarUnitPricing.Text = "UNIT PRICING"
        '
        'RpgRupProcess
        '
        Me.RpgRupProcess.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRupProcess.ItemLinks.Add(Me.BtnRupProcess)
        Me.RpgRupProcess.ItemLinks.Add(Me.BtnRupExportFile)
        Me.RpgRupProcess.ItemLinks.Add(Me.BtnRupChgSettDt)
        Me.RpgRupProcess.ItemLinks.Add(Me.BtnRupUPInputLimit)
        Me.RpgRupProcess.Name = "RpgRupProcess"
        Me.RpgRupProcess.Text = "Process"
        '
        'RpgRupReport
        '
        Me.RpgRupReport.ItemLinks.Add(Me.BtnRupUPReport)
        Me.RpgRupReport.Name = "RpgRupReport"
        Me.RpgRupReport.Text = "Printing"
        '
        'RpgRupSetting
        '
        Me.RpgRupSetting.ItemLinks.Add(Me.MnuUPSetting)
        Me.RpgRupSetting.Name = "RpgRupSetting"
        Me.RpgRupSetting.Text = "Setting"
        '
        'RibPageRadarAnalytic
        '
        Me.RibPageRadarAnalytic.Appearance.Options.UseFont = True
        Me.RibPageRadarAnalytic.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRASAnalytic})
        Me.RibPageRadarAnalytic.Name = "RibPageRadarAnalytic"
        Me.RibPageRadarAnalytic.Text = "ANALYTIC"
        '
        'RpgRASAnalytic
        '
        Me.RpgRASAnalytic.ItemLinks.Add(Me.BtnRASFundAnalytic)
        Me.RpgRASAnalytic.ItemLinks.Add(Me.BtnRASBondAnalytic)
        Me.RpgRASAnalytic.Name = "RpgRASAnalytic"
        Me.RpgRASAnalytic.Text = "Simulation | Analytic"
        '
        'RibPageRadarReport
        '
        Me.RibPageRadarReport.Appearance.Options.UseFont = True
        Me.RibPageRadarReport.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPReport, Me.RPReportSetting})
        Me.RibPageRadarReport.Name = "RibPageRadarReport"
        Me.RibPageRadarReport.Text = "REPORT"
        '
        'RPReport
        '
        Me.RPReport.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RPReport.ItemLinks.Add(Me.BtnRRDxReport)
        Me.RPReport.ItemLinks.Add(Me.BtnRRCrystalReport)
        Me.RPReport.ItemLinks.Add(Me.BtnRRExcelReport)
        Me.RPReport.ItemLinks.Add(Me.BtnRRUserReport)
        Me.RPReport.ItemLinks.Add(Me.BtnRRExcelReport2)
        Me.RPReport.ItemLinks.Add(Me.Btn3rdUploadFile)
        Me.RPReport.Name = "RPReport"
        Me.RPReport.Text = "Report"
        '
        'RPReportSetting
        '
        Me.RPReportSetting.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RPReportSetting.ItemLinks.Add(Me.BtnRRDxRptDesigner)
        Me.RPReportSetting.ItemLinks.Add(Me.BtnRRReportWiz)
        Me.RPReportSetting.ItemLinks.Add(Me.MnuRRRptSetting)
        Me.RPReportSetting.Name = "RPReportSetting"
        Me.RPReportSetting.Text = "Setting"
        '
        'RibPageRadarAudit
        '
        Me.RibPageRadarAudit.Appearance.Options.UseFont = True
        Me.RibPageRadarAudit.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRAApprove, Me.RpgRAAML, Me.RpgRAAudit, Me.RpgRAUtilities})
        Me.RibPageRadarAudit.Name = "RibPageRadarAudit"
        Me.RibPageRadarAudit.Text = "COMPLIANCE"
        '
        'RpgRAApprove
        '
        Me.RpgRAApprove.AllowTextClipping = False
        Me.RpgRAApprove.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRAApprove.ItemLinks.Add(Me.BtnRPDailyTranApproval)
        Me.RpgRAApprove.ItemLinks.Add(Me.BtnRAApprove)
        Me.RpgRAApprove.ItemLinks.Add(Me.BtnRADALApproval)
        Me.RpgRAApprove.ItemLinks.Add(Me.BtnRAStockCreationApproval)
        Me.RpgRAApprove.Name = "RpgRAApprove"
        Me.RpgRAApprove.Text = "Compliance Approval"
        '
        'RpgRAAML
        '
        Me.RpgRAAML.ItemLinks.Add(Me.BtnRAClientStatus)
        Me.RpgRAAML.ItemLinks.Add(Me.BtnRARiskyRegion)
        Me.RpgRAAML.ItemLinks.Add(Me.BtnRAAMLTransactionMonitoring)
        Me.RpgRAAML.ItemLinks.Add(Me.BtnRAAMLAlgoParam)
        Me.RpgRAAML.ItemLinks.Add(Me.BtnRAAMLTomsUpload)
        Me.RpgRAAML.ItemLinks.Add(Me.BtnRAAMLRulesCombination)
        Me.RpgRAAML.Name = "RpgRAAML"
        Me.RpgRAAML.Text = "AML"
        '
        'RpgRAAudit
        '
        Me.RpgRAAudit.AllowTextClipping = False
        Me.RpgRAAudit.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRAAudit.ItemLinks.Add(Me.BtnRARpt)
        Me.RpgRAAudit.Name = "RpgRAAudit"
        Me.RpgRAAudit.Text = "Report"
        '
        'RpgRAUtilities
        '
        Me.RpgRAUtilities.AllowTextClipping = False
        Me.RpgRAUtilities.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRAUtilities.ItemLinks.Add(Me.BtnRABRNotification)
        Me.RpgRAUtilities.Name = "RpgRAUtilities"
        Me.RpgRAUtilities.Text = "Utilities"
        '
        'RibPageRadarPrivateBanking
        '
        Me.RibPageRadarPrivateBanking.Appearance.Options.UseFont = True
        Me.RibPageRadarPrivateBanking.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RpgRPBBond, Me.RpgRPBLNK, Me.RpgRPBFX, Me.RpgRPBDiscreationary, Me.RpgRPBEQT, Me.rpgRPBTL, Me.RpgRPBUtilities})
        Me.RibPageRadarPrivateBanking.Name = "RibPageRadarPrivateBanking"
        Me.RibPageRadarPrivateBanking.Text = "PRIVATE BANKING"
        '
        'RpgRPBBond
        '
        Me.RpgRPBBond.AllowTextClipping = False
        Me.RpgRPBBond.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpgRPBBond.ItemLinks.Add(Me.BtnRPBBondOrder)
        Me.RpgRPBBond.ItemLinks.Add(Me.BtnRPBBondTran)
        Me.RpgRPBBond.ItemLinks.Add(Me.BtnRPBBondCancel)
    End Sub

End Class
