Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOnePortFolioMain))
        RpgRPBBond.ItemLinks.Add(BtnRPBBondConfirmationLetter)
        RpgRPBBond.Name = "RpgRPBBond"
        RpgRPBBond.Text = "BOND"
        RpgRPBLNK.AllowTextClipping = False
        RpgRPBLNK.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPBLNK.ItemLinks.Add(BtnRPBLNKOrder)
        RpgRPBLNK.ItemLinks.Add(BtnRPBLNKDealEntry)
        RpgRPBLNK.Name = "RpgRPBLNK"
        RpgRPBLNK.Text = "LINKED NOTE"
        RpgRPBFX.AllowTextClipping = False
        RpgRPBFX.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPBFX.ItemLinks.Add(BtnRPBFXOrder)
        RpgRPBFX.ItemLinks.Add(BtnRPBFXDealEntry)
        RpgRPBFX.Name = "RpgRPBFX"
        RpgRPBFX.Text = "FX"
        RpgRPBDiscreationary.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPBDiscreationary.ItemLinks.Add(BtnRPBDISBlotter)
        RpgRPBDiscreationary.ItemLinks.Add(BtnRPBDISOrder)
        RpgRPBDiscreationary.ItemLinks.Add(BtnRPBDISAllocation)
        RpgRPBDiscreationary.Name = "RpgRPBDiscreationary"
        RpgRPBDiscreationary.Text = "DISCREATIONARY"
        RpgRPBEQT.AllowTextClipping = False
        RpgRPBEQT.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPBEQT.ItemLinks.Add(BtnRPBEQTOrder)
        RpgRPBEQT.ItemLinks.Add(BtnRPBEQTAllocation)
        RpgRPBEQT.ItemLinks.Add(BtnRPBEQTCancelTran)
        RpgRPBEQT.ItemLinks.Add(BtnRPBEQTConfirmationLetter)
        RpgRPBEQT.Name = "RpgRPBEQT"
        RpgRPBEQT.Text = "EQUITY"
        rpgRPBTL.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        rpgRPBTL.ItemLinks.Add(btnRPBTradingLoss)
        rpgRPBTL.ItemLinks.Add(btnRPBTrdLossApproval)
        rpgRPBTL.Name = "rpgRPBTL"
        rpgRPBTL.Text = "TRADING LOSS"
        RpgRPBUtilities.AllowTextClipping = False
        RpgRPBUtilities.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPBUtilities.ItemLinks.Add(BtnRPBUtiDashBoard)
        RpgRPBUtilities.Name = "RpgRPBUtilities"
        RpgRPBUtilities.Text = "UTILITIES"
        RpgRPBUtilities.Visible = False
        RibPageRadarProperty.Appearance.Options.UseFont = True
        RibPageRadarProperty.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {RpgRPROTransactions, RpgRPROReports, RpgRPROSDF})
        RibPageRadarProperty.Name = "RibPageRadarProperty"
        RibPageRadarProperty.Text = "PROPERTY"
        RpgRPROTransactions.AllowTextClipping = False
        RpgRPROTransactions.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPROTransactions.ItemLinks.Add(BtnRPROBuySell)
        RpgRPROTransactions.ItemLinks.Add(BtnRPRORent)
        RpgRPROTransactions.ItemLinks.Add(BtnRPROPayment)
        RpgRPROTransactions.Name = "RpgRPROTransactions"
        RpgRPROTransactions.Text = "Transactions"
        RpgRPROReports.AllowTextClipping = False
        RpgRPROReports.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPROReports.ItemLinks.Add(BtnRPROValuation)
        RpgRPROReports.ItemLinks.Add(BtnRPROProListReport)
        RpgRPROReports.Name = "RpgRPROReports"
        RpgRPROReports.Text = "Valuation | Reports"
        RpgRPROSDF.AllowTextClipping = False
        RpgRPROSDF.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RpgRPROSDF.ItemLinks.Add(BtnRPROSDFProperty)
        RpgRPROSDF.ItemLinks.Add(BtnRPROSDFParcel)
        RpgRPROSDF.ItemLinks.Add(BtnRPROSDFExpenses)
        RpgRPROSDF.ItemLinks.Add(BtnRPROSDFTenant)
        RpgRPROSDF.Name = "RpgRPROSDF"
        RpgRPROSDF.Text = "Static SDF"
        RibPageRadarAgency.Appearance.Options.UseFont = True
        RibPageRadarAgency.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {RpgRAGProcess, RpgRAGLodgement, RpgRAGPayment, RpgRAGSDF})
        RibPageRadarAgency.Name = "RibPageRadarAgency"
        RibPageRadarAgency.Text = "AGENCY"
        RpgRAGProcess.ItemLinks.Add(BtnRAGCommEntry)
        RpgRAGProcess.ItemLinks.Add(BtnRAGAgentProcess)
        RpgRAGProcess.ItemLinks.Add(BtnRAGRollProcess)
        RpgRAGProcess.Name = "RpgRAGProcess"
        RpgRAGProcess.Text = "Process"
        RpgRAGLodgement.ItemLinks.Add(BtnRAGLodCovenant)
        RpgRAGLodgement.ItemLinks.Add(BtnRAGLodgement)
        RpgRAGLodgement.Name = "RpgRAGLodgement"
        RpgRAGLodgement.Text = "Lodgement"
        RpgRAGPayment.ItemLinks.Add(BtnRAGAgentPayment)
        RpgRAGPayment.ItemLinks.Add(BtnRAGAgentPaymentFile)
        RpgRAGPayment.Name = "RpgRAGPayment"
        RpgRAGPayment.Text = "Payment"
        RpgRAGSDF.ItemLinks.Add(BtnRAGAgentListing)
        RpgRAGSDF.ItemLinks.Add(BtnRPAgentWiz)
        RpgRAGSDF.ItemLinks.Add(MnuRAGSDF)
        RpgRAGSDF.Name = "RpgRAGSDF"
        RpgRAGSDF.Text = "Listing | Settings"
        RibbonStatusBar.Location = New System.Drawing.Point(0, 753)
        RibbonStatusBar.Margin = New System.Windows.Forms.Padding(5, 15, 5, 15)
        RibbonStatusBar.Name = "RibbonStatusBar"
        RibbonStatusBar.Ribbon = RibbonControl
        RibbonStatusBar.Size = New System.Drawing.Size(1507, 28)
        RibbonStatusBar.Visible = False
        RibbonPageGroup3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RibbonPageGroup3.ItemLinks.Add(BtnRsOrderMultiFund)
        RibbonPageGroup3.ItemLinks.Add(BtnRsOrderAmend)
        RibbonPageGroup3.Name = "RibbonPageGroup3"
        RibbonPageGroup3.Text = "Order"
        RibbonPageGroup4.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        RibbonPageGroup4.ItemLinks.Add(BtnRsOrderMultiFund)
        RibbonPageGroup4.ItemLinks.Add(BtnRsOrderAmend)
        RibbonPageGroup4.Name = "RibbonPageGroup4"
        RibbonPageGroup4.Text = "Order"
        BarButtonItem4.Caption = "Bond Transaction"
        BarButtonItem4.Id = 133
        BarButtonItem4.ImageOptions.LargeImage = Global.ObreRo.My.Resources.Resources.Fendaren_Default
        BarButtonItem4.Name = "BarButtonItem4"
        BtnRsPrintBroker.Caption = "Print Broker Confirmation"
        BtnRsPrintBroker.Id = 109
        BtnRsPrintBroker.ImageOptions.LargeImage = Global.ObreRo.My.Resources.Resources.Fendaren_Default
        BtnRsPrintBroker.Name = "BtnRsPrintBroker"
        BarButtonItem6.Caption = "Cancel Transaction"
        BarButtonItem6.Id = 139
        BarButtonItem6.ImageOptions.LargeImage = Global.ObreRo.My.Resources.Resources.Fendaren_Default
        BarButtonItem6.Name = "BarButtonItem6"
        BarButtonItem7.Caption = "Omnibus Placement"
        BarButtonItem7.Id = 177
        BarButtonItem7.Name = "BarButtonItem7"
        BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        BarStaticItem2.Caption = "QuickFix Online"
        BarStaticItem2.Id = 281
        BarStaticItem2.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Online
        BarStaticItem2.Name = "BarStaticItem2"
        BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        TimerRefresh.Interval = 30000
        BarButtonItem17.Caption = "Bond Confirmation Letter"
        BarButtonItem17.Id = 234
        BarButtonItem17.ImageOptions.LargeImage = Global.ObreRo.My.Resources.Resources.BondConfirmationLetter
        BarButtonItem17.Name = "BarButtonItem17"
        AlertNotification.AllowHotTrack = False
        AlertNotification.AutoHeight = True
        BtnRAAMLRulesCombination.Caption = "AML Rules Combination"
        BtnRAAMLRulesCombination.Id = 396
        BtnRAAMLRulesCombination.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Setting
        BtnRAAMLRulesCombination.ImageOptions.LargeImage = Global.ObreRo.My.Resources.Resources.Setting
        BtnRAAMLRulesCombination.Name = "BtnRAAMLRulesCombination"
        AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1507, 781)
        Controls.Add(RibbonStatusBar)
        Controls.Add(RibbonControl)
        FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.[Default]
        IconOptions.Icon = CType(resources.GetObject("FormOnePortFolioMain.IconOptions.Icon"), System.Drawing.Icon)
        IsMdiContainer = True
        Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Name = "FormOnePortFolioMain"
        Ribbon = RibbonControl
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        StatusBar = RibbonStatusBar
        Text = "OnePortfolio"
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
