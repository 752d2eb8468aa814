Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOnePortFolioMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BtnRPROPayment.ImageOptions.LargeImage = My.Resources.Resources.ExpensePayment
        Me.BtnRPROPayment.Name = "BtnRPROPayment"
        '
        'BtnRPROValuation
        '
        Me.BtnRPROValuation.Caption = "Valuation"
        Me.BtnRPROValuation.Id = 392
        Me.BtnRPROValuation.ImageOptions.LargeImage = My.Resources.Resources.Valuation
        Me.BtnRPROValuation.Name = "BtnRPROValuation"
        '
        'BtnRPROProListReport
        '
        Me.BtnRPROProListReport.Caption = "Property Listing"
        Me.BtnRPROProListReport.Id = 393
        Me.BtnRPROProListReport.ImageOptions.LargeImage = My.Resources.Resources.PropertyList
        Me.BtnRPROProListReport.Name = "BtnRPROProListReport"
        '
        'BtnRPROSDFProperty
        '
        Me.BtnRPROSDFProperty.Caption = "Property SDF"
        Me.BtnRPROSDFProperty.Id = 394
        Me.BtnRPROSDFProperty.ImageOptions.LargeImage = My.Resources.Resources.SODEOD
        Me.BtnRPROSDFProperty.Name = "BtnRPROSDFProperty"
        '
        'BtnRPROSDFParcel
        '
        Me.BtnRPROSDFParcel.Caption = "Parcel SDF"
        Me.BtnRPROSDFParcel.Id = 395
        Me.BtnRPROSDFParcel.ImageOptions.LargeImage = My.Resources.Resources.SODEOD
        Me.BtnRPROSDFParcel.Name = "BtnRPROSDFParcel"
        '
        'BtnRPROSDFExpenses
        '
        Me.BtnRPROSDFExpenses.Caption = "Expense SDF"
        Me.BtnRPROSDFExpenses.Id = 396
        Me.BtnRPROSDFExpenses.ImageOptions.LargeImage = My.Resources.Resources.SODEOD
        Me.BtnRPROSDFExpenses.Name = "BtnRPROSDFExpenses"
        '
        'BtnRPROSDFTenant
        '
        Me.BtnRPROSDFTenant.Caption = "Tenant SDF"
        Me.BtnRPROSDFTenant.Id = 397
        Me.BtnRPROSDFTenant.ImageOptions.LargeImage = My.Resources.Resources.Tenants
        Me.BtnRPROSDFTenant.Name = "BtnRPROSDFTenant"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "BarButtonItem15"
        Me.BarButtonItem15.Id = 400
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BtnRLAgingAnalysis
        '
        Me.BtnRLAgingAnalysis.Caption = "Aging Analysis"
        Me.BtnRLAgingAnalysis.Id = 402
        Me.BtnRLAgingAnalysis.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_Chart
        Me.BtnRLAgingAnalysis.Name = "BtnRLAgingAnalysis"
        '
        'BtnRPOmgeo
        '
        Me.BtnRPOmgeo.Caption = "Integration: Omgeo DTCC"
        Me.BtnRPOmgeo.Id = 409
        Me.BtnRPOmgeo.ImageOptions.Image = My.Resources.Resources.IconDTCC16
        Me.BtnRPOmgeo.Name = "BtnRPOmgeo"
        '
        'BtnRsPrintDISForeign
        '
        Me.BtnRsPrintDISForeign.Caption = "BtnRsPrintDISForeign"
        Me.BtnRsPrintDISForeign.Id = 412
        Me.BtnRsPrintDISForeign.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintDISForeign.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintDISForeign.Name = "BtnRsPrintDISForeign"
        '
        'BtnRCCshBankBook
        '
        Me.BtnRCCshBankBook.Caption = "Bank Book"
        Me.BtnRCCshBankBook.Id = 1
        Me.BtnRCCshBankBook.ImageOptions.LargeImage = My.Resources.Resources.CashBankBook
        Me.BtnRCCshBankBook.Name = "BtnRCCshBankBook"
        '
        'BtnRuUTFEntry
        '
        Me.BtnRuUTFEntry.Caption = "UTF Entry"
        Me.BtnRuUTFEntry.Id = 2
        Me.BtnRuUTFEntry.ImageOptions.Image = CType(resources.GetObject("BtnRuUTFEntry.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRuUTFEntry.ImageOptions.LargeImage = CType(resources.GetObject("BtnRuUTFEntry.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRuUTFEntry.Name = "BtnRuUTFEntry"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "BarButtonItem16"
        Me.BarButtonItem16.Id = 3
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BtnRPUTFDealEntry
        '
        Me.BtnRPUTFDealEntry.Caption = "UTF Deal Entry Screen"
        Me.BtnRPUTFDealEntry.Id = 4
        Me.BtnRPUTFDealEntry.ImageOptions.Image = My.Resources.Resources.IconEquityDeal16
        Me.BtnRPUTFDealEntry.Name = "BtnRPUTFDealEntry"
        '
        'BtnRPTradeMatching
        '
        Me.BtnRPTradeMatching.Caption = "Trade Matching"
        Me.BtnRPTradeMatching.Id = 5
        Me.BtnRPTradeMatching.ImageOptions.Image = My.Resources.Resources.IconTradeMatching16
        Me.BtnRPTradeMatching.Name = "BtnRPTradeMatching"
        '
        'BtnRuUTFOrderConfirmation
        '
        Me.BtnRuUTFOrderConfirmation.Caption = "UT Order Confirmation"
        Me.BtnRuUTFOrderConfirmation.Id = 8
        Me.BtnRuUTFOrderConfirmation.ImageOptions.LargeImage = My.Resources.Resources.BondConfirmationLetter
        Me.BtnRuUTFOrderConfirmation.Name = "BtnRuUTFOrderConfirmation"
        '
        'BtnRPEditRevDate
        '
        Me.BtnRPEditRevDate.Caption = "Edit Reversal Date"
        Me.BtnRPEditRevDate.Id = 9
        Me.BtnRPEditRevDate.ImageOptions.LargeImage = My.Resources.Resources.Calendar
        Me.BtnRPEditRevDate.Name = "BtnRPEditRevDate"
        ToolTipTitleItem1.Text = "Reversal "
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Edit Transacton | Settlement Reversal Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnRPEditRevDate.SuperTip = SuperToolTip1
        '
        'BtnRupUPInputLimit
        '
        Me.BtnRupUPInputLimit.Caption = "U.P. Input Limit"
        Me.BtnRupUPInputLimit.Id = 12
        Me.BtnRupUPInputLimit.ImageOptions.LargeImage = My.Resources.Resources.DerivativeEntry
        Me.BtnRupUPInputLimit.Name = "BtnRupUPInputLimit"
        '
        'BtnRADALApproval
        '
        Me.BtnRADALApproval.Caption = "BtnRADALApproval"
        Me.BtnRADALApproval.Id = 13
        Me.BtnRADALApproval.ImageOptions.LargeImage = My.Resources.Resources.LimitIncrease
        Me.BtnRADALApproval.Name = "BtnRADALApproval"
        '
        'MnuRDPrint
        '
        Me.MnuRDPrint.Caption = "Print Confirmation Letter"
        Me.MnuRDPrint.Id = 14
        Me.MnuRDPrint.ImageOptions.LargeImage = My.Resources.Resources.Print
        Me.MnuRDPrint.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRDPrintFWD), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRDPrintLN), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRDPrintDCI)})
        Me.MnuRDPrint.Name = "MnuRDPrint"
        '
        'BtnRDPrintFWD
        '
        Me.BtnRDPrintFWD.Caption = "Currency Forward"
        Me.BtnRDPrintFWD.Id = 15
        Me.BtnRDPrintFWD.ImageOptions.Image = My.Resources.Resources.DerivativeCurrency
        Me.BtnRDPrintFWD.Name = "BtnRDPrintFWD"
        '
        'BtnRDPrintLN
        '
        Me.BtnRDPrintLN.Caption = "Linked Note"
        Me.BtnRDPrintLN.Id = 16
        Me.BtnRDPrintLN.ImageOptions.Image = My.Resources.Resources.DerivativeInterestFix
        Me.BtnRDPrintLN.Name = "BtnRDPrintLN"
        '
        'BtnRDPrintDCI
        '
        Me.BtnRDPrintDCI.Caption = "Dual Currency Investment"
        Me.BtnRDPrintDCI.Id = 17
        Me.BtnRDPrintDCI.ImageOptions.Image = My.Resources.Resources.CurrencyRate
        Me.BtnRDPrintDCI.Name = "BtnRDPrintDCI"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "BarButtonItem18"
        Me.BarButtonItem18.Id = 18
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BtnRDFWDCurHedge
        '
        Me.BtnRDFWDCurHedge.Caption = "Currency Hedge"
        Me.BtnRDFWDCurHedge.Id = 21
        Me.BtnRDFWDCurHedge.ImageOptions.LargeImage = My.Resources.Resources.CurrencyRate
        Me.BtnRDFWDCurHedge.Name = "BtnRDFWDCurHedge"
        '
        'BtnRSBLBilling
        '
        Me.BtnRSBLBilling.Caption = "Billing Transaction"
        Me.BtnRSBLBilling.Id = 22
        Me.BtnRSBLBilling.ImageOptions.LargeImage = CType(resources.GetObject("BtnRSBLBilling.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRSBLBilling.Name = "BtnRSBLBilling"
        '
        'BtnRSBLBillSettlement
        '
        Me.BtnRSBLBillSettlement.Caption = "Billing Settlement"
        Me.BtnRSBLBillSettlement.Id = 24
        Me.BtnRSBLBillSettlement.ImageOptions.LargeImage = My.Resources.Resources.Settlement
        Me.BtnRSBLBillSettlement.Name = "BtnRSBLBillSettlement"
        '
        'BtnRSBLHoldingView
        '
        Me.BtnRSBLHoldingView.Caption = "SBL Holding View"
        Me.BtnRSBLHoldingView.Id = 25
        Me.BtnRSBLHoldingView.ImageOptions.Image = CType(resources.GetObject("BtnRSBLHoldingView.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRSBLHoldingView.ImageOptions.LargeImage = CType(resources.GetObject("BtnRSBLHoldingView.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRSBLHoldingView.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.BtnRSBLHoldingView.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRSBLHoldingView.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BtnRSBLHoldingView.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRSBLHoldingView.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.BtnRSBLHoldingView.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRSBLHoldingView.Name = "BtnRSBLHoldingView"
        '
        'MnuRSBLReport
        '
        Me.MnuRSBLReport.Caption = "Report"
        Me.MnuRSBLReport.Id = 26
        Me.MnuRSBLReport.ImageOptions.Image = CType(resources.GetObject("MnuRSBLReport.ImageOptions.Image"), System.Drawing.Image)
        Me.MnuRSBLReport.ImageOptions.LargeImage = CType(resources.GetObject("MnuRSBLReport.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRSBLReport.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.MnuRSBLReport.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRSBLReport.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.MnuRSBLReport.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRSBLReport.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.MnuRSBLReport.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRSBLReport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRSBLPosTrn)})
        Me.MnuRSBLReport.Name = "MnuRSBLReport"
        '
        'BtnRSBLPosTrn
        '
        Me.BtnRSBLPosTrn.Caption = "SBL Transaction Listing"
        Me.BtnRSBLPosTrn.Id = 27
        Me.BtnRSBLPosTrn.ImageOptions.Image = CType(resources.GetObject("BtnRSBLPosTrn.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRSBLPosTrn.ImageOptions.LargeImage = CType(resources.GetObject("BtnRSBLPosTrn.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRSBLPosTrn.Name = "BtnRSBLPosTrn"
        '
        'BtnRSBLPosTrnMaturity
        '
        Me.BtnRSBLPosTrnMaturity.Caption = "Securities Borrowing & Lending Maturity Transaction Listing"
        Me.BtnRSBLPosTrnMaturity.Id = 28
        Me.BtnRSBLPosTrnMaturity.ImageOptions.Image = My.Resources.Resources.CrystalReport
        Me.BtnRSBLPosTrnMaturity.Name = "BtnRSBLPosTrnMaturity"
        '
        'BtnRSBLRecall
        '
        Me.BtnRSBLRecall.Caption = "Recall | Return Transaction"
        Me.BtnRSBLRecall.Id = 29
        Me.BtnRSBLRecall.ImageOptions.LargeImage = My.Resources.Resources.RollTransaction
        Me.BtnRSBLRecall.Name = "BtnRSBLRecall"
        '
        'MnuRPDailyTransaction
        '
        Me.MnuRPDailyTransaction.Caption = "Transaction"
        Me.MnuRPDailyTransaction.Id = 32
        Me.MnuRPDailyTransaction.ImageOptions.LargeImage = My.Resources.Resources.SODEOD
        Me.MnuRPDailyTransaction.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPTradeMatching), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPDailyTranProcess), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFoBatchUpload), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPDailyTranBloombergAIM), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPIntBlackRockAladdin), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPIntCyberBOS), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPOmgeo), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPXenos)})
        Me.MnuRPDailyTransaction.Name = "MnuRPDailyTransaction"
        '
        'BtnRPFoBatchUpload
        '
        Me.BtnRPFoBatchUpload.Caption = "Front Office Batch Upload"
        Me.BtnRPFoBatchUpload.Id = 88
        Me.BtnRPFoBatchUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnRPFoBatchUpload.Name = "BtnRPFoBatchUpload"
        '
        'BtnRPDailyTranBloombergAIM
        '
        Me.BtnRPDailyTranBloombergAIM.Caption = "Integration: Bloomberg AIM"
        Me.BtnRPDailyTranBloombergAIM.Id = 91
        Me.BtnRPDailyTranBloombergAIM.ImageOptions.Image = My.Resources.Resources.IconBloomberg16
        Me.BtnRPDailyTranBloombergAIM.Name = "BtnRPDailyTranBloombergAIM"
        '
        'BtnRPIntBlackRockAladdin
        '
        Me.BtnRPIntBlackRockAladdin.Caption = "Integration: BlackRock Aladdin"
        Me.BtnRPIntBlackRockAladdin.Id = 290
        Me.BtnRPIntBlackRockAladdin.ImageOptions.Image = CType(resources.GetObject("BtnRPIntBlackRockAladdin.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPIntBlackRockAladdin.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPIntBlackRockAladdin.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPIntBlackRockAladdin.Name = "BtnRPIntBlackRockAladdin"
        '
        'BtnRPIntCyberBOS
        '
        Me.BtnRPIntCyberBOS.Caption = "Integration: CyberBOS"
        Me.BtnRPIntCyberBOS.Id = 351
        Me.BtnRPIntCyberBOS.ImageOptions.Image = CType(resources.GetObject("BtnRPIntCyberBOS.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPIntCyberBOS.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPIntCyberBOS.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPIntCyberBOS.Name = "BtnRPIntCyberBOS"
        '
        'BtnRPXenos
        '
        Me.BtnRPXenos.Caption = "Integration: Xenos"
        Me.BtnRPXenos.Id = 282
        Me.BtnRPXenos.ImageOptions.Image = CType(resources.GetObject("BtnRPXenos.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPXenos.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPXenos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPXenos.Name = "BtnRPXenos"
        '
        'BtnRPDailyTranApproval
        '
        Me.BtnRPDailyTranApproval.Caption = "Transaction Approval"
        Me.BtnRPDailyTranApproval.Id = 33
        Me.BtnRPDailyTranApproval.ImageOptions.LargeImage = My.Resources.Resources.IconApproval32
        Me.BtnRPDailyTranApproval.Name = "BtnRPDailyTranApproval"
        '
        'Btn3rdUploadFile
        '
        Me.Btn3rdUploadFile.Caption = "Third Party Upload File"
        Me.Btn3rdUploadFile.Id = 35
        Me.Btn3rdUploadFile.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Upload
        Me.Btn3rdUploadFile.Name = "Btn3rdUploadFile"
        '
        'BtnRASFundAnalytic
        '
        Me.BtnRASFundAnalytic.Caption = "Port. Fund Analytic"
        Me.BtnRASFundAnalytic.Id = 36
        Me.BtnRASFundAnalytic.ImageOptions.LargeImage = My.Resources.Resources.Dashboard
        Me.BtnRASFundAnalytic.Name = "BtnRASFundAnalytic"
        '
        'BtnRASBondAnalytic
        '
        Me.BtnRASBondAnalytic.Caption = "Bond Analytic"
        Me.BtnRASBondAnalytic.Id = 37
        Me.BtnRASBondAnalytic.ImageOptions.LargeImage = My.Resources.Resources.Valuation
        Me.BtnRASBondAnalytic.Name = "BtnRASBondAnalytic"
        '
        'MnuRFPrint
        '
        Me.MnuRFPrint.Caption = "Print Confirmation Letter"
        Me.MnuRFPrint.Id = 41
        Me.MnuRFPrint.ImageOptions.LargeImage = My.Resources.Resources.Print
        Me.MnuRFPrint.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRFPrintFRX)})
        Me.MnuRFPrint.Name = "MnuRFPrint"
        '
        'BtnRFPrintFRX
        '
        Me.BtnRFPrintFRX.Caption = "Forex"
        Me.BtnRFPrintFRX.Id = 42
        Me.BtnRFPrintFRX.ImageOptions.Image = CType(resources.GetObject("BtnRFPrintFRX.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRFPrintFRX.ImageOptions.LargeImage = CType(resources.GetObject("BtnRFPrintFRX.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRFPrintFRX.Name = "BtnRFPrintFRX"
        '
        'BtnRABRNotification
        '
        Me.BtnRABRNotification.Caption = "BtnRABRNotification"
        Me.BtnRABRNotification.Id = 43
        Me.BtnRABRNotification.ImageOptions.Image = CType(resources.GetObject("BtnRABRNotification.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRABRNotification.ImageOptions.LargeImage = CType(resources.GetObject("BtnRABRNotification.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRABRNotification.Name = "BtnRABRNotification"
        '
        'BtnRDFundView
        '
        Me.BtnRDFundView.Caption = "Fund View"
        Me.BtnRDFundView.Id = 44
        Me.BtnRDFundView.ImageOptions.LargeImage = My.Resources.Resources.FundView
        Me.BtnRDFundView.Name = "BtnRDFundView"
        '
        'BtnRBQuotation
        '
        Me.BtnRBQuotation.Caption = "BtnRBQuotation"
        Me.BtnRBQuotation.Id = 45
        Me.BtnRBQuotation.ImageOptions.LargeImage = My.Resources.Resources.PropertyList
        Me.BtnRBQuotation.Name = "BtnRBQuotation"
        '
        'MnuRPCheckUtilities
        '
        Me.MnuRPCheckUtilities.Caption = "Check Utilities"
        Me.MnuRPCheckUtilities.Id = 46
        Me.MnuRPCheckUtilities.ImageOptions.LargeImage = My.Resources.Resources.StockCreationAproval
        Me.MnuRPCheckUtilities.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.MnuRPCheckUtilities.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRPCheckUtilities.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.MnuRPCheckUtilities.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRPCheckUtilities.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.MnuRPCheckUtilities.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRPCheckUtilities.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPPriceChange), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPReasonCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPPortHoldMatch)})
        Me.MnuRPCheckUtilities.Name = "MnuRPCheckUtilities"
        '
        'BtnRPReasonCheck
        '
        Me.BtnRPReasonCheck.Caption = "Reasonable Check"
        Me.BtnRPReasonCheck.Id = 48
        Me.BtnRPReasonCheck.ImageOptions.Image = My.Resources.Resources.IconReasonableCheck16
        Me.BtnRPReasonCheck.Name = "BtnRPReasonCheck"
        '
        'BtnRPPortHoldMatch
        '
        Me.BtnRPPortHoldMatch.Caption = "Portfolio Holding Match"
        Me.BtnRPPortHoldMatch.Id = 47
        Me.BtnRPPortHoldMatch.ImageOptions.Image = My.Resources.Resources.IconTradeMatching16
        Me.BtnRPPortHoldMatch.Name = "BtnRPPortHoldMatch"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "BarButtonItem19"
        Me.BarButtonItem19.Id = 49
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BtnRupUPReport
        '
        Me.BtnRupUPReport.Caption = "U.P. Publish Detail"
        Me.BtnRupUPReport.Id = 54
        Me.BtnRupUPReport.ImageOptions.LargeImage = My.Resources.Resources.UserReport
        Me.BtnRupUPReport.Name = "BtnRupUPReport"
        '
        'BtnRBStockView
        '
        Me.BtnRBStockView.Caption = "BtnRBStockView"
        Me.BtnRBStockView.Id = 55
        Me.BtnRBStockView.ImageOptions.LargeImage = My.Resources.Resources.StockView
        Me.BtnRBStockView.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.BtnRBStockView.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRBStockView.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BtnRBStockView.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRBStockView.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.BtnRBStockView.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRBStockView.Name = "BtnRBStockView"
        '
        'BtnRsOverview
        '
        Me.BtnRsOverview.Caption = "BtnRsOverview"
        Me.BtnRsOverview.Id = 56
        Me.BtnRsOverview.ImageOptions.Image = CType(resources.GetObject("BtnRsOverview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsOverview.ImageOptions.LargeImage = CType(resources.GetObject("BtnRsOverview.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRsOverview.Name = "BtnRsOverview"
        '
        'BtnRbOverview
        '
        Me.BtnRbOverview.Caption = "BtnRbOverview"
        Me.BtnRbOverview.Id = 57
        Me.BtnRbOverview.ImageOptions.Image = CType(resources.GetObject("BtnRbOverview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRbOverview.ImageOptions.LargeImage = CType(resources.GetObject("BtnRbOverview.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRbOverview.Name = "BtnRbOverview"
        '
        'BtnRcOverview
        '
        Me.BtnRcOverview.Caption = "BtnRcOverview"
        Me.BtnRcOverview.Id = 58
        Me.BtnRcOverview.ImageOptions.Image = CType(resources.GetObject("BtnRcOverview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRcOverview.ImageOptions.LargeImage = CType(resources.GetObject("BtnRcOverview.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRcOverview.Name = "BtnRcOverview"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "BarButtonItem20"
        Me.BarButtonItem20.Id = 60
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "BarButtonItem21"
        Me.BarButtonItem21.Id = 69
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BtnRDFWDRollover
        '
        Me.BtnRDFWDRollover.Caption = "Currency Forward Rollover"
        Me.BtnRDFWDRollover.Id = 78
        Me.BtnRDFWDRollover.ImageOptions.LargeImage = My.Resources.Resources.TransactionProcess
        Me.BtnRDFWDRollover.Name = "BtnRDFWDRollover"
        '
        'BtnRRDxReport
        '
        Me.BtnRRDxReport.Caption = "DX Reports"
        Me.BtnRRDxReport.Id = 84
        Me.BtnRRDxReport.ImageOptions.LargeImage = My.Resources.Resources.DxReport
        Me.BtnRRDxReport.Name = "BtnRRDxReport"
        '
        'BtnRRDxRptDesigner
        '
        Me.BtnRRDxRptDesigner.Caption = "DX Report Designer"
        Me.BtnRRDxRptDesigner.Id = 85
        Me.BtnRRDxRptDesigner.ImageOptions.Image = CType(resources.GetObject("BtnRRDxRptDesigner.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRRDxRptDesigner.ImageOptions.LargeImage = CType(resources.GetObject("BtnRRDxRptDesigner.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRRDxRptDesigner.Name = "BtnRRDxRptDesigner"
        '
        'BtnRCOmnibusPlacementEdit
        '
        Me.BtnRCOmnibusPlacementEdit.Caption = "Omnibus Placement Editing"
        Me.BtnRCOmnibusPlacementEdit.Id = 269
        Me.BtnRCOmnibusPlacementEdit.ImageOptions.LargeImage = My.Resources.Resources.IconDerivativeEntry32
        Me.BtnRCOmnibusPlacementEdit.Name = "BtnRCOmnibusPlacementEdit"
        '
        'BSTUserMenu
        '
        Me.BSTUserMenu.Id = 273
        Me.BSTUserMenu.ImageOptions.SvgImage = CType(resources.GetObject("BSTUserMenu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BSTUserMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BSTCurrentUser), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnChangePassword), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnLogOut)})
        Me.BSTUserMenu.Name = "BSTUserMenu"
        Me.BSTUserMenu.ShowMenuCaption = True
        '
        'BtnChangePassword
        '
        Me.BtnChangePassword.Caption = "Change Password"
        Me.BtnChangePassword.Id = 275
        Me.BtnChangePassword.ImageOptions.SvgImage = CType(resources.GetObject("BtnChangePassword.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnChangePassword.Name = "BtnChangePassword"
        '
        'BtnLogOut
        '
        Me.BtnLogOut.Caption = "Log Out"
        Me.BtnLogOut.Id = 274
        Me.BtnLogOut.ImageOptions.SvgImage = CType(resources.GetObject("BtnLogOut.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnLogOut.Name = "BtnLogOut"
        '
        'BtnRBP2PTran
        '
        Me.BtnRBP2PTran.Caption = "P2P Notes Transaction"
        Me.BtnRBP2PTran.Id = 285
        Me.BtnRBP2PTran.ImageOptions.LargeImage = My.Resources.Resources.BondTransaction
        Me.BtnRBP2PTran.Name = "BtnRBP2PTran"
        '
        'BtnRsPFAllo
        '
        Me.BtnRsPFAllo.Caption = "Pool Fund Allocation"
        Me.BtnRsPFAllo.Id = 286
        Me.BtnRsPFAllo.ImageOptions.SvgImage = CType(resources.GetObject("BtnRsPFAllo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRsPFAllo.Name = "BtnRsPFAllo"
        '
        'BtnRPAgentWiz
        '
        Me.BtnRPAgentWiz.Caption = "Agent Wizard"
        Me.BtnRPAgentWiz.Id = 287
        Me.BtnRPAgentWiz.ImageOptions.Image = CType(resources.GetObject("BtnRPAgentWiz.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPAgentWiz.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPAgentWiz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPAgentWiz.Name = "BtnRPAgentWiz"
        ToolTipTitleItem2.Text = "Agent Wizard"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Setup Agent Details"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnRPAgentWiz.SuperTip = SuperToolTip2
        '
        'BtnRCCashPoolFund
        '
        Me.BtnRCCashPoolFund.Caption = "Cash Pool Fund"
        Me.BtnRCCashPoolFund.Id = 288
        Me.BtnRCCashPoolFund.ImageOptions.Image = CType(resources.GetObject("BtnRCCashPoolFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRCCashPoolFund.ImageOptions.LargeImage = CType(resources.GetObject("BtnRCCashPoolFund.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRCCashPoolFund.Name = "BtnRCCashPoolFund"
        '
        'MnuRAGSDF
        '
        Me.MnuRAGSDF.Caption = "SDF"
        Me.MnuRAGSDF.Id = 293
        Me.MnuRAGSDF.ImageOptions.LargeImage = My.Resources.Resources.Setting
        Me.MnuRAGSDF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGAgentPair), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGAgentPairSpecial), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGAgentCommCat), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGCampaign), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGChargeCode), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGCommChart), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGGlobalSetting), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGProcessSeq), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGTrailerComm), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRAGUTFTrailerComm)})
        Me.MnuRAGSDF.Name = "MnuRAGSDF"
        '
        'BtnRAGAgentPair
        '
        Me.BtnRAGAgentPair.Caption = "Agent Pair"
        Me.BtnRAGAgentPair.Id = 297
        Me.BtnRAGAgentPair.ImageOptions.Image = CType(resources.GetObject("BtnRAGAgentPair.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGAgentPair.Name = "BtnRAGAgentPair"
        '
        'BtnRAGAgentPairSpecial
        '
        Me.BtnRAGAgentPairSpecial.Caption = "Agent Pair Special"
        Me.BtnRAGAgentPairSpecial.Id = 368
        Me.BtnRAGAgentPairSpecial.ImageOptions.Image = CType(resources.GetObject("BtnRAGAgentPairSpecial.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGAgentPairSpecial.Name = "BtnRAGAgentPairSpecial"
        '
        'BtnRAGAgentCommCat
        '
        Me.BtnRAGAgentCommCat.Caption = "Agent Comm. Category"
        Me.BtnRAGAgentCommCat.Id = 304
        Me.BtnRAGAgentCommCat.ImageOptions.Image = CType(resources.GetObject("BtnRAGAgentCommCat.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGAgentCommCat.Name = "BtnRAGAgentCommCat"
        '
        'BtnRAGCampaign
        '
        Me.BtnRAGCampaign.Caption = "Campaign"
        Me.BtnRAGCampaign.Id = 310
        Me.BtnRAGCampaign.ImageOptions.Image = CType(resources.GetObject("BtnRAGCampaign.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGCampaign.Name = "BtnRAGCampaign"
        '
        'BtnRAGChargeCode
        '
        Me.BtnRAGChargeCode.Caption = "Charge Code"
        Me.BtnRAGChargeCode.Id = 307
        Me.BtnRAGChargeCode.ImageOptions.Image = CType(resources.GetObject("BtnRAGChargeCode.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGChargeCode.Name = "BtnRAGChargeCode"
        '
        'BtnRAGCommChart
        '
        Me.BtnRAGCommChart.Caption = "Commission Chart"
        Me.BtnRAGCommChart.Id = 308
        Me.BtnRAGCommChart.ImageOptions.Image = CType(resources.GetObject("BtnRAGCommChart.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGCommChart.Name = "BtnRAGCommChart"
        '
        'BtnRAGGlobalSetting
        '
        Me.BtnRAGGlobalSetting.Caption = "Global Setting"
        Me.BtnRAGGlobalSetting.Id = 301
        Me.BtnRAGGlobalSetting.ImageOptions.Image = CType(resources.GetObject("BtnRAGGlobalSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGGlobalSetting.Name = "BtnRAGGlobalSetting"
        '
        'BtnRAGProcessSeq
        '
        Me.BtnRAGProcessSeq.Caption = "Process Sequence"
        Me.BtnRAGProcessSeq.Id = 302
        Me.BtnRAGProcessSeq.ImageOptions.Image = CType(resources.GetObject("BtnRAGProcessSeq.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGProcessSeq.Name = "BtnRAGProcessSeq"
        '
        'BtnRAGTrailerComm
        '
        Me.BtnRAGTrailerComm.Caption = "Trailer Commission"
        Me.BtnRAGTrailerComm.Id = 298
        Me.BtnRAGTrailerComm.ImageOptions.Image = CType(resources.GetObject("BtnRAGTrailerComm.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGTrailerComm.Name = "BtnRAGTrailerComm"
        '
        'BtnRAGUTFTrailerComm
        '
        Me.BtnRAGUTFTrailerComm.Caption = "UTF Trailer Commission"
        Me.BtnRAGUTFTrailerComm.Id = 336
        Me.BtnRAGUTFTrailerComm.ImageOptions.Image = CType(resources.GetObject("BtnRAGUTFTrailerComm.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGUTFTrailerComm.Name = "BtnRAGUTFTrailerComm"
        '
        'BtnRAGAgentProcess
        '
        Me.BtnRAGAgentProcess.Caption = "Monthly Agent Process"
        Me.BtnRAGAgentProcess.Id = 294
        Me.BtnRAGAgentProcess.ImageOptions.LargeImage = My.Resources.Resources.IconProcess32
        Me.BtnRAGAgentProcess.Name = "BtnRAGAgentProcess"
        '
        'BtnRAGAgentListing
        '
        Me.BtnRAGAgentListing.Caption = "Agent Listing"
        Me.BtnRAGAgentListing.Id = 295
        Me.BtnRAGAgentListing.ImageOptions.LargeImage = My.Resources.Resources.Broker
        Me.BtnRAGAgentListing.Name = "BtnRAGAgentListing"
        '
        'BtnRAGAgentPayment
        '
        Me.BtnRAGAgentPayment.Caption = "Agent Payment"
        Me.BtnRAGAgentPayment.Id = 296
        Me.BtnRAGAgentPayment.ImageOptions.LargeImage = My.Resources.Resources.Cash
        Me.BtnRAGAgentPayment.Name = "BtnRAGAgentPayment"
        '
        'BtnRAGRollProcess
        '
        Me.BtnRAGRollProcess.Caption = "Rolling Process"
        Me.BtnRAGRollProcess.Id = 300
        Me.BtnRAGRollProcess.ImageOptions.LargeImage = My.Resources.Resources.RollTransaction
        Me.BtnRAGRollProcess.Name = "BtnRAGRollProcess"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "BarButtonItem22"
        Me.BarButtonItem22.Id = 303
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BtnRAGAgentPaymentFile
        '
        Me.BtnRAGAgentPaymentFile.Caption = "Payment File"
        Me.BtnRAGAgentPaymentFile.Id = 305
        Me.BtnRAGAgentPaymentFile.ImageOptions.Image = CType(resources.GetObject("BtnRAGAgentPaymentFile.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAGAgentPaymentFile.ImageOptions.LargeImage = CType(resources.GetObject("BtnRAGAgentPaymentFile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRAGAgentPaymentFile.Name = "BtnRAGAgentPaymentFile"
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "BarButtonItem23"
        Me.BarButtonItem23.Id = 306
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "BarButtonItem24"
        Me.BarButtonItem24.Id = 309
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BtnRUFundSwitch
        '
        Me.BtnRUFundSwitch.Caption = "UTF Switch"
        Me.BtnRUFundSwitch.Id = 314
        Me.BtnRUFundSwitch.ImageOptions.Image = CType(resources.GetObject("BtnRUFundSwitch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRUFundSwitch.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUFundSwitch.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUFundSwitch.Name = "BtnRUFundSwitch"
        '
        'BtnRPExternalUpload
        '
        Me.BtnRPExternalUpload.Caption = "External Upload"
        Me.BtnRPExternalUpload.Id = 315
        Me.BtnRPExternalUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnRPExternalUpload.Name = "BtnRPExternalUpload"
        '
        'BtnRUExternalUpload
        '
        Me.BtnRUExternalUpload.Caption = "External Upload"
        Me.BtnRUExternalUpload.Id = 316
        Me.BtnRUExternalUpload.ImageOptions.Image = CType(resources.GetObject("BtnRUExternalUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRUExternalUpload.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUExternalUpload.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUExternalUpload.Name = "BtnRUExternalUpload"
        '
        'BtnRUUnitTransfer
        '
        Me.BtnRUUnitTransfer.Caption = "UTF Transfer"
        Me.BtnRUUnitTransfer.Id = 317
        Me.BtnRUUnitTransfer.ImageOptions.Image = CType(resources.GetObject("BtnRUUnitTransfer.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRUUnitTransfer.Name = "BtnRUUnitTransfer"
        Me.BtnRUUnitTransfer.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnUTFAccountView
        '
        Me.BtnUTFAccountView.Caption = "Account View"
        Me.BtnUTFAccountView.Id = 318
        Me.BtnUTFAccountView.ImageOptions.Image = CType(resources.GetObject("BtnUTFAccountView.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUTFAccountView.ImageOptions.LargeImage = CType(resources.GetObject("BtnUTFAccountView.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnUTFAccountView.Name = "BtnUTFAccountView"
        '
        'BtnUTFClientView
        '
        Me.BtnUTFClientView.Caption = "Client View"
        Me.BtnUTFClientView.Id = 319
        Me.BtnUTFClientView.ImageOptions.Image = CType(resources.GetObject("BtnUTFClientView.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUTFClientView.ImageOptions.LargeImage = CType(resources.GetObject("BtnUTFClientView.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnUTFClientView.Name = "BtnUTFClientView"
        '
        'MnuRUIncomeDist
        '
        Me.MnuRUIncomeDist.Caption = "Income Distribution"
        Me.MnuRUIncomeDist.Id = 321
        Me.MnuRUIncomeDist.ImageOptions.Image = CType(resources.GetObject("MnuRUIncomeDist.ImageOptions.Image"), System.Drawing.Image)
        Me.MnuRUIncomeDist.ImageOptions.LargeImage = CType(resources.GetObject("MnuRUIncomeDist.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRUIncomeDist.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRUIncDistMethod), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRUIncDistEvent)})
        Me.MnuRUIncomeDist.Name = "MnuRUIncomeDist"
        '
        'BtnRUIncDistMethod
        '
        Me.BtnRUIncDistMethod.Caption = "Income Distribution Method"
        Me.BtnRUIncDistMethod.Id = 322
        Me.BtnRUIncDistMethod.ImageOptions.Image = CType(resources.GetObject("BtnRUIncDistMethod.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRUIncDistMethod.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUIncDistMethod.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUIncDistMethod.Name = "BtnRUIncDistMethod"
        '
        'BtnRUIncDistEvent
        '
        Me.BtnRUIncDistEvent.Caption = "Income Distribution Event"
        Me.BtnRUIncDistEvent.Id = 323
        Me.BtnRUIncDistEvent.ImageOptions.Image = CType(resources.GetObject("BtnRUIncDistEvent.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRUIncDistEvent.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUIncDistEvent.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUIncDistEvent.Name = "BtnRUIncDistEvent"
        '
        'BtnRUBatchProcess
        '
        Me.BtnRUBatchProcess.Caption = "Batch Process"
        Me.BtnRUBatchProcess.Id = 324
        Me.BtnRUBatchProcess.ImageOptions.LargeImage = My.Resources.Resources.CycleSequence
        Me.BtnRUBatchProcess.Name = "BtnRUBatchProcess"
        '
        'MnuRPTranMenuUTF
        '
        Me.MnuRPTranMenuUTF.Caption = "UTF"
        Me.MnuRPTranMenuUTF.Id = 325
        Me.MnuRPTranMenuUTF.ImageOptions.LargeImage = CType(resources.GetObject("MnuRPTranMenuUTF.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRPTranMenuUTF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRUIncomeDist), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPUTFDealEntryScreen), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPUTFAdHocProcess), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBatchNoAllocation), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCorpEvent), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPExeUTFCorpEvt), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPUTFRSPSdf)})
        Me.MnuRPTranMenuUTF.Name = "MnuRPTranMenuUTF"
        '
        'BtnRPUTFDealEntryScreen
        '
        Me.BtnRPUTFDealEntryScreen.Caption = "UTF Deal Entry Screen"
        Me.BtnRPUTFDealEntryScreen.Id = 326
        Me.BtnRPUTFDealEntryScreen.ImageOptions.Image = CType(resources.GetObject("BtnRPUTFDealEntryScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPUTFDealEntryScreen.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPUTFDealEntryScreen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPUTFDealEntryScreen.Name = "BtnRPUTFDealEntryScreen"
        '
        'BtnRPUTFAdHocProcess
        '
        Me.BtnRPUTFAdHocProcess.Caption = "UTF Ad Hoc Process"
        Me.BtnRPUTFAdHocProcess.Id = 330
        Me.BtnRPUTFAdHocProcess.ImageOptions.SvgImage = CType(resources.GetObject("BtnRPUTFAdHocProcess.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRPUTFAdHocProcess.Name = "BtnRPUTFAdHocProcess"
        '
        'BtnRPBatchNoAllocation
        '
        Me.BtnRPBatchNoAllocation.Caption = "Batch No. Allocation"
        Me.BtnRPBatchNoAllocation.Id = 333
        Me.BtnRPBatchNoAllocation.ImageOptions.Image = CType(resources.GetObject("BtnRPBatchNoAllocation.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPBatchNoAllocation.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPBatchNoAllocation.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPBatchNoAllocation.Name = "BtnRPBatchNoAllocation"
        '
        'BtnRPCorpEvent
        '
        Me.BtnRPCorpEvent.Caption = "UTF Corporate Event Screen"
        Me.BtnRPCorpEvent.Id = 337
        Me.BtnRPCorpEvent.ImageOptions.Image = CType(resources.GetObject("BtnRPCorpEvent.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPCorpEvent.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPCorpEvent.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPCorpEvent.Name = "BtnRPCorpEvent"
        '
        'BtnRPExeUTFCorpEvt
        '
        Me.BtnRPExeUTFCorpEvt.Caption = "Generate UTF Corporate Event"
        Me.BtnRPExeUTFCorpEvt.Id = 339
        Me.BtnRPExeUTFCorpEvt.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Process
        Me.BtnRPExeUTFCorpEvt.Name = "BtnRPExeUTFCorpEvt"
        '
        'BtnRPUTFRSPSdf
        '
        Me.BtnRPUTFRSPSdf.Caption = "Generate RSP"
        Me.BtnRPUTFRSPSdf.Id = 347
        Me.BtnRPUTFRSPSdf.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Process
        Me.BtnRPUTFRSPSdf.Name = "BtnRPUTFRSPSdf"
        '
        'BtnRUBookingProcess
        '
        Me.BtnRUBookingProcess.Caption = "Booking Process"
        Me.BtnRUBookingProcess.Id = 327
        Me.BtnRUBookingProcess.ImageOptions.Image = CType(resources.GetObject("BtnRUBookingProcess.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRUBookingProcess.ImageOptions.LargeImage = CType(resources.GetObject("BtnRUBookingProcess.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRUBookingProcess.Name = "BtnRUBookingProcess"
        '
        'BtnRuUTFProcessSeq
        '
        Me.BtnRuUTFProcessSeq.Caption = "Process Sequence"
        Me.BtnRuUTFProcessSeq.Id = 328
        Me.BtnRuUTFProcessSeq.ImageOptions.Image = CType(resources.GetObject("BtnRuUTFProcessSeq.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRuUTFProcessSeq.ImageOptions.LargeImage = CType(resources.GetObject("BtnRuUTFProcessSeq.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRuUTFProcessSeq.Name = "BtnRuUTFProcessSeq"
        '
        'BtnRuUTFStockPrice
        '
        Me.BtnRuUTFStockPrice.Caption = "UTF Price"
        Me.BtnRuUTFStockPrice.Id = 329
        Me.BtnRuUTFStockPrice.ImageOptions.Image = CType(resources.GetObject("BtnRuUTFStockPrice.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRuUTFStockPrice.ImageOptions.LargeImage = CType(resources.GetObject("BtnRuUTFStockPrice.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRuUTFStockPrice.Name = "BtnRuUTFStockPrice"
        '
        'BtnRUIntegrationProcess
        '
        Me.BtnRUIntegrationProcess.Caption = "Integration Process"
        Me.BtnRUIntegrationProcess.Id = 331
        Me.BtnRUIntegrationProcess.ImageOptions.LargeImage = My.Resources.Resources.ProcessUnitPricing
        Me.BtnRUIntegrationProcess.Name = "BtnRUIntegrationProcess"
        '
        'BtnRPPrincipalWizard
        '
        Me.BtnRPPrincipalWizard.Caption = "Principal Wizard"
        Me.BtnRPPrincipalWizard.Id = 332
        Me.BtnRPPrincipalWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPPrincipalWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPPrincipalWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPPrincipalWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPPrincipalWizard.Name = "BtnRPPrincipalWizard"
        '
        'BtnRPAccountView
        '
        Me.BtnRPAccountView.Caption = "Account View"
        Me.BtnRPAccountView.Id = 334
        Me.BtnRPAccountView.ImageOptions.Image = CType(resources.GetObject("BtnRPAccountView.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPAccountView.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPAccountView.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPAccountView.Name = "BtnRPAccountView"
        '
        'BtnRPClientView
        '
        Me.BtnRPClientView.Caption = "Client View"
        Me.BtnRPClientView.Id = 335
        Me.BtnRPClientView.ImageOptions.Image = CType(resources.GetObject("BtnRPClientView.ImageOptions.Image"), System.Drawing.Image)

    End Sub

End Class
