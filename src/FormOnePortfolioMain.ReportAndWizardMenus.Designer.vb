Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOnePortFolioMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'BtnRPPriceChange
        '
        Me.BtnRPPriceChange.Id = 207
        Me.BtnRPPriceChange.ImageOptions.Image = My.Resources.Resources.IconPriceCheck16
        Me.BtnRPPriceChange.Name = "BtnRPPriceChange"
        '
        'MnuRRRptSetting
        '
        Me.MnuRRRptSetting.Caption = "Settings"
        Me.MnuRRRptSetting.Id = 211
        Me.MnuRRRptSetting.ImageOptions.LargeImage = CType(resources.GetObject("MnuRRRptSetting.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRRRptSetting.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRRUSDeveloperSetting), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRRWidget)})
        Me.MnuRRRptSetting.Name = "MnuRRRptSetting"
        '
        'MnuRRUSDeveloperSetting
        '
        Me.MnuRRUSDeveloperSetting.Caption = "Developer"
        Me.MnuRRUSDeveloperSetting.Id = 221
        Me.MnuRRUSDeveloperSetting.ImageOptions.Image = CType(resources.GetObject("MnuRRUSDeveloperSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.MnuRRUSDeveloperSetting.ImageOptions.LargeImage = CType(resources.GetObject("MnuRRUSDeveloperSetting.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRRUSDeveloperSetting.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRRUSDataSourceSetting), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRRRptTypeSDF), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRRRptDataTrack)})
        Me.MnuRRUSDeveloperSetting.Name = "MnuRRUSDeveloperSetting"
        '
        'BtnRRUSDataSourceSetting
        '
        Me.BtnRRUSDataSourceSetting.Caption = "DataSource Setting"
        Me.BtnRRUSDataSourceSetting.Id = 220
        Me.BtnRRUSDataSourceSetting.ImageOptions.Image = CType(resources.GetObject("BtnRRUSDataSourceSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRRUSDataSourceSetting.ImageOptions.LargeImage = CType(resources.GetObject("BtnRRUSDataSourceSetting.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRRUSDataSourceSetting.Name = "BtnRRUSDataSourceSetting"
        '
        'BtnRRRptTypeSDF
        '
        Me.BtnRRRptTypeSDF.Caption = "Report Type"
        Me.BtnRRRptTypeSDF.Id = 214
        Me.BtnRRRptTypeSDF.ImageOptions.Image = CType(resources.GetObject("BtnRRRptTypeSDF.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRRRptTypeSDF.ImageOptions.LargeImage = CType(resources.GetObject("BtnRRRptTypeSDF.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRRRptTypeSDF.Name = "BtnRRRptTypeSDF"
        '
        'BtnRRRptDataTrack
        '
        Me.BtnRRRptDataTrack.Caption = "Report Data Dependency Track"
        Me.BtnRRRptDataTrack.Id = 229
        Me.BtnRRRptDataTrack.ImageOptions.Image = CType(resources.GetObject("BtnRRRptDataTrack.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRRRptDataTrack.ImageOptions.LargeImage = CType(resources.GetObject("BtnRRRptDataTrack.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRRRptDataTrack.Name = "BtnRRRptDataTrack"
        '
        'BtnRRWidget
        '
        Me.BtnRRWidget.Caption = "Widget"
        Me.BtnRRWidget.Id = 260
        Me.BtnRRWidget.ImageOptions.Image = CType(resources.GetObject("BtnRRWidget.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRRWidget.ImageOptions.LargeImage = CType(resources.GetObject("BtnRRWidget.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRRWidget.Name = "BtnRRWidget"
        '
        'BtnRRUserReport
        '
        Me.BtnRRUserReport.Caption = "User Report"
        Me.BtnRRUserReport.Id = 215
        Me.BtnRRUserReport.ImageOptions.LargeImage = My.Resources.Resources.UserReport
        Me.BtnRRUserReport.Name = "BtnRRUserReport"
        '
        'BtnRRUSSecurityControl
        '
        Me.BtnRRUSSecurityControl.Caption = "Security Control"
        Me.BtnRRUSSecurityControl.Id = 217
        Me.BtnRRUSSecurityControl.ImageOptions.Image = My.Resources.Resources.Fendaren_ReportTool
        Me.BtnRRUSSecurityControl.Name = "BtnRRUSSecurityControl"
        '
        'BtnRPGLCode
        '
        Me.BtnRPGLCode.Caption = "General GL Code"
        Me.BtnRPGLCode.Id = 219
        Me.BtnRPGLCode.ImageOptions.Image = My.Resources.Resources.Barcode
        Me.BtnRPGLCode.Name = "BtnRPGLCode"
        '
        'BtnRRUSParamSetting
        '
        Me.BtnRRUSParamSetting.Caption = "Parameter Setting"
        Me.BtnRRUSParamSetting.Id = 223
        Me.BtnRRUSParamSetting.ImageOptions.Image = My.Resources.Resources.Fendaren_ReportTool
        Me.BtnRRUSParamSetting.Name = "BtnRRUSParamSetting"
        '
        'MnuRPSetWiz
        '
        Me.MnuRPSetWiz.Caption = "Wizards"
        Me.MnuRPSetWiz.Id = 225
        Me.MnuRPSetWiz.ImageOptions.LargeImage = CType(resources.GetObject("MnuRPSetWiz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRPSetWiz.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysCompanyWiz), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysCP), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysGroup), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysFund), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysGenWiz), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGSTClientwizard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGSTRateWizard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPLimitScreen), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysReportAttWiz), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysSecWiz), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPVetoWizard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPStrategyWizard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBudgetWizard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFoUploadMapWizard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnRPGeneralStaticWizard, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEInvoiceCP), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPPrincipalWizard2), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFundCustTagWizard), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPMarginCatWizard)})
        Me.MnuRPSetWiz.Name = "MnuRPSetWiz"
        '
        'BtnRPGSTClientwizard
        '
        Me.BtnRPGSTClientwizard.Caption = "GST Client Wizard"
        Me.BtnRPGSTClientwizard.Id = 408
        Me.BtnRPGSTClientwizard.ImageOptions.Image = CType(resources.GetObject("BtnRPGSTClientwizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPGSTClientwizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPGSTClientwizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPGSTClientwizard.Name = "BtnRPGSTClientwizard"
        '
        'BtnRPGSTRateWizard
        '
        Me.BtnRPGSTRateWizard.Caption = "GST Rate Wizard"
        Me.BtnRPGSTRateWizard.Id = 404
        Me.BtnRPGSTRateWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPGSTRateWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPGSTRateWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPGSTRateWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPGSTRateWizard.Name = "BtnRPGSTRateWizard"
        '
        'BtnRPStrategyWizard
        '
        Me.BtnRPStrategyWizard.Caption = "Strategy Wizard"
        Me.BtnRPStrategyWizard.Id = 283
        Me.BtnRPStrategyWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPStrategyWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPStrategyWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPStrategyWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPStrategyWizard.Name = "BtnRPStrategyWizard"
        '
        'BtnRPBudgetWizard
        '
        Me.BtnRPBudgetWizard.Caption = "Budget Wizard"
        Me.BtnRPBudgetWizard.Id = 6
        Me.BtnRPBudgetWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPBudgetWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPBudgetWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPBudgetWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPBudgetWizard.Name = "BtnRPBudgetWizard"
        '
        'BtnRPFoUploadMapWizard
        '
        Me.BtnRPFoUploadMapWizard.Caption = "FO Upload Map Wizard"
        Me.BtnRPFoUploadMapWizard.Id = 86
        Me.BtnRPFoUploadMapWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPFoUploadMapWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPFoUploadMapWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPFoUploadMapWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPFoUploadMapWizard.Name = "BtnRPFoUploadMapWizard"
        Me.BtnRPFoUploadMapWizard.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        Me.BtnRPFoUploadMapWizard.VisibleInSearchMenu = False
        '
        'BtnRPGeneralStaticWizard
        '
        Me.BtnRPGeneralStaticWizard.Caption = "General Static Wizard"
        Me.BtnRPGeneralStaticWizard.Id = 89
        Me.BtnRPGeneralStaticWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPGeneralStaticWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPGeneralStaticWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPGeneralStaticWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPGeneralStaticWizard.Name = "BtnRPGeneralStaticWizard"
        '
        'BtnRPEInvoiceCP
        '
        Me.BtnRPEInvoiceCP.Caption = "E-Invoice Counter Party"
        Me.BtnRPEInvoiceCP.Id = 359
        Me.BtnRPEInvoiceCP.ImageOptions.Image = CType(resources.GetObject("BtnRPEInvoiceCP.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPEInvoiceCP.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPEInvoiceCP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPEInvoiceCP.Name = "BtnRPEInvoiceCP"
        '
        'BtnRPPrincipalWizard2
        '
        Me.BtnRPPrincipalWizard2.Caption = "Principal Wizard"
        Me.BtnRPPrincipalWizard2.Id = 360
        Me.BtnRPPrincipalWizard2.ImageOptions.Image = CType(resources.GetObject("BtnRPPrincipalWizard2.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPPrincipalWizard2.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPPrincipalWizard2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPPrincipalWizard2.Name = "BtnRPPrincipalWizard2"
        '
        'BtnRPFundCustTagWizard
        '
        Me.BtnRPFundCustTagWizard.Caption = "Fund Custodian Tagging Wizard"
        Me.BtnRPFundCustTagWizard.Id = 376
        Me.BtnRPFundCustTagWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPFundCustTagWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPFundCustTagWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPFundCustTagWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPFundCustTagWizard.Name = "BtnRPFundCustTagWizard"
        '
        'BtnRPMarginCatWizard
        '
        Me.BtnRPMarginCatWizard.Caption = "Margin Category Wizard"
        Me.BtnRPMarginCatWizard.Id = 384
        Me.BtnRPMarginCatWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPMarginCatWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPMarginCatWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPMarginCatWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPMarginCatWizard.Name = "BtnRPMarginCatWizard"
        '
        'BtnRsPrintBuy
        '
        Me.BtnRsPrintBuy.Caption = "BtnRsPrintBuy"
        Me.BtnRsPrintBuy.Id = 226
        Me.BtnRsPrintBuy.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintBuy.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintBuy.ImageOptions.LargeImage = CType(resources.GetObject("BtnRsPrintBuy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRsPrintBuy.Name = "BtnRsPrintBuy"
        Me.BtnRsPrintBuy.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BtnRsPrintSell
        '
        Me.BtnRsPrintSell.Caption = "BtnRsPrintSell"
        Me.BtnRsPrintSell.Id = 227
        Me.BtnRsPrintSell.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintSell.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintSell.Name = "BtnRsPrintSell"
        Me.BtnRsPrintSell.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BtnRCFundBankDetails
        '
        Me.BtnRCFundBankDetails.Caption = "Cash Flow Details"
        Me.BtnRCFundBankDetails.Id = 228
        Me.BtnRCFundBankDetails.ImageOptions.LargeImage = My.Resources.Resources.CashFlowDetails
        Me.BtnRCFundBankDetails.Name = "BtnRCFundBankDetails"
        '
        'BtnRRReportListSetting
        '
        Me.BtnRRReportListSetting.Caption = "Report Listing"
        Me.BtnRRReportListSetting.Id = 230
        Me.BtnRRReportListSetting.ImageOptions.Image = My.Resources.Resources.Fendaren_Report_Group
        Me.BtnRRReportListSetting.Name = "BtnRRReportListSetting"
        '
        'BtnRCReportPrinting
        '
        Me.BtnRCReportPrinting.Caption = "Money Market Report Printing"
        Me.BtnRCReportPrinting.Id = 231
        Me.BtnRCReportPrinting.ImageOptions.LargeImage = My.Resources.Resources.MoneyMarketPrinting
        Me.BtnRCReportPrinting.Name = "BtnRCReportPrinting"
        Me.BtnRCReportPrinting.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BtnRBConfirmationLetter
        '
        Me.BtnRBConfirmationLetter.Caption = "Bond Confirmation Letter"
        Me.BtnRBConfirmationLetter.Id = 234
        Me.BtnRBConfirmationLetter.ImageOptions.LargeImage = My.Resources.Resources.BondConfirmationLetter
        Me.BtnRBConfirmationLetter.Name = "BtnRBConfirmationLetter"
        '
        'BtnRPBankCharges
        '
        Me.BtnRPBankCharges.Caption = "Bank Charges"
        Me.BtnRPBankCharges.Id = 239
        Me.BtnRPBankCharges.ImageOptions.Image = My.Resources.Resources.CashBankCharges
        Me.BtnRPBankCharges.Name = "BtnRPBankCharges"
        '
        'BtnRsPrintBuyForeign
        '
        Me.BtnRsPrintBuyForeign.Caption = "BtnRsPrintBuyForeign"
        Me.BtnRsPrintBuyForeign.Id = 241
        Me.BtnRsPrintBuyForeign.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintBuyForeign.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintBuyForeign.Name = "BtnRsPrintBuyForeign"
        Me.BtnRsPrintBuyForeign.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BtnRsPrintSellForeign
        '
        Me.BtnRsPrintSellForeign.Caption = "BtnRsPrintSellForeign"
        Me.BtnRsPrintSellForeign.Id = 242
        Me.BtnRsPrintSellForeign.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintSellForeign.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintSellForeign.Name = "BtnRsPrintSellForeign"
        Me.BtnRsPrintSellForeign.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BtnRupExportFile
        '
        Me.BtnRupExportFile.Caption = "Export File"
        Me.BtnRupExportFile.Id = 245
        Me.BtnRupExportFile.ImageOptions.LargeImage = My.Resources.Resources.Excel
        Me.BtnRupExportFile.Name = "BtnRupExportFile"
        '
        'BtnRPChangePass
        '
        Me.BtnRPChangePass.Caption = "Change Password"
        Me.BtnRPChangePass.Description = "Change Password"
        Me.BtnRPChangePass.Id = 246
        Me.BtnRPChangePass.ImageOptions.Image = CType(resources.GetObject("BtnRPChangePass.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPChangePass.Name = "BtnRPChangePass"
        '
        'BtnRupACFundStrategy
        '
        Me.BtnRupACFundStrategy.Caption = "Fund Strategy"
        Me.BtnRupACFundStrategy.Id = 249
        Me.BtnRupACFundStrategy.ImageOptions.Image = My.Resources.Resources.FundStrategy
        Me.BtnRupACFundStrategy.Name = "BtnRupACFundStrategy"
        Me.BtnRupACFundStrategy.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "Test"
        Me.BarCheckItem1.Id = 257
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'MnuRRWidget
        '
        Me.MnuRRWidget.Caption = "Widget"
        Me.MnuRRWidget.Id = 258
        Me.MnuRRWidget.ImageOptions.Image = My.Resources.Resources.Fendaren_ReportTool
        Me.MnuRRWidget.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem2)})
        Me.MnuRRWidget.Name = "MnuRRWidget"
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.Caption = "BarCheckItem2"
        Me.BarCheckItem2.Id = 259
        Me.BarCheckItem2.Name = "BarCheckItem2"
        '
        'BtnRupChgSettDt
        '
        Me.BtnRupChgSettDt.Caption = "Settlement Date Change"
        Me.BtnRupChgSettDt.Id = 261
        Me.BtnRupChgSettDt.ImageOptions.LargeImage = My.Resources.Resources.SettlementDateChange
        Me.BtnRupChgSettDt.Name = "BtnRupChgSettDt"
        '
        'BtnBrileBexCuFundSdf
        '
        Me.BtnBrileBexCuFundSdf.Caption = "uFund SDF"
        Me.BtnBrileBexCuFundSdf.Id = 262
        Me.BtnBrileBexCuFundSdf.ImageOptions.Image = My.Resources.Resources.SODEOD
        Me.BtnBrileBexCuFundSdf.Name = "BtnBrileBexCuFundSdf"
        Me.BtnBrileBexCuFundSdf.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BtnRRExcelReport2
        '
        Me.BtnRRExcelReport2.Caption = "Excel Report 2"
        Me.BtnRRExcelReport2.Id = 267
        Me.BtnRRExcelReport2.ImageOptions.LargeImage = My.Resources.Resources.Excel2
        Me.BtnRRExcelReport2.Name = "BtnRRExcelReport2"
        '
        'BtnStockLiveQuote
        '
        Me.BtnStockLiveQuote.Caption = "Stock Live Quote"
        Me.BtnStockLiveQuote.Id = 268
        Me.BtnStockLiveQuote.ImageOptions.Image = My.Resources.Resources.Fendaren_Satelite
        Me.BtnStockLiveQuote.Name = "BtnStockLiveQuote"
        '
        'BtnRsPrintAllTran
        '
        Me.BtnRsPrintAllTran.Caption = "BtnRsPrintAllTran"
        Me.BtnRsPrintAllTran.Id = 270
        Me.BtnRsPrintAllTran.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintAllTran.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintAllTran.Name = "BtnRsPrintAllTran"
        Me.BtnRsPrintAllTran.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BtnRsFundView
        '
        Me.BtnRsFundView.Caption = "BtnRsFundView"
        Me.BtnRsFundView.Id = 271
        Me.BtnRsFundView.ImageOptions.LargeImage = My.Resources.Resources.FundView
        Me.BtnRsFundView.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.BtnRsFundView.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsFundView.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BtnRsFundView.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsFundView.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.BtnRsFundView.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsFundView.Name = "BtnRsFundView"
        '
        'BtnRsStockView
        '
        Me.BtnRsStockView.Caption = "BtnRsStockView"
        Me.BtnRsStockView.Id = 272
        Me.BtnRsStockView.ImageOptions.LargeImage = My.Resources.Resources.StockView
        Me.BtnRsStockView.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.BtnRsStockView.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsStockView.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BtnRsStockView.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsStockView.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.BtnRsStockView.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsStockView.Name = "BtnRsStockView"
        '
        'BtnRPLogout
        '
        Me.BtnRPLogout.Caption = "Logout"
        Me.BtnRPLogout.Description = "Logout from OnePortfolio"
        Me.BtnRPLogout.Id = 274
        Me.BtnRPLogout.ImageOptions.Image = CType(resources.GetObject("BtnRPLogout.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPLogout.Name = "BtnRPLogout"
        '
        'BtnRsOrderData
        '
        Me.BtnRsOrderData.Caption = "BtnRsOrderData"
        Me.BtnRsOrderData.Id = 275
        Me.BtnRsOrderData.ImageOptions.LargeImage = My.Resources.Resources.EquityOrderData
        Me.BtnRsOrderData.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.BtnRsOrderData.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsOrderData.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BtnRsOrderData.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsOrderData.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.BtnRsOrderData.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsOrderData.Name = "BtnRsOrderData"
        '
        'BtnRCMaturityAdjustment
        '
        Me.BtnRCMaturityAdjustment.Caption = "Settled Maturity Adjustment"
        Me.BtnRCMaturityAdjustment.Id = 277
        Me.BtnRCMaturityAdjustment.ImageOptions.LargeImage = My.Resources.Resources.CashSettlementMaturityAdjustment
        Me.BtnRCMaturityAdjustment.Name = "BtnRCMaturityAdjustment"
        '
        'BtnRPTranFOBatchTranUpload
        '
        Me.BtnRPTranFOBatchTranUpload.Caption = "Front Office Batch Transaction Upload"
        Me.BtnRPTranFOBatchTranUpload.Id = 278
        Me.BtnRPTranFOBatchTranUpload.ImageOptions.Image = My.Resources.Resources.Fendaren_Upload
        Me.BtnRPTranFOBatchTranUpload.Name = "BtnRPTranFOBatchTranUpload"
        '
        'BtnRPSetSysPermission
        '
        Me.BtnRPSetSysPermission.Caption = "Permission Management"
        Me.BtnRPSetSysPermission.Id = 284
        Me.BtnRPSetSysPermission.ImageOptions.Image = My.Resources.Resources.Fendaren_Permission
        Me.BtnRPSetSysPermission.Name = "BtnRPSetSysPermission"
        '
        'BtnRCProposeDeal
        '
        Me.BtnRCProposeDeal.Caption = "Propose Deal"
        Me.BtnRCProposeDeal.Id = 286
        Me.BtnRCProposeDeal.ImageOptions.LargeImage = My.Resources.Resources.CashProposeDeal
        Me.BtnRCProposeDeal.Name = "BtnRCProposeDeal"
        '
        'BtnRPInstruction
        '
        Me.BtnRPInstruction.Caption = "BtnRsInstruction"
        Me.BtnRPInstruction.Id = 287
        Me.BtnRPInstruction.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Instruction
        Me.BtnRPInstruction.Name = "BtnRPInstruction"
        '
        'BtnRuUTFOrder
        '
        Me.BtnRuUTFOrder.Caption = "UTF Order"
        Me.BtnRuUTFOrder.Id = 292
        Me.BtnRuUTFOrder.ImageOptions.LargeImage = My.Resources.Resources.EquityOrderAmendment
        Me.BtnRuUTFOrder.Name = "BtnRuUTFOrder"
        '
        'BtnRPFXOrder
        '
        Me.BtnRPFXOrder.Caption = "FX Order"
        Me.BtnRPFXOrder.Id = 294
        Me.BtnRPFXOrder.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_FX
        Me.BtnRPFXOrder.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_FX
        Me.BtnRPFXOrder.Name = "BtnRPFXOrder"
        ToolTipTitleItem1.Text = "FX Order"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Foreign Exchange Order"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnRPFXOrder.SuperTip = SuperToolTip1
        '
        'BtnRBBondOrder
        '
        Me.BtnRBBondOrder.Caption = "Bond Order"
        Me.BtnRBBondOrder.Id = 297
        Me.BtnRBBondOrder.ImageOptions.LargeImage = My.Resources.Resources.BondOrder
        Me.BtnRBBondOrder.Name = "BtnRBBondOrder"
        '
        'MnuRSPrint
        '
        Me.MnuRSPrint.Caption = "MnuRSPrint"
        Me.MnuRSPrint.Id = 299
        Me.MnuRSPrint.ImageOptions.LargeImage = My.Resources.Resources.EquityPrint
        Me.MnuRSPrint.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.MnuRSPrint.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRSPrint.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.MnuRSPrint.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRSPrint.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.MnuRSPrint.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MnuRSPrint.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRsSendDealInstruction), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRsGenerateBrokerConfirmation), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRsPrintAllByMng), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRsPrintConfirmation)})
        Me.MnuRSPrint.MenuAppearance.HeaderItemAppearance.Options.UseTextOptions = True
        Me.MnuRSPrint.MenuAppearance.HeaderItemAppearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MnuRSPrint.Name = "MnuRSPrint"
        '
        'BtnRsSendDealInstruction
        '
        Me.BtnRsSendDealInstruction.Caption = "BtnRsSendDealInstruction"
        Me.BtnRsSendDealInstruction.Id = 19
        Me.BtnRsSendDealInstruction.ImageOptions.Image = CType(resources.GetObject("BtnRsSendDealInstruction.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsSendDealInstruction.ImageOptions.LargeImage = CType(resources.GetObject("BtnRsSendDealInstruction.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRsSendDealInstruction.Name = "BtnRsSendDealInstruction"
        Me.BtnRsSendDealInstruction.Tag = "PMB"
        '
        'BtnRsGenerateBrokerConfirmation
        '
        Me.BtnRsGenerateBrokerConfirmation.Caption = "BtnRsGenerateBrokerConfirmation"
        Me.BtnRsGenerateBrokerConfirmation.Id = 61
        Me.BtnRsGenerateBrokerConfirmation.ImageOptions.Image = CType(resources.GetObject("BtnRsGenerateBrokerConfirmation.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsGenerateBrokerConfirmation.ImageOptions.LargeImage = CType(resources.GetObject("BtnRsGenerateBrokerConfirmation.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRsGenerateBrokerConfirmation.Name = "BtnRsGenerateBrokerConfirmation"
        Me.BtnRsGenerateBrokerConfirmation.Tag = "STMB"
        '
        'BtnRsPrintAllByMng
        '
        Me.BtnRsPrintAllByMng.Caption = "BtnRsPrintAllByMng"
        Me.BtnRsPrintAllByMng.Id = 20
        Me.BtnRsPrintAllByMng.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintAllByMng.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintAllByMng.ImageOptions.LargeImage = CType(resources.GetObject("BtnRsPrintAllByMng.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRsPrintAllByMng.Name = "BtnRsPrintAllByMng"
        Me.BtnRsPrintAllByMng.Tag = "PMB"
        '
        'BtnRsPrintConfirmation
        '
        Me.BtnRsPrintConfirmation.Caption = "BtnRsPrintConfirmation"
        Me.BtnRsPrintConfirmation.Id = 96
        Me.BtnRsPrintConfirmation.ImageOptions.Image = CType(resources.GetObject("BtnRsPrintConfirmation.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRsPrintConfirmation.ImageOptions.LargeImage = CType(resources.GetObject("BtnRsPrintConfirmation.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRsPrintConfirmation.Name = "BtnRsPrintConfirmation"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 300
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BtnRAStockCreationApproval
        '
        Me.BtnRAStockCreationApproval.Caption = "Stock Creation Approval"
        Me.BtnRAStockCreationApproval.Id = 302
        Me.BtnRAStockCreationApproval.ImageOptions.LargeImage = My.Resources.Resources.StockCreationAproval
        Me.BtnRAStockCreationApproval.Name = "BtnRAStockCreationApproval"
        ToolTipTitleItem2.Text = "Stock Creation Approval"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to View Stock Creation Approval Screen"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnRAStockCreationApproval.SuperTip = SuperToolTip2
        '
        'BtnRPDCIOrder
        '
        Me.BtnRPDCIOrder.Caption = "DCI Order"
        Me.BtnRPDCIOrder.Id = 304
        Me.BtnRPDCIOrder.ImageOptions.Image = My.Resources.Resources.Fendaren_DCI_Order
        Me.BtnRPDCIOrder.Name = "BtnRPDCIOrder"
        '
        'BtnRPBBondOrder
        '
        Me.BtnRPBBondOrder.Caption = "Bond Order"
        Me.BtnRPBBondOrder.Id = 306
        Me.BtnRPBBondOrder.Name = "BtnRPBBondOrder"
        '
        'BtnRPBBondTran
        '
        Me.BtnRPBBondTran.Caption = "Bond Transaction"
        Me.BtnRPBBondTran.Id = 307
        Me.BtnRPBBondTran.Name = "BtnRPBBondTran"
        '
        'BtnRPBLNKOrder
        '
        Me.BtnRPBLNKOrder.Caption = "Linked Note Order"
        Me.BtnRPBLNKOrder.Id = 308
        Me.BtnRPBLNKOrder.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_DCI_Order
        Me.BtnRPBLNKOrder.Name = "BtnRPBLNKOrder"
        '
        'BtnRPBLNKDealEntry
        '
        Me.BtnRPBLNKDealEntry.Caption = "Linked Note Deal Entry"
        Me.BtnRPBLNKDealEntry.Id = 309
        Me.BtnRPBLNKDealEntry.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_DCI_Order
        Me.BtnRPBLNKDealEntry.Name = "BtnRPBLNKDealEntry"
        '
        'BtnRPBEQTOrder
        '
        Me.BtnRPBEQTOrder.Caption = "EQT Order"
        Me.BtnRPBEQTOrder.Id = 310
        Me.BtnRPBEQTOrder.Name = "BtnRPBEQTOrder"
        '
        'BtnRPBEQTAllocation
        '
        Me.BtnRPBEQTAllocation.Caption = "EQT Allocation"
        Me.BtnRPBEQTAllocation.Id = 311
        Me.BtnRPBEQTAllocation.Name = "BtnRPBEQTAllocation"
        '
        'BtnRPBFXOrder
        '
        Me.BtnRPBFXOrder.Caption = "FX Order"
        Me.BtnRPBFXOrder.Id = 314
        Me.BtnRPBFXOrder.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_FX
        Me.BtnRPBFXOrder.Name = "BtnRPBFXOrder"
        '
        'BtnRPBFXDealEntry
        '
        Me.BtnRPBFXDealEntry.Caption = "FX Deal Entry"
        Me.BtnRPBFXDealEntry.Id = 315
        Me.BtnRPBFXDealEntry.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_FX
        Me.BtnRPBFXDealEntry.Name = "BtnRPBFXDealEntry"
        '
        'BtnRPBBondCancel
        '
        Me.BtnRPBBondCancel.Caption = "Bond Cancel Transaction"
        Me.BtnRPBBondCancel.Id = 316
        Me.BtnRPBBondCancel.Name = "BtnRPBBondCancel"
        '
        'BtnRPBBondConfirmationLetter
        '
        Me.BtnRPBBondConfirmationLetter.Caption = "Bond Confirmation letter"
        Me.BtnRPBBondConfirmationLetter.Id = 317
        Me.BtnRPBBondConfirmationLetter.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Report_Creator
        Me.BtnRPBBondConfirmationLetter.Name = "BtnRPBBondConfirmationLetter"
        '
        'BtnRPBEQTCancelTran
        '
        Me.BtnRPBEQTCancelTran.Caption = "EQT Cancel Transaction"
        Me.BtnRPBEQTCancelTran.Id = 318
        Me.BtnRPBEQTCancelTran.Name = "BtnRPBEQTCancelTran"
        '
        'BtnRPBEQTConfirmationLetter
        '
        Me.BtnRPBEQTConfirmationLetter.Caption = "EQT Print Confirmation"
        Me.BtnRPBEQTConfirmationLetter.Id = 319
        Me.BtnRPBEQTConfirmationLetter.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Print
        Me.BtnRPBEQTConfirmationLetter.Name = "BtnRPBEQTConfirmationLetter"
        '
        'BtnRPBUtiDashBoard
        '
        Me.BtnRPBUtiDashBoard.Caption = "Dash Board"
        Me.BtnRPBUtiDashBoard.Id = 320
        Me.BtnRPBUtiDashBoard.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_DashBoard
        Me.BtnRPBUtiDashBoard.Name = "BtnRPBUtiDashBoard"
        '
        'btnRPBTradingLoss
        '
        Me.btnRPBTradingLoss.Caption = "Trading Loss Input"
        Me.btnRPBTradingLoss.Id = 321
        Me.btnRPBTradingLoss.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_ProposeDeal
        Me.btnRPBTradingLoss.Name = "btnRPBTradingLoss"
        '
        'btnRPBTrdLossApproval
        '
        Me.btnRPBTrdLossApproval.Caption = "Trading Loss Approval"
        Me.btnRPBTrdLossApproval.Id = 323
        Me.btnRPBTrdLossApproval.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_ProposeDeal
        Me.btnRPBTrdLossApproval.Name = "btnRPBTrdLossApproval"
        '
        'BtnRPBDISOrder
        '
        Me.BtnRPBDISOrder.Caption = "Discreationar Order"
        Me.BtnRPBDISOrder.Id = 325
        Me.BtnRPBDISOrder.Name = "BtnRPBDISOrder"
        '
        'BtnRPBDISAllocation
        '
        Me.BtnRPBDISAllocation.Caption = "Discreationar Allocation"
        Me.BtnRPBDISAllocation.Id = 326
        Me.BtnRPBDISAllocation.Name = "BtnRPBDISAllocation"
        '
        'BtnRPBDISBlotter
        '
        Me.BtnRPBDISBlotter.Caption = "Discreationar Blotter"
        Me.BtnRPBDISBlotter.Id = 327
        Me.BtnRPBDISBlotter.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_DashBoard
        Me.BtnRPBDISBlotter.Name = "BtnRPBDISBlotter"
        '
        'BtnRPIRSFixing
        '
        Me.BtnRPIRSFixing.Caption = "Interest Rate Swap Fixing"
        Me.BtnRPIRSFixing.Id = 333
        Me.BtnRPIRSFixing.ImageOptions.Image = My.Resources.Resources.DerivativeInterestFix
        Me.BtnRPIRSFixing.Name = "BtnRPIRSFixing"
        '
        'BtnRDFWDAllocation
        '
        Me.BtnRDFWDAllocation.Caption = "Currency Forward Allocation"
        Me.BtnRDFWDAllocation.Id = 335
        Me.BtnRDFWDAllocation.ImageOptions.LargeImage = My.Resources.Resources.DerivativeCurrency
        Me.BtnRDFWDAllocation.Name = "BtnRDFWDAllocation"
        '
        'BtnRDLNKOrder
        '
        Me.BtnRDLNKOrder.Caption = "Linked Note Order"
        Me.BtnRDLNKOrder.Id = 336
        Me.BtnRDLNKOrder.ImageOptions.LargeImage = My.Resources.Resources.DerivativeInterest
        Me.BtnRDLNKOrder.Name = "BtnRDLNKOrder"
        '
        'BtnRDLNKAllocation
        '
        Me.BtnRDLNKAllocation.Caption = "Linked Note Allocation"
        Me.BtnRDLNKAllocation.Id = 337
        Me.BtnRDLNKAllocation.ImageOptions.LargeImage = My.Resources.Resources.DerivativeInterestFix
        Me.BtnRDLNKAllocation.Name = "BtnRDLNKAllocation"
        '
        'BtnRLApplication
        '
        Me.BtnRLApplication.Caption = "Application"
        Me.BtnRLApplication.Id = 338
        Me.BtnRLApplication.ImageOptions.LargeImage = My.Resources.Resources.PropertyList
        Me.BtnRLApplication.Name = "BtnRLApplication"
        '
        'MnuRLSetting
        '
        Me.MnuRLSetting.Caption = "Setting"
        Me.MnuRLSetting.Id = 341
        Me.MnuRLSetting.ImageOptions.LargeImage = My.Resources.Resources.Setting
        Me.MnuRLSetting.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRLBorrower), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRLSecAgent)})
        Me.MnuRLSetting.Name = "MnuRLSetting"
        '
        'BtnRLBorrower
        '
        Me.BtnRLBorrower.Caption = "Borrower"
        Me.BtnRLBorrower.Id = 342
        Me.BtnRLBorrower.ImageOptions.Image = CType(resources.GetObject("BtnRLBorrower.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRLBorrower.ImageOptions.LargeImage = CType(resources.GetObject("BtnRLBorrower.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRLBorrower.Name = "BtnRLBorrower"
        '
        'BtnRLSecAgent
        '
        Me.BtnRLSecAgent.Caption = "Security Agent"
        Me.BtnRLSecAgent.Id = 343
        Me.BtnRLSecAgent.ImageOptions.Image = CType(resources.GetObject("BtnRLSecAgent.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRLSecAgent.Name = "BtnRLSecAgent"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "BarSubItem1"
        Me.BarSubItem1.Id = 344
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BtnRPSuspendedUserReport
        '
        Me.BtnRPSuspendedUserReport.Caption = "Suspended"
        Me.BtnRPSuspendedUserReport.Id = 355
        Me.BtnRPSuspendedUserReport.Name = "BtnRPSuspendedUserReport"
        '
        'BtnRPDormantUserReport
        '
        Me.BtnRPDormantUserReport.Caption = "Dormant"
        Me.BtnRPDormantUserReport.Id = 356
        Me.BtnRPDormantUserReport.Name = "BtnRPDormantUserReport"
        '
        'BtnRSBLTran
        '
        Me.BtnRSBLTran.Caption = "Lending | Borrowing Transaction"
        Me.BtnRSBLTran.Id = 360
        Me.BtnRSBLTran.ImageOptions.LargeImage = My.Resources.Resources.SecurityLending
        Me.BtnRSBLTran.Name = "BtnRSBLTran"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "BarButtonItem9"
        Me.BarButtonItem9.Id = 361
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "BarButtonItem10"
        Me.BarButtonItem10.Id = 364
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BtnRBFundView
        '
        Me.BtnRBFundView.Caption = "BtnRBFundView"
        Me.BtnRBFundView.Id = 368
        Me.BtnRBFundView.ImageOptions.LargeImage = My.Resources.Resources.FundView
        Me.BtnRBFundView.Name = "BtnRBFundView"
        '
        'BtnRCFundView
        '
        Me.BtnRCFundView.Caption = "BtnRCFundView"
        Me.BtnRCFundView.Id = 369
        Me.BtnRCFundView.ImageOptions.LargeImage = My.Resources.Resources.FundView
        Me.BtnRCFundView.Name = "BtnRCFundView"
        '
        'BtnRFFXOrder
        '
        Me.BtnRFFXOrder.Caption = "FX Order"
        Me.BtnRFFXOrder.Id = 371
        Me.BtnRFFXOrder.ImageOptions.LargeImage = My.Resources.Resources.CashReservationTransaction
        Me.BtnRFFXOrder.Name = "BtnRFFXOrder"
        '
        'BtnRFFXDealEntry
        '
        Me.BtnRFFXDealEntry.Caption = "FX Deal Entry"
        Me.BtnRFFXDealEntry.Id = 373
        Me.BtnRFFXDealEntry.ImageOptions.LargeImage = My.Resources.Resources.CashDeal
        Me.BtnRFFXDealEntry.Name = "BtnRFFXDealEntry"
        '
        'BSTHelp
        '
        Me.BSTHelp.Id = 374
        Me.BSTHelp.ImageOptions.SvgImage = CType(resources.GetObject("BSTHelp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BSTHelp.Name = "BSTHelp"
        '
        'BtnRsBrokerView
        '
        Me.BtnRsBrokerView.Caption = "BtnRsBrokerView"
        Me.BtnRsBrokerView.Id = 377
        Me.BtnRsBrokerView.ImageOptions.LargeImage = My.Resources.Resources.BrokerView
        Me.BtnRsBrokerView.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.BtnRsBrokerView.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsBrokerView.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BtnRsBrokerView.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsBrokerView.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.BtnRsBrokerView.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRsBrokerView.Name = "BtnRsBrokerView"
        '
        'BtnRLApproval
        '
        Me.BtnRLApproval.Caption = "Approval"
        Me.BtnRLApproval.Id = 379
        Me.BtnRLApproval.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Approval
        Me.BtnRLApproval.Name = "BtnRLApproval"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "BarButtonItem11"
        Me.BarButtonItem11.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonItem11.Id = 380
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "BarButtonItem12"
        Me.BarButtonItem12.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonItem12.Id = 381
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "BarButtonItem13"
        Me.BarButtonItem13.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonItem13.Id = 382
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BtnRLTransaction
        '
        Me.BtnRLTransaction.Caption = "Transaction"
        Me.BtnRLTransaction.Id = 383
        Me.BtnRLTransaction.ImageOptions.LargeImage = My.Resources.Resources.CashRepoUpliftment
        Me.BtnRLTransaction.Name = "BtnRLTransaction"
        '
        'BtnRLProjSchedule
        '
        Me.BtnRLProjSchedule.Caption = "Projected Schedule"
        Me.BtnRLProjSchedule.Id = 384
        Me.BtnRLProjSchedule.ImageOptions.LargeImage = My.Resources.Resources.Calendar
        Me.BtnRLProjSchedule.Name = "BtnRLProjSchedule"
        '
        'BtnRPCorpEvtMgmt
        '
        Me.BtnRPCorpEvtMgmt.Caption = "Corporate Event Management"
        Me.BtnRPCorpEvtMgmt.Id = 385
        Me.BtnRPCorpEvtMgmt.ImageOptions.Image = My.Resources.Resources.EquityManagement
        Me.BtnRPCorpEvtMgmt.Name = "BtnRPCorpEvtMgmt"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "BarButtonItem14"
        Me.BarButtonItem14.Id = 387
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BtnRPROBuySell
        '
        Me.BtnRPROBuySell.Caption = "Buy | Sell"
        Me.BtnRPROBuySell.Id = 389
        Me.BtnRPROBuySell.ImageOptions.LargeImage = My.Resources.Resources.BuySell
        Me.BtnRPROBuySell.ItemAppearance.Hovered.Options.UseTextOptions = True
        Me.BtnRPROBuySell.ItemAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRPROBuySell.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BtnRPROBuySell.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRPROBuySell.ItemAppearance.Pressed.Options.UseTextOptions = True
        Me.BtnRPROBuySell.ItemAppearance.Pressed.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRPROBuySell.Name = "BtnRPROBuySell"
        '
        'BtnRPRORent
        '
        Me.BtnRPRORent.Caption = "Rent"
        Me.BtnRPRORent.Id = 390
        Me.BtnRPRORent.ImageOptions.LargeImage = My.Resources.Resources.Rent1
        Me.BtnRPRORent.Name = "BtnRPRORent"
        '
        'BtnRPROPayment
        '
        Me.BtnRPROPayment.Caption = "Expenses Payment"
        Me.BtnRPROPayment.Id = 391

    End Sub

End Class
