Partial Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingRec))
        Dim StateIndicator1 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator2 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator3 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator4 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator5 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator6 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator7 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator8 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator9 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator10 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator11 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator12 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator13 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator14 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator15 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator16 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator17 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator18 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator19 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator20 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator21 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator22 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator23 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator24 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator25 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator26 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator27 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator28 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator29 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator30 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator31 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator32 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator33 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator34 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator35 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Dim StateIndicator36 As DevExpress.XtraGauges.Core.Model.IndicatorState = New DevExpress.XtraGauges.Core.Model.IndicatorState()
        Me.gccPriceChange = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.lblGAV = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnitInCirculation = New DevExpress.XtraEditors.LabelControl()
        Me.lblBuyPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LabelUnitInCirculation = New DevExpress.XtraEditors.LabelControl()
        Me.LabelNAV = New DevExpress.XtraEditors.LabelControl()
        Me.LabelGAV = New DevExpress.XtraEditors.LabelControl()
        Me.TabParamExp = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl6 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl7 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridInv = New DevExpress.XtraGrid.GridControl()
        Me.GridViewInv = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.GridUnit = New DevExpress.XtraGrid.GridControl()
        Me.GridViewUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridCF = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCF = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.Grid4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridFee = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.Grid5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.TabChecking = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridCheckZero = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCheckZero = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MemoEditRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.SplitContainerControl4 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.Grid1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridCheckZeroAll = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCheckZeroAll = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.TabMultiClass = New DevExpress.XtraTab.XtraTabPage()
        Me.GridMultiClass = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMultiClass = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblBaseUnitPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseUnitPriceValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseFundName = New DevExpress.XtraEditors.LabelControl()
        Me.TabUPMCCur = New DevExpress.XtraTab.XtraTabPage()
        Me.GridUPMCCur = New DevExpress.XtraGrid.GridControl()
        Me.gvUPMCCur = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gcMCCurDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccBuyPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSellPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccNAV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccTotalUnitsBF = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccNewUnits = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccTotalUnits = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUnitRatio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUnitsCreated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUnitsRedeem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUnitsReInvest = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUnitsBonus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.grpUPFundRecord = New DevExpress.XtraEditors.GroupControl()
        Me.lblSellPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LabelSellPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LabelC6CheckVal = New DevExpress.XtraEditors.LabelControl()
        Me.lblC6CheckVal = New DevExpress.XtraEditors.LabelControl()
        Me.LblMCR = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMCR = New DevExpress.XtraEditors.LabelControl()
        Me.LabelC5CheckBFTB = New DevExpress.XtraEditors.LabelControl()
        Me.LabelC4CheckZeroAll = New DevExpress.XtraEditors.LabelControl()
        Me.LabelC3CheckBSPL = New DevExpress.XtraEditors.LabelControl()
        Me.LabelC2CheckBSvsGAV = New DevExpress.XtraEditors.LabelControl()
        Me.LabelC1CheckZero = New DevExpress.XtraEditors.LabelControl()
        Me.LabelProfitMovement = New DevExpress.XtraEditors.LabelControl()
        Me.lblProfitMovement = New DevExpress.XtraEditors.LabelControl()
        Me.lblC5CheckBFTB = New DevExpress.XtraEditors.LabelControl()
        Me.lblC4CheckZeroAll = New DevExpress.XtraEditors.LabelControl()
        Me.lblC3CheckBSPL = New DevExpress.XtraEditors.LabelControl()
        Me.lblC2CheckBSvsGAV = New DevExpress.XtraEditors.LabelControl()
        Me.lblC1CheckZero = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundName = New DevExpress.XtraEditors.LabelControl()
        Me.lblPriceChgPerc = New DevExpress.XtraEditors.LabelControl()
        Me.lblPriceChg = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBoxPrice = New System.Windows.Forms.PictureBox()
        Me.BtnReceivables = New DevExpress.XtraEditors.SimpleButton()
        Me.GaugeControl2 = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.StateIndicatorGauge4 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge()
        Me.StateIndicatorComponent4 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent()
        Me.lblNAV = New DevExpress.XtraEditors.LabelControl()
        Me.StateIndicatorComponent6 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent()
        Me.StateIndicatorGauge3 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge()
        Me.StateIndicatorComponent3 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent()
        Me.StateIndicatorGauge2 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge()
        Me.StateIndicatorComponent2 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent()
        Me.StateIndicatorGauge1 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge()
        Me.StateIndicatorComponent1 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent()
        Me.DigitalGauge2 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent2 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.DigitalGauge3 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent3 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.DigitalGauge1 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalGauge4 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent4 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.DigitalGauge5 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent5 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.DigitalBackgroundLayerComponent6 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.StateIndicatorComponent5 = New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblFeeRemarks = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TabParamExp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabParamExp.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.SplitContainerControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl6.SuspendLayout()
        CType(Me.SplitContainerControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl7.SuspendLayout()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.Grid4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabChecking.SuspendLayout()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.GridCheckZero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCheckZero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl4.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCheckZeroAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCheckZeroAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMultiClass.SuspendLayout()
        CType(Me.GridMultiClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMultiClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.TabUPMCCur.SuspendLayout()
        CType(Me.GridUPMCCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUPMCCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUPFundRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUPFundRecord.SuspendLayout()
        CType(Me.PictureBoxPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorGauge4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorComponent4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorGauge3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorGauge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalGauge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalGauge3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalGauge4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalGauge5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateIndicatorComponent5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccPriceChange
        '
        Me.gccPriceChange.Caption = "gccPriceChange"
        Me.gccPriceChange.DisplayFormat.FormatString = "n6"
        Me.gccPriceChange.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPriceChange.FieldName = "PriceChange"
        Me.gccPriceChange.MinWidth = 23
        Me.gccPriceChange.Name = "gccPriceChange"
        Me.gccPriceChange.Visible = True
        Me.gccPriceChange.Width = 87
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(103, 215)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 61)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(37, 109)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'lblGAV
        '
        Me.lblGAV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGAV.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblGAV.Appearance.Options.UseFont = True
        Me.lblGAV.Appearance.Options.UseForeColor = True
        Me.lblGAV.Location = New System.Drawing.Point(442, 55)
        Me.lblGAV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblGAV.Name = "lblGAV"
        Me.lblGAV.Size = New System.Drawing.Size(51, 18)
        Me.lblGAV.TabIndex = 10
        Me.lblGAV.Text = "lblGAV"
        '
        'lblUnitInCirculation
        '
        Me.lblUnitInCirculation.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitInCirculation.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblUnitInCirculation.Appearance.Options.UseFont = True
        Me.lblUnitInCirculation.Appearance.Options.UseForeColor = True
        Me.lblUnitInCirculation.Location = New System.Drawing.Point(442, 122)
        Me.lblUnitInCirculation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUnitInCirculation.Name = "lblUnitInCirculation"
        Me.lblUnitInCirculation.Size = New System.Drawing.Size(148, 18)
        Me.lblUnitInCirculation.TabIndex = 9
        Me.lblUnitInCirculation.Text = "lblUnitInCirculation"
        '
        'lblBuyPrice
        '
        Me.lblBuyPrice.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuyPrice.Appearance.ForeColor = System.Drawing.Color.SkyBlue
        Me.lblBuyPrice.Appearance.Options.UseFont = True
        Me.lblBuyPrice.Appearance.Options.UseForeColor = True
        Me.lblBuyPrice.Location = New System.Drawing.Point(71, 73)
        Me.lblBuyPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBuyPrice.Name = "lblBuyPrice"
        Me.lblBuyPrice.Size = New System.Drawing.Size(175, 48)
        ToolTipTitleItem1.Text = "Buy Price"
        ToolTipItem1.Appearance.Image = My.Resources.Resources.Fendaren_UP_P
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = My.Resources.Resources.Fendaren_UP_P
        ToolTipItem1.LeftIndent = 6
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.lblBuyPrice.SuperTip = SuperToolTip1
        Me.lblBuyPrice.TabIndex = 6
        Me.lblBuyPrice.Text = "lblBuyPrice"
        '
        'LabelUnitInCirculation
        '
        Me.LabelUnitInCirculation.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelUnitInCirculation.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelUnitInCirculation.Appearance.Options.UseFont = True
        Me.LabelUnitInCirculation.Appearance.Options.UseForeColor = True
        Me.LabelUnitInCirculation.Location = New System.Drawing.Point(442, 96)
        Me.LabelUnitInCirculation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelUnitInCirculation.Name = "LabelUnitInCirculation"
        Me.LabelUnitInCirculation.Size = New System.Drawing.Size(146, 20)
        Me.LabelUnitInCirculation.TabIndex = 5
        Me.LabelUnitInCirculation.Text = "LabelUnitInCirculation"
        '
        'LabelNAV
        '
        Me.LabelNAV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelNAV.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelNAV.Appearance.Options.UseFont = True
        Me.LabelNAV.Appearance.Options.UseForeColor = True
        Me.LabelNAV.Location = New System.Drawing.Point(603, 30)
        Me.LabelNAV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelNAV.Name = "LabelNAV"
        Me.LabelNAV.Size = New System.Drawing.Size(66, 20)
        Me.LabelNAV.TabIndex = 4
        Me.LabelNAV.Text = "LabelNAV"
        '
        'LabelGAV
        '
        Me.LabelGAV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGAV.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelGAV.Appearance.Options.UseFont = True
        Me.LabelGAV.Appearance.Options.UseForeColor = True
        Me.LabelGAV.Location = New System.Drawing.Point(442, 30)
        Me.LabelGAV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelGAV.Name = "LabelGAV"
        Me.LabelGAV.Size = New System.Drawing.Size(65, 20)
        Me.LabelGAV.TabIndex = 3
        Me.LabelGAV.Text = "LabelGAV"
        '
        'TabParamExp
        '
        Me.TabParamExp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabParamExp.Location = New System.Drawing.Point(0, 182)
        Me.TabParamExp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabParamExp.Name = "TabParamExp"
        Me.TabParamExp.SelectedTabPage = Me.XtraTabPage1
        Me.TabParamExp.Size = New System.Drawing.Size(1189, 715)
        Me.TabParamExp.TabIndex = 0
        Me.TabParamExp.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.TabChecking, Me.TabMultiClass, Me.TabUPMCCur})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SplitContainerControl6)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1187, 687)
        Me.XtraTabPage1.Text = "XtraTabPage1"
        '
        'SplitContainerControl6
        '
        Me.SplitContainerControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl6.Name = "SplitContainerControl6"
        '
        'SplitContainerControl6.Panel1
        '
        Me.SplitContainerControl6.Panel1.Controls.Add(Me.SplitContainerControl7)
        Me.SplitContainerControl6.Panel1.Text = "Panel1"
        '
        'SplitContainerControl6.Panel2
        '
        Me.SplitContainerControl6.Panel2.Controls.Add(Me.GridCF)
        Me.SplitContainerControl6.Panel2.Text = "Panel2"
        Me.SplitContainerControl6.Size = New System.Drawing.Size(1187, 687)
        Me.SplitContainerControl6.SplitterPosition = 558
        Me.SplitContainerControl6.TabIndex = 7
        Me.SplitContainerControl6.Text = "SplitContainerControl6"
        '
        'SplitContainerControl7
        '
        Me.SplitContainerControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl7.Horizontal = False
        Me.SplitContainerControl7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl7.Name = "SplitContainerControl7"
        '
        'SplitContainerControl7.Panel1
        '
        Me.SplitContainerControl7.Panel1.Controls.Add(Me.GridInv)
        Me.SplitContainerControl7.Panel1.Text = "Panel1"
        '
        'SplitContainerControl7.Panel2
        '
        Me.SplitContainerControl7.Panel2.Controls.Add(Me.GridUnit)
        Me.SplitContainerControl7.Panel2.Text = "Panel2"
        Me.SplitContainerControl7.Size = New System.Drawing.Size(558, 687)
        Me.SplitContainerControl7.SplitterPosition = 292
        Me.SplitContainerControl7.TabIndex = 0
        Me.SplitContainerControl7.Text = "SplitContainerControl7"
        '
        'GridInv
        '
        Me.GridInv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridInv.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridInv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridInv.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridInv.Location = New System.Drawing.Point(0, 0)
        Me.GridInv.MainView = Me.GridViewInv
        Me.GridInv.Margin = New System.Windows.Forms.Padding(0)
        Me.GridInv.Name = "GridInv"
        Me.GridInv.Size = New System.Drawing.Size(558, 292)
        Me.GridInv.TabIndex = 7
        Me.GridInv.ToolTipController = Me.ToolTipController1
        Me.GridInv.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewInv})
        '
        'GridViewInv
        '
        Me.GridViewInv.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1})
        Me.GridViewInv.DetailHeight = 431
        Me.GridViewInv.GridControl = Me.GridInv
        Me.GridViewInv.Name = "GridViewInv"
        Me.GridViewInv.OptionsBehavior.Editable = False
        Me.GridViewInv.OptionsCustomization.AllowGroup = False
        Me.GridViewInv.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewInv.OptionsView.ColumnAutoWidth = False
        Me.GridViewInv.OptionsView.ShowFooter = True
        Me.GridViewInv.OptionsView.ShowGroupPanel = False
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "BandedGridColumn1"
        Me.BandedGridColumn1.MinWidth = 23
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 87
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AllowHtmlText = True
        '
        'GridUnit
        '
        Me.GridUnit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUnit.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridUnit.Location = New System.Drawing.Point(0, 0)
        Me.GridUnit.MainView = Me.GridViewUnit
        Me.GridUnit.Margin = New System.Windows.Forms.Padding(0)
        Me.GridUnit.Name = "GridUnit"
        Me.GridUnit.Size = New System.Drawing.Size(558, 383)
        Me.GridUnit.TabIndex = 10
        Me.GridUnit.ToolTipController = Me.ToolTipController1
        Me.GridUnit.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewUnit})
        '
        'GridViewUnit
        '
        Me.GridViewUnit.DetailHeight = 431
        Me.GridViewUnit.GridControl = Me.GridUnit
        Me.GridViewUnit.Name = "GridViewUnit"
        Me.GridViewUnit.OptionsBehavior.Editable = False
        Me.GridViewUnit.OptionsCustomization.AllowGroup = False
        Me.GridViewUnit.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewUnit.OptionsView.ColumnAutoWidth = False
        Me.GridViewUnit.OptionsView.ShowGroupPanel = False
        '
        'GridCF
        '
        Me.GridCF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridCF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCF.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCF.Location = New System.Drawing.Point(0, 0)
        Me.GridCF.MainView = Me.GridViewCF
        Me.GridCF.Margin = New System.Windows.Forms.Padding(0)
        Me.GridCF.Name = "GridCF"
        Me.GridCF.Size = New System.Drawing.Size(617, 687)
        Me.GridCF.TabIndex = 10
        Me.GridCF.ToolTipController = Me.ToolTipController1
        Me.GridCF.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCF})
        '
        'GridViewCF
        '
        Me.GridViewCF.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn2})
        Me.GridViewCF.DetailHeight = 431
        Me.GridViewCF.GridControl = Me.GridCF
        Me.GridViewCF.Name = "GridViewCF"
        Me.GridViewCF.OptionsBehavior.Editable = False
        Me.GridViewCF.OptionsCustomization.AllowGroup = False
        Me.GridViewCF.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewCF.OptionsView.ColumnAutoWidth = False
        Me.GridViewCF.OptionsView.ShowGroupPanel = False
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "BandedGridColumn2"
        Me.BandedGridColumn2.MinWidth = 23
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 87
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1187, 687)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FireScrollEventOnMouseWheel = True
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.Grid4)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridFee)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.Grid5)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1187, 687)
        Me.SplitContainerControl1.SplitterPosition = 685
        Me.SplitContainerControl1.TabIndex = 6
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'Grid4
        '
        Me.Grid4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Grid4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid4.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Grid4.Location = New System.Drawing.Point(0, 413)
        Me.Grid4.MainView = Me.GridView4
        Me.Grid4.Margin = New System.Windows.Forms.Padding(0)
        Me.Grid4.Name = "Grid4"
        Me.Grid4.Size = New System.Drawing.Size(685, 274)
        Me.Grid4.TabIndex = 9
        Me.Grid4.ToolTipController = Me.ToolTipController1
        Me.Grid4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.DetailHeight = 431
        Me.GridView4.GridControl = Me.Grid4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsDetail.EnableDetailToolTip = True
        Me.GridView4.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridFee
        '
        Me.GridFee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridFee.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridFee.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridFee.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridFee.Location = New System.Drawing.Point(0, 0)
        Me.GridFee.MainView = Me.GridViewFee
        Me.GridFee.Margin = New System.Windows.Forms.Padding(0)
        Me.GridFee.Name = "GridFee"
        Me.GridFee.Size = New System.Drawing.Size(685, 388)
        Me.GridFee.TabIndex = 11
        Me.GridFee.ToolTipController = Me.ToolTipController1
        Me.GridFee.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFee})
        '
        'GridViewFee
        '
        Me.GridViewFee.DetailHeight = 431
        Me.GridViewFee.GridControl = Me.GridFee
        Me.GridViewFee.Name = "GridViewFee"
        Me.GridViewFee.OptionsBehavior.Editable = False
        Me.GridViewFee.OptionsCustomization.AllowGroup = False
        Me.GridViewFee.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewFee.OptionsView.ColumnAutoWidth = False
        Me.GridViewFee.OptionsView.ShowFooter = True
        Me.GridViewFee.OptionsView.ShowGroupPanel = False
        '
        'Grid5
        '
        Me.Grid5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Grid5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid5.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Grid5.Location = New System.Drawing.Point(0, 0)
        Me.Grid5.MainView = Me.GridView5
        Me.Grid5.Margin = New System.Windows.Forms.Padding(0)
        Me.Grid5.Name = "Grid5"
        Me.Grid5.Size = New System.Drawing.Size(490, 687)
        Me.Grid5.TabIndex = 10
        Me.Grid5.ToolTipController = Me.ToolTipController1
        Me.Grid5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.DetailHeight = 431
        Me.GridView5.GridControl = Me.Grid5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsCustomization.AllowGroup = False
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'TabChecking
        '
        Me.TabChecking.Controls.Add(Me.SplitContainerControl3)
        Me.TabChecking.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabChecking.Name = "TabChecking"
        Me.TabChecking.Size = New System.Drawing.Size(1187, 687)
        Me.TabChecking.Text = "TabChecking"
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.SplitContainerControl4)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(1187, 687)
        Me.SplitContainerControl3.SplitterPosition = 499
        Me.SplitContainerControl3.TabIndex = 0
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GridCheckZero)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(499, 687)
        Me.SplitContainerControl2.SplitterPosition = 459
        Me.SplitContainerControl2.TabIndex = 1
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'GridCheckZero
        '
        Me.GridCheckZero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridCheckZero.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridCheckZero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCheckZero.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCheckZero.Location = New System.Drawing.Point(0, 0)
        Me.GridCheckZero.MainView = Me.GridViewCheckZero
        Me.GridCheckZero.Margin = New System.Windows.Forms.Padding(0)
        Me.GridCheckZero.Name = "GridCheckZero"
        Me.GridCheckZero.Size = New System.Drawing.Size(499, 459)
        Me.GridCheckZero.TabIndex = 11
        Me.GridCheckZero.ToolTipController = Me.ToolTipController1
        Me.GridCheckZero.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCheckZero})
        '
        'GridViewCheckZero
        '
        Me.GridViewCheckZero.DetailHeight = 431
        Me.GridViewCheckZero.GridControl = Me.GridCheckZero
        Me.GridViewCheckZero.Name = "GridViewCheckZero"
        Me.GridViewCheckZero.OptionsBehavior.Editable = False
        Me.GridViewCheckZero.OptionsCustomization.AllowGroup = False
        Me.GridViewCheckZero.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewCheckZero.OptionsView.ColumnAutoWidth = False
        Me.GridViewCheckZero.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.MemoEditRemarks)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(499, 216)
        Me.PanelControl1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Remarks"
        '
        'MemoEditRemarks
        '
        Me.MemoEditRemarks.Location = New System.Drawing.Point(75, 12)
        Me.MemoEditRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoEditRemarks.Name = "MemoEditRemarks"
        Me.MemoEditRemarks.Size = New System.Drawing.Size(405, 175)
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.Fendaren_Logo
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.ImageOptions.Image = My.Resources.Resources.Fendaren_Logo
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Enter additional comments for this Unit Pricing. Kindly please press TAB when fin" &
    "ished."
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Example Software Ltd"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.MemoEditRemarks.SuperTip = SuperToolTip2
        Me.MemoEditRemarks.TabIndex = 0
        '
        'SplitContainerControl4
        '
        Me.SplitContainerControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl4.Horizontal = False
        Me.SplitContainerControl4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl4.Name = "SplitContainerControl4"
        '
        'SplitContainerControl4.Panel1
        '
        Me.SplitContainerControl4.Panel1.Controls.Add(Me.Grid1)
        Me.SplitContainerControl4.Panel1.Text = "Panel1"
        '
        'SplitContainerControl4.Panel2
        '
        Me.SplitContainerControl4.Panel2.Controls.Add(Me.GridCheckZeroAll)
        Me.SplitContainerControl4.Panel2.Text = "Panel2"
        Me.SplitContainerControl4.Size = New System.Drawing.Size(676, 687)
        Me.SplitContainerControl4.SplitterPosition = 334
        Me.SplitContainerControl4.TabIndex = 1
        Me.SplitContainerControl4.Text = "SplitContainerControl4"
        '
        'Grid1
        '
        Me.Grid1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.MainView = Me.GridView1
        Me.Grid1.Margin = New System.Windows.Forms.Padding(0)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(676, 334)
        Me.Grid1.TabIndex = 15
        Me.Grid1.ToolTipController = Me.ToolTipController1
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.Grid1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridCheckZeroAll
        '
        Me.GridCheckZeroAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridCheckZeroAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCheckZeroAll.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCheckZeroAll.Location = New System.Drawing.Point(0, 0)
        Me.GridCheckZeroAll.MainView = Me.GridViewCheckZeroAll
        Me.GridCheckZeroAll.Margin = New System.Windows.Forms.Padding(0)
        Me.GridCheckZeroAll.Name = "GridCheckZeroAll"
        Me.GridCheckZeroAll.Size = New System.Drawing.Size(676, 341)
        Me.GridCheckZeroAll.TabIndex = 10
        Me.GridCheckZeroAll.ToolTipController = Me.ToolTipController1
        Me.GridCheckZeroAll.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCheckZeroAll})
        '
        'GridViewCheckZeroAll
        '
        Me.GridViewCheckZeroAll.DetailHeight = 431
        Me.GridViewCheckZeroAll.GridControl = Me.GridCheckZeroAll
        Me.GridViewCheckZeroAll.Name = "GridViewCheckZeroAll"
        Me.GridViewCheckZeroAll.OptionsBehavior.Editable = False
        Me.GridViewCheckZeroAll.OptionsCustomization.AllowGroup = False
        Me.GridViewCheckZeroAll.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewCheckZeroAll.OptionsView.ColumnAutoWidth = False
        Me.GridViewCheckZeroAll.OptionsView.ShowGroupPanel = False
        '
        'TabMultiClass
        '
        Me.TabMultiClass.Controls.Add(Me.GridMultiClass)
        Me.TabMultiClass.Controls.Add(Me.PanelControl2)
        Me.TabMultiClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabMultiClass.Name = "TabMultiClass"
        Me.TabMultiClass.PageVisible = False
        Me.TabMultiClass.Size = New System.Drawing.Size(1187, 687)
        Me.TabMultiClass.Text = "TabMultiClass"
        '
        'GridMultiClass
        '
        Me.GridMultiClass.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridMultiClass.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridMultiClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMultiClass.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridMultiClass.Location = New System.Drawing.Point(0, 79)
        Me.GridMultiClass.MainView = Me.GridViewMultiClass
        Me.GridMultiClass.Margin = New System.Windows.Forms.Padding(0)
        Me.GridMultiClass.Name = "GridMultiClass"
        Me.GridMultiClass.Size = New System.Drawing.Size(1187, 608)
        Me.GridMultiClass.TabIndex = 8
        Me.GridMultiClass.ToolTipController = Me.ToolTipController1
        Me.GridMultiClass.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMultiClass})
        '
        'GridViewMultiClass
        '
        Me.GridViewMultiClass.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn3})
        Me.GridViewMultiClass.DetailHeight = 431
        Me.GridViewMultiClass.GridControl = Me.GridMultiClass
        Me.GridViewMultiClass.Name = "GridViewMultiClass"
        Me.GridViewMultiClass.OptionsBehavior.Editable = False
        Me.GridViewMultiClass.OptionsCustomization.AllowGroup = False
        Me.GridViewMultiClass.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewMultiClass.OptionsView.ColumnAutoWidth = False
        Me.GridViewMultiClass.OptionsView.ShowGroupPanel = False
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.Caption = "BandedGridColumn1"
        Me.BandedGridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn3.MinWidth = 23
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.Visible = True
        Me.BandedGridColumn3.Width = 87
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblBaseUnitPrice)
        Me.PanelControl2.Controls.Add(Me.lblBaseUnitPriceValue)
        Me.PanelControl2.Controls.Add(Me.lblBaseFund)
        Me.PanelControl2.Controls.Add(Me.lblBaseFundName)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1187, 79)
        Me.PanelControl2.TabIndex = 0
        '
        'lblBaseUnitPrice
        '
        Me.lblBaseUnitPrice.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBaseUnitPrice.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblBaseUnitPrice.Appearance.Options.UseFont = True
        Me.lblBaseUnitPrice.Appearance.Options.UseForeColor = True
        Me.lblBaseUnitPrice.Location = New System.Drawing.Point(29, 48)
        Me.lblBaseUnitPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseUnitPrice.Name = "lblBaseUnitPrice"
        Me.lblBaseUnitPrice.Size = New System.Drawing.Size(90, 16)
        Me.lblBaseUnitPrice.TabIndex = 27
        Me.lblBaseUnitPrice.Text = "lblBaseUnitPrice"
        '
        'lblBaseUnitPriceValue
        '
        Me.lblBaseUnitPriceValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBaseUnitPriceValue.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblBaseUnitPriceValue.Appearance.Options.UseFont = True
        Me.lblBaseUnitPriceValue.Appearance.Options.UseForeColor = True
        Me.lblBaseUnitPriceValue.Location = New System.Drawing.Point(138, 48)
        Me.lblBaseUnitPriceValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseUnitPriceValue.Name = "lblBaseUnitPriceValue"
        Me.lblBaseUnitPriceValue.Size = New System.Drawing.Size(138, 16)
        Me.lblBaseUnitPriceValue.TabIndex = 26
        Me.lblBaseUnitPriceValue.Text = "lblBaseUnitPriceValue"
        '
        'lblBaseFund
        '
        Me.lblBaseFund.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBaseFund.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblBaseFund.Appearance.Options.UseFont = True
        Me.lblBaseFund.Appearance.Options.UseForeColor = True
        Me.lblBaseFund.Location = New System.Drawing.Point(29, 25)
        Me.lblBaseFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseFund.Name = "lblBaseFund"
        Me.lblBaseFund.Size = New System.Drawing.Size(68, 16)
        Me.lblBaseFund.TabIndex = 25
        Me.lblBaseFund.Text = "lblBaseFund"
        '
        'lblBaseFundName
        '
        Me.lblBaseFundName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBaseFundName.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblBaseFundName.Appearance.Options.UseFont = True
        Me.lblBaseFundName.Appearance.Options.UseForeColor = True
        Me.lblBaseFundName.Location = New System.Drawing.Point(138, 25)
        Me.lblBaseFundName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBaseFundName.Name = "lblBaseFundName"
        Me.lblBaseFundName.Size = New System.Drawing.Size(110, 16)
        Me.lblBaseFundName.TabIndex = 24
        Me.lblBaseFundName.Text = "lblBaseFundName"
        '
        'TabUPMCCur
        '
        Me.TabUPMCCur.Controls.Add(Me.GridUPMCCur)
        Me.TabUPMCCur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabUPMCCur.Name = "TabUPMCCur"
        Me.TabUPMCCur.PageVisible = False
        Me.TabUPMCCur.Size = New System.Drawing.Size(1187, 687)
        Me.TabUPMCCur.Text = "TabUPMCCur"
        '
        'GridUPMCCur
        '
        Me.GridUPMCCur.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridUPMCCur.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridUPMCCur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUPMCCur.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridUPMCCur.Location = New System.Drawing.Point(0, 0)
        Me.GridUPMCCur.MainView = Me.gvUPMCCur
        Me.GridUPMCCur.Margin = New System.Windows.Forms.Padding(0)
        Me.GridUPMCCur.Name = "GridUPMCCur"
        Me.GridUPMCCur.Size = New System.Drawing.Size(1187, 687)
        Me.GridUPMCCur.TabIndex = 10
        Me.GridUPMCCur.ToolTipController = Me.ToolTipController1
        Me.GridUPMCCur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUPMCCur})
        '
        'gvUPMCCur
        '
        Me.gvUPMCCur.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gcMCCurDetails})
        Me.gvUPMCCur.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccFundCode, Me.gccCurrency, Me.gccBuyPrice, Me.gccSellPrice, Me.gccPriceChange, Me.gccNAV, Me.gccTotalUnits, Me.gccUnitRatio, Me.gccExchgRate, Me.gccNewUnits, Me.gccTotalUnitsBF, Me.gccUnitsCreated, Me.gccUnitsRedeem, Me.gccUnitsReInvest, Me.gccUnitsBonus})
        Me.gvUPMCCur.DetailHeight = 431
        Me.gvUPMCCur.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccPriceChange
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = 0.0R
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.MediumSeaGreen
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gccPriceChange
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Greater
        StyleFormatCondition2.Value1 = 0.0R
        Me.gvUPMCCur.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.gvUPMCCur.GridControl = Me.GridUPMCCur
        Me.gvUPMCCur.Name = "gvUPMCCur"
        Me.gvUPMCCur.OptionsBehavior.Editable = False
        Me.gvUPMCCur.OptionsCustomization.AllowGroup = False
        Me.gvUPMCCur.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvUPMCCur.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvUPMCCur.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvUPMCCur.OptionsView.ShowGroupPanel = False
        '
        'gcMCCurDetails
        '
        Me.gcMCCurDetails.Caption = "gcMCCurDetails"
        Me.gcMCCurDetails.Columns.Add(Me.gccFundCode)
        Me.gcMCCurDetails.Columns.Add(Me.gccCurrency)
        Me.gcMCCurDetails.Columns.Add(Me.gccBuyPrice)
        Me.gcMCCurDetails.Columns.Add(Me.gccSellPrice)
        Me.gcMCCurDetails.Columns.Add(Me.gccPriceChange)
        Me.gcMCCurDetails.Columns.Add(Me.gccNAV)
        Me.gcMCCurDetails.Columns.Add(Me.gccTotalUnitsBF)
        Me.gcMCCurDetails.Columns.Add(Me.gccNewUnits)
        Me.gcMCCurDetails.Columns.Add(Me.gccTotalUnits)
        Me.gcMCCurDetails.Columns.Add(Me.gccUnitRatio)
        Me.gcMCCurDetails.Columns.Add(Me.gccExchgRate)
        Me.gcMCCurDetails.MinWidth = 12
        Me.gcMCCurDetails.Name = "gcMCCurDetails"
        Me.gcMCCurDetails.VisibleIndex = 0
        Me.gcMCCurDetails.Width = 870
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.Width = 87
        '
        'gccCurrency
        '
        Me.gccCurrency.Caption = "gccCurrency"
        Me.gccCurrency.FieldName = "qCurrencyCode"
        Me.gccCurrency.MinWidth = 23
        Me.gccCurrency.Name = "gccCurrency"
        Me.gccCurrency.Visible = True
        Me.gccCurrency.Width = 87
        '
        'gccBuyPrice
        '
        Me.gccBuyPrice.AppearanceCell.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gccBuyPrice.AppearanceCell.Options.UseForeColor = True
        Me.gccBuyPrice.Caption = "gccBuyPrice"
        Me.gccBuyPrice.DisplayFormat.FormatString = "f6"
        Me.gccBuyPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBuyPrice.FieldName = "BuyPrice"
        Me.gccBuyPrice.MinWidth = 23
        Me.gccBuyPrice.Name = "gccBuyPrice"
        Me.gccBuyPrice.Visible = True
        Me.gccBuyPrice.Width = 87
        '
        'gccSellPrice
        '
        Me.gccSellPrice.AppearanceCell.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gccSellPrice.AppearanceCell.Options.UseForeColor = True
        Me.gccSellPrice.Caption = "gccSellPrice"
        Me.gccSellPrice.DisplayFormat.FormatString = "f6"
        Me.gccSellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSellPrice.FieldName = "SellPrice"
        Me.gccSellPrice.MinWidth = 23
        Me.gccSellPrice.Name = "gccSellPrice"
        Me.gccSellPrice.Visible = True
        Me.gccSellPrice.Width = 87
        '
        'gccNAV
        '
        Me.gccNAV.Caption = "gccNAV"
        Me.gccNAV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNAV.FieldName = "NAV"
        Me.gccNAV.MinWidth = 23
        Me.gccNAV.Name = "gccNAV"
        Me.gccNAV.Width = 87
        '
        'gccTotalUnitsBF
        '
        Me.gccTotalUnitsBF.Caption = "gccTotalUnitsBF"
        Me.gccTotalUnitsBF.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTotalUnitsBF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotalUnitsBF.FieldName = "TotalUnitsBF"
        Me.gccTotalUnitsBF.MinWidth = 23
        Me.gccTotalUnitsBF.Name = "gccTotalUnitsBF"
        Me.gccTotalUnitsBF.Visible = True
        Me.gccTotalUnitsBF.Width = 87
        '
        'gccNewUnits
        '
        Me.gccNewUnits.Caption = "gccNewUnits"
        Me.gccNewUnits.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNewUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewUnits.FieldName = "gccNewUnits"
        Me.gccNewUnits.MinWidth = 23
        Me.gccNewUnits.Name = "gccNewUnits"
        Me.gccNewUnits.UnboundExpression = "[UnitsBonus] + [UnitsCreated] + [UnitsRedeem] + [UnitsReInvest]"
        Me.gccNewUnits.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.gccNewUnits.Visible = True
        Me.gccNewUnits.Width = 87
        '
        'gccTotalUnits
        '
        Me.gccTotalUnits.Caption = "gccTotalUnits"
        Me.gccTotalUnits.DisplayFormat.FormatString = "n2"
        Me.gccTotalUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotalUnits.FieldName = "TotalUnits"
        Me.gccTotalUnits.MinWidth = 23
        Me.gccTotalUnits.Name = "gccTotalUnits"
        Me.gccTotalUnits.Visible = True
        Me.gccTotalUnits.Width = 87
        '
        'gccUnitRatio
        '
        Me.gccUnitRatio.Caption = "gccUnitRatio"
        Me.gccUnitRatio.FieldName = "UnitRatio"
        Me.gccUnitRatio.MinWidth = 23
        Me.gccUnitRatio.Name = "gccUnitRatio"
        Me.gccUnitRatio.Visible = True
        Me.gccUnitRatio.Width = 87
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRate"
        Me.gccExchgRate.MinWidth = 23
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.Width = 87
        '
        'gccUnitsCreated
        '
        Me.gccUnitsCreated.Caption = "gccUnitsCreated"
        Me.gccUnitsCreated.FieldName = "UnitsCreated"
        Me.gccUnitsCreated.MinWidth = 23
        Me.gccUnitsCreated.Name = "gccUnitsCreated"
        Me.gccUnitsCreated.Visible = True
        Me.gccUnitsCreated.Width = 87
        '
        'gccUnitsRedeem
        '
        Me.gccUnitsRedeem.Caption = "gccUnitsRedeem"
        Me.gccUnitsRedeem.FieldName = "UnitsRedeem"
        Me.gccUnitsRedeem.MinWidth = 23
        Me.gccUnitsRedeem.Name = "gccUnitsRedeem"
        Me.gccUnitsRedeem.Visible = True
        Me.gccUnitsRedeem.Width = 87
        '
        'gccUnitsReInvest
        '
        Me.gccUnitsReInvest.Caption = "gccUnitsReInvest"
        Me.gccUnitsReInvest.FieldName = "UnitsReInvest"
        Me.gccUnitsReInvest.MinWidth = 23
        Me.gccUnitsReInvest.Name = "gccUnitsReInvest"
        Me.gccUnitsReInvest.Visible = True
        Me.gccUnitsReInvest.Width = 87
        '
        'gccUnitsBonus
        '
        Me.gccUnitsBonus.Caption = "gccUnitsBonus"
        Me.gccUnitsBonus.FieldName = "UnitsBonus"
        Me.gccUnitsBonus.MinWidth = 23
        Me.gccUnitsBonus.Name = "gccUnitsBonus"
        Me.gccUnitsBonus.Visible = True
        Me.gccUnitsBonus.Width = 87
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LbTitle.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LbTitle.Location = New System.Drawing.Point(24, 25)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(59, 30)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "Title"
        '
        'grpUPFundRecord
        '
        Me.grpUPFundRecord.Controls.Add(Me.lblSellPrice)
        Me.grpUPFundRecord.Controls.Add(Me.LabelSellPrice)
        Me.grpUPFundRecord.Controls.Add(Me.LabelC6CheckVal)
        Me.grpUPFundRecord.Controls.Add(Me.lblC6CheckVal)
        Me.grpUPFundRecord.Controls.Add(Me.LblMCR)
        Me.grpUPFundRecord.Controls.Add(Me.LabelMCR)
        Me.grpUPFundRecord.Controls.Add(Me.LabelC5CheckBFTB)
        Me.grpUPFundRecord.Controls.Add(Me.LabelC4CheckZeroAll)
        Me.grpUPFundRecord.Controls.Add(Me.LabelC3CheckBSPL)
        Me.grpUPFundRecord.Controls.Add(Me.LabelC2CheckBSvsGAV)
        Me.grpUPFundRecord.Controls.Add(Me.LabelC1CheckZero)
        Me.grpUPFundRecord.Controls.Add(Me.LabelProfitMovement)
        Me.grpUPFundRecord.Controls.Add(Me.lblProfitMovement)
        Me.grpUPFundRecord.Controls.Add(Me.lblC5CheckBFTB)
        Me.grpUPFundRecord.Controls.Add(Me.lblC4CheckZeroAll)
        Me.grpUPFundRecord.Controls.Add(Me.lblC3CheckBSPL)
        Me.grpUPFundRecord.Controls.Add(Me.lblC2CheckBSvsGAV)
        Me.grpUPFundRecord.Controls.Add(Me.lblC1CheckZero)
        Me.grpUPFundRecord.Controls.Add(Me.lblFundName)
        Me.grpUPFundRecord.Controls.Add(Me.lblPriceChgPerc)
        Me.grpUPFundRecord.Controls.Add(Me.lblPriceChg)
        Me.grpUPFundRecord.Controls.Add(Me.PictureBoxPrice)
        Me.grpUPFundRecord.Controls.Add(Me.LbTitle)
        Me.grpUPFundRecord.Controls.Add(Me.BtnReceivables)
        Me.grpUPFundRecord.Controls.Add(Me.GaugeControl2)
        Me.grpUPFundRecord.Controls.Add(Me.lblNAV)
        Me.grpUPFundRecord.Controls.Add(Me.LabelGAV)
        Me.grpUPFundRecord.Controls.Add(Me.lblGAV)
        Me.grpUPFundRecord.Controls.Add(Me.LabelNAV)
        Me.grpUPFundRecord.Controls.Add(Me.lblUnitInCirculation)
        Me.grpUPFundRecord.Controls.Add(Me.LabelUnitInCirculation)
        Me.grpUPFundRecord.Controls.Add(Me.lblBuyPrice)
        Me.grpUPFundRecord.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpUPFundRecord.Location = New System.Drawing.Point(0, 0)
        Me.grpUPFundRecord.LookAndFeel.SkinName = "Office 2013"
        Me.grpUPFundRecord.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpUPFundRecord.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpUPFundRecord.Name = "grpUPFundRecord"
        Me.grpUPFundRecord.Size = New System.Drawing.Size(1189, 182)
        Me.grpUPFundRecord.TabIndex = 13
        Me.grpUPFundRecord.Text = "grpUPFundRecord"
        '
        'lblSellPrice
        '
        Me.lblSellPrice.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSellPrice.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSellPrice.Appearance.Options.UseFont = True
        Me.lblSellPrice.Appearance.Options.UseForeColor = True
        Me.lblSellPrice.Location = New System.Drawing.Point(111, 129)
        Me.lblSellPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSellPrice.Name = "lblSellPrice"
        Me.lblSellPrice.Size = New System.Drawing.Size(87, 18)
        Me.lblSellPrice.TabIndex = 41
        Me.lblSellPrice.Text = "lblSellPrice"
        '
        'LabelSellPrice
        '
        Me.LabelSellPrice.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSellPrice.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelSellPrice.Appearance.Options.UseFont = True
        Me.LabelSellPrice.Appearance.Options.UseForeColor = True
        Me.LabelSellPrice.Location = New System.Drawing.Point(30, 129)
        Me.LabelSellPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelSellPrice.Name = "LabelSellPrice"
        Me.LabelSellPrice.Size = New System.Drawing.Size(95, 20)
        Me.LabelSellPrice.TabIndex = 40
        Me.LabelSellPrice.Text = "LabelSellPrice"
        '
        'LabelC6CheckVal
        '
        Me.LabelC6CheckVal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelC6CheckVal.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelC6CheckVal.Appearance.Options.UseFont = True
        Me.LabelC6CheckVal.Appearance.Options.UseForeColor = True
        Me.LabelC6CheckVal.Location = New System.Drawing.Point(787, 154)
        Me.LabelC6CheckVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelC6CheckVal.Name = "LabelC6CheckVal"
        Me.LabelC6CheckVal.Size = New System.Drawing.Size(113, 20)
        Me.LabelC6CheckVal.TabIndex = 39
        Me.LabelC6CheckVal.Text = "LabelC6CheckVal"
        '
        'lblC6CheckVal
        '
        Me.lblC6CheckVal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC6CheckVal.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblC6CheckVal.Appearance.Options.UseFont = True
        Me.lblC6CheckVal.Appearance.Options.UseForeColor = True
        Me.lblC6CheckVal.Location = New System.Drawing.Point(939, 154)
        Me.lblC6CheckVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblC6CheckVal.Name = "lblC6CheckVal"
        Me.lblC6CheckVal.Size = New System.Drawing.Size(108, 18)
        Me.lblC6CheckVal.TabIndex = 38
        Me.lblC6CheckVal.Text = "lblC6CheckVal"
        '
        'LblMCR
        '
        Me.LblMCR.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMCR.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblMCR.Appearance.Options.UseFont = True
        Me.LblMCR.Appearance.Options.UseForeColor = True
        Me.LblMCR.Location = New System.Drawing.Point(524, 153)
        Me.LblMCR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblMCR.Name = "LblMCR"
        Me.LblMCR.Size = New System.Drawing.Size(58, 18)
        Me.LblMCR.TabIndex = 37
        Me.LblMCR.Text = "LblMCR"
        Me.LblMCR.Visible = False
        '
        'LabelMCR
        '
        Me.LabelMCR.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMCR.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelMCR.Appearance.Options.UseFont = True
        Me.LabelMCR.Appearance.Options.UseForeColor = True
        Me.LabelMCR.Location = New System.Drawing.Point(442, 153)
        Me.LabelMCR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelMCR.Name = "LabelMCR"
        Me.LabelMCR.Size = New System.Drawing.Size(67, 20)
        Me.LabelMCR.TabIndex = 36
        Me.LabelMCR.Text = "LabelMCR"
        Me.LabelMCR.Visible = False
        '
        'LabelC5CheckBFTB
        '
        Me.LabelC5CheckBFTB.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelC5CheckBFTB.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelC5CheckBFTB.Appearance.Options.UseFont = True
        Me.LabelC5CheckBFTB.Appearance.Options.UseForeColor = True
        Me.LabelC5CheckBFTB.Location = New System.Drawing.Point(787, 128)
        Me.LabelC5CheckBFTB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelC5CheckBFTB.Name = "LabelC5CheckBFTB"
        Me.LabelC5CheckBFTB.Size = New System.Drawing.Size(125, 20)
        Me.LabelC5CheckBFTB.TabIndex = 35
        Me.LabelC5CheckBFTB.Text = "LabelC5CheckBFTB"
        '
        'LabelC4CheckZeroAll
        '
        Me.LabelC4CheckZeroAll.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelC4CheckZeroAll.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelC4CheckZeroAll.Appearance.Options.UseFont = True
        Me.LabelC4CheckZeroAll.Appearance.Options.UseForeColor = True
        Me.LabelC4CheckZeroAll.Location = New System.Drawing.Point(787, 102)
        Me.LabelC4CheckZeroAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelC4CheckZeroAll.Name = "LabelC4CheckZeroAll"
        Me.LabelC4CheckZeroAll.Size = New System.Drawing.Size(141, 20)
        Me.LabelC4CheckZeroAll.TabIndex = 34
        Me.LabelC4CheckZeroAll.Text = "LabelC4CheckZeroAll"
        '
        'LabelC3CheckBSPL
        '
        Me.LabelC3CheckBSPL.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelC3CheckBSPL.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelC3CheckBSPL.Appearance.Options.UseFont = True
        Me.LabelC3CheckBSPL.Appearance.Options.UseForeColor = True
        Me.LabelC3CheckBSPL.Location = New System.Drawing.Point(787, 76)
        Me.LabelC3CheckBSPL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelC3CheckBSPL.Name = "LabelC3CheckBSPL"
        Me.LabelC3CheckBSPL.Size = New System.Drawing.Size(124, 20)
        Me.LabelC3CheckBSPL.TabIndex = 33
        Me.LabelC3CheckBSPL.Text = "LabelC3CheckBSPL"
        '
        'LabelC2CheckBSvsGAV
        '
        Me.LabelC2CheckBSvsGAV.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelC2CheckBSvsGAV.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelC2CheckBSvsGAV.Appearance.Options.UseFont = True
        Me.LabelC2CheckBSvsGAV.Appearance.Options.UseForeColor = True
        Me.LabelC2CheckBSvsGAV.Location = New System.Drawing.Point(787, 50)
        Me.LabelC2CheckBSvsGAV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelC2CheckBSvsGAV.Name = "LabelC2CheckBSvsGAV"
        Me.LabelC2CheckBSvsGAV.Size = New System.Drawing.Size(151, 20)
        Me.LabelC2CheckBSvsGAV.TabIndex = 32
        Me.LabelC2CheckBSvsGAV.Text = "LabelC2CheckBSvsGAV"
        '
        'LabelC1CheckZero
        '
        Me.LabelC1CheckZero.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelC1CheckZero.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelC1CheckZero.Appearance.Options.UseFont = True
        Me.LabelC1CheckZero.Appearance.Options.UseForeColor = True
        Me.LabelC1CheckZero.Location = New System.Drawing.Point(787, 25)
        Me.LabelC1CheckZero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelC1CheckZero.Name = "LabelC1CheckZero"
        Me.LabelC1CheckZero.Size = New System.Drawing.Size(123, 20)
        Me.LabelC1CheckZero.TabIndex = 31
        Me.LabelC1CheckZero.Text = "LabelC1CheckZero"
        '
        'LabelProfitMovement
        '
        Me.LabelProfitMovement.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelProfitMovement.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelProfitMovement.Appearance.Options.UseFont = True
        Me.LabelProfitMovement.Appearance.Options.UseForeColor = True
        Me.LabelProfitMovement.Location = New System.Drawing.Point(603, 95)
        Me.LabelProfitMovement.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelProfitMovement.Name = "LabelProfitMovement"
        Me.LabelProfitMovement.Size = New System.Drawing.Size(143, 20)
        Me.LabelProfitMovement.TabIndex = 30
        Me.LabelProfitMovement.Text = "LabelProfitMovement"
        '
        'lblProfitMovement
        '
        Me.lblProfitMovement.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfitMovement.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblProfitMovement.Appearance.Options.UseFont = True
        Me.lblProfitMovement.Appearance.Options.UseForeColor = True
        Me.lblProfitMovement.Location = New System.Drawing.Point(603, 122)
        Me.lblProfitMovement.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblProfitMovement.Name = "lblProfitMovement"
        Me.lblProfitMovement.Size = New System.Drawing.Size(139, 18)
        Me.lblProfitMovement.TabIndex = 29
        Me.lblProfitMovement.Text = "lblProfitMovement"
        '
        'lblC5CheckBFTB
        '
        Me.lblC5CheckBFTB.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC5CheckBFTB.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblC5CheckBFTB.Appearance.Options.UseFont = True
        Me.lblC5CheckBFTB.Appearance.Options.UseForeColor = True
        Me.lblC5CheckBFTB.Location = New System.Drawing.Point(939, 128)
        Me.lblC5CheckBFTB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblC5CheckBFTB.Name = "lblC5CheckBFTB"
        Me.lblC5CheckBFTB.Size = New System.Drawing.Size(122, 18)
        Me.lblC5CheckBFTB.TabIndex = 28
        Me.lblC5CheckBFTB.Text = "lblC5CheckBFTB"
        '
        'lblC4CheckZeroAll
        '
        Me.lblC4CheckZeroAll.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC4CheckZeroAll.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblC4CheckZeroAll.Appearance.Options.UseFont = True
        Me.lblC4CheckZeroAll.Appearance.Options.UseForeColor = True
        Me.lblC4CheckZeroAll.Location = New System.Drawing.Point(939, 101)
        Me.lblC4CheckZeroAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblC4CheckZeroAll.Name = "lblC4CheckZeroAll"
        Me.lblC4CheckZeroAll.Size = New System.Drawing.Size(138, 18)
        Me.lblC4CheckZeroAll.TabIndex = 27
        Me.lblC4CheckZeroAll.Text = "lblC4CheckZeroAll"
        '
        'lblC3CheckBSPL
        '
        Me.lblC3CheckBSPL.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC3CheckBSPL.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblC3CheckBSPL.Appearance.Options.UseFont = True
        Me.lblC3CheckBSPL.Appearance.Options.UseForeColor = True
        Me.lblC3CheckBSPL.Location = New System.Drawing.Point(939, 74)
        Me.lblC3CheckBSPL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblC3CheckBSPL.Name = "lblC3CheckBSPL"
        Me.lblC3CheckBSPL.Size = New System.Drawing.Size(123, 18)
        Me.lblC3CheckBSPL.TabIndex = 26
        Me.lblC3CheckBSPL.Text = "lblC3CheckBSPL"
        '
        'lblC2CheckBSvsGAV
        '
        Me.lblC2CheckBSvsGAV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC2CheckBSvsGAV.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblC2CheckBSvsGAV.Appearance.Options.UseFont = True
        Me.lblC2CheckBSvsGAV.Appearance.Options.UseForeColor = True
        Me.lblC2CheckBSvsGAV.Location = New System.Drawing.Point(939, 49)
        Me.lblC2CheckBSvsGAV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblC2CheckBSvsGAV.Name = "lblC2CheckBSvsGAV"
        Me.lblC2CheckBSvsGAV.Size = New System.Drawing.Size(153, 18)
        Me.lblC2CheckBSvsGAV.TabIndex = 25
        Me.lblC2CheckBSvsGAV.Text = "lblC2CheckBSvsGAV"
        '
        'lblC1CheckZero
        '
        Me.lblC1CheckZero.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1CheckZero.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblC1CheckZero.Appearance.Options.UseFont = True
        Me.lblC1CheckZero.Appearance.Options.UseForeColor = True
        Me.lblC1CheckZero.Location = New System.Drawing.Point(939, 26)
        Me.lblC1CheckZero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblC1CheckZero.Name = "lblC1CheckZero"
        Me.lblC1CheckZero.Size = New System.Drawing.Size(118, 18)
        Me.lblC1CheckZero.TabIndex = 24
        Me.lblC1CheckZero.Text = "lblC1CheckZero"
        '
        'lblFundName
        '
        Me.lblFundName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblFundName.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblFundName.Appearance.Options.UseFont = True
        Me.lblFundName.Appearance.Options.UseForeColor = True
        Me.lblFundName.Location = New System.Drawing.Point(30, 55)
        Me.lblFundName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundName.Name = "lblFundName"
        Me.lblFundName.Size = New System.Drawing.Size(79, 16)
        Me.lblFundName.TabIndex = 23
        Me.lblFundName.Text = "lblFundName"
        '
        'lblPriceChgPerc
        '
        Me.lblPriceChgPerc.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPriceChgPerc.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblPriceChgPerc.Appearance.Options.UseFont = True
        Me.lblPriceChgPerc.Appearance.Options.UseForeColor = True
        Me.lblPriceChgPerc.Location = New System.Drawing.Point(266, 121)
        Me.lblPriceChgPerc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPriceChgPerc.Name = "lblPriceChgPerc"
        Me.lblPriceChgPerc.Size = New System.Drawing.Size(126, 23)
        Me.lblPriceChgPerc.TabIndex = 22
        Me.lblPriceChgPerc.Text = "lblPriceChgPerc"
        '
        'lblPriceChg
        '
        Me.lblPriceChg.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPriceChg.Appearance.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.lblPriceChg.Appearance.Options.UseFont = True
        Me.lblPriceChg.Appearance.Options.UseForeColor = True
        Me.lblPriceChg.Location = New System.Drawing.Point(266, 97)
        Me.lblPriceChg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPriceChg.Name = "lblPriceChg"
        Me.lblPriceChg.Size = New System.Drawing.Size(92, 23)
        Me.lblPriceChg.TabIndex = 21
        Me.lblPriceChg.Text = "lblPriceChg"
        '
        'PictureBoxPrice
        '
        Me.PictureBoxPrice.Location = New System.Drawing.Point(29, 80)
        Me.PictureBoxPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBoxPrice.Name = "PictureBoxPrice"
        Me.PictureBoxPrice.Size = New System.Drawing.Size(35, 34)
        Me.PictureBoxPrice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPrice.TabIndex = 20
        Me.PictureBoxPrice.TabStop = False
        '
        'BtnReceivables
        '
        Me.BtnReceivables.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnReceivables.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReceivables.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.BtnReceivables.Appearance.Options.UseBackColor = True
        Me.BtnReceivables.Appearance.Options.UseFont = True
        Me.BtnReceivables.Appearance.Options.UseForeColor = True
        Me.BtnReceivables.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BtnReceivables.ImageOptions.Image = CType(resources.GetObject("BtnReceivables.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnReceivables.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnReceivables.Location = New System.Drawing.Point(1094, 23)
        Me.BtnReceivables.LookAndFeel.SkinName = "Metropolis"
        Me.BtnReceivables.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnReceivables.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnReceivables.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnReceivables.Name = "BtnReceivables"
        Me.BtnReceivables.Size = New System.Drawing.Size(82, 65)
        Me.BtnReceivables.TabIndex = 18
        Me.BtnReceivables.Text = "BtnReceivables"
        '
        'GaugeControl2
        '
        Me.GaugeControl2.AutoLayout = False
        Me.GaugeControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeControl2.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.StateIndicatorGauge4})
        Me.GaugeControl2.Location = New System.Drawing.Point(733, 18)
        Me.GaugeControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GaugeControl2.Name = "GaugeControl2"
        Me.GaugeControl2.Size = New System.Drawing.Size(48, 53)
        Me.GaugeControl2.TabIndex = 17
        '
        'StateIndicatorGauge4
        '
        Me.StateIndicatorGauge4.Bounds = New System.Drawing.Rectangle(-1, 3, 41, 40)
        Me.StateIndicatorGauge4.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent() {Me.StateIndicatorComponent4})
        Me.StateIndicatorGauge4.Name = "StateIndicatorGauge4"
        '
        'StateIndicatorComponent4
        '
        Me.StateIndicatorComponent4.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(124.0!, 124.0!)
        Me.StateIndicatorComponent4.Name = "stateIndicatorComponent1"
        Me.StateIndicatorComponent4.Size = New System.Drawing.SizeF(200.0!, 200.0!)
        Me.StateIndicatorComponent4.StateIndex = 3
        StateIndicator1.Name = "State1"
        StateIndicator1.ShapeType = CType(1, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator2.Name = "State2"
        StateIndicator2.ShapeType = CType(2, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator3.Name = "State3"
        StateIndicator3.ShapeType = CType(3, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator4.Name = "State4"
        StateIndicator4.ShapeType = CType(4, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.StateIndicatorComponent4.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {StateIndicator1, StateIndicator2, StateIndicator3, StateIndicator4})
        '
        'lblNAV
        '
        Me.lblNAV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNAV.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblNAV.Appearance.Options.UseFont = True
        Me.lblNAV.Appearance.Options.UseForeColor = True
        Me.lblNAV.Location = New System.Drawing.Point(603, 55)
        Me.lblNAV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblNAV.Name = "lblNAV"
        Me.lblNAV.Size = New System.Drawing.Size(52, 18)
        Me.lblNAV.TabIndex = 11
        Me.lblNAV.Text = "lblNAV"
        '
        'StateIndicatorComponent6
        '
        Me.StateIndicatorComponent6.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(124.0!, 124.0!)
        Me.StateIndicatorComponent6.Name = "stateIndicatorComponent4"
        Me.StateIndicatorComponent6.Size = New System.Drawing.SizeF(100.0!, 200.0!)
        Me.StateIndicatorComponent6.StateIndex = 3
        StateIndicator5.Name = "State1"
        StateIndicator5.ShapeType = CType(1, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator6.Name = "State2"
        StateIndicator6.ShapeType = CType(2, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator7.Name = "State3"
        StateIndicator7.ShapeType = CType(3, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator8.Name = "State4"
        StateIndicator8.ShapeType = CType(4, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.StateIndicatorComponent6.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {StateIndicator5, StateIndicator6, StateIndicator7, StateIndicator8})
        '
        'StateIndicatorGauge3
        '
        Me.StateIndicatorGauge3.Bounds = New System.Drawing.Rectangle(1, 0, 42, 45)
        Me.StateIndicatorGauge3.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent() {Me.StateIndicatorComponent3})
        Me.StateIndicatorGauge3.Name = "StateIndicatorGauge3"
        '
        'StateIndicatorComponent3
        '
        Me.StateIndicatorComponent3.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(124.0!, 124.0!)
        Me.StateIndicatorComponent3.Name = "StateIndicatorComponent3"
        Me.StateIndicatorComponent3.Size = New System.Drawing.SizeF(100.0!, 200.0!)
        Me.StateIndicatorComponent3.StateIndex = 3
        StateIndicator9.Name = "State1"
        StateIndicator9.ShapeType = CType(20, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator10.Name = "State2"
        StateIndicator10.ShapeType = CType(21, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator11.Name = "State3"
        StateIndicator11.ShapeType = CType(22, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator12.Name = "State4"
        StateIndicator12.ShapeType = CType(23, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.StateIndicatorComponent3.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {StateIndicator9, StateIndicator10, StateIndicator11, StateIndicator12})
        '
        'StateIndicatorGauge2
        '
        Me.StateIndicatorGauge2.Bounds = New System.Drawing.Rectangle(2, 2, 22, 20)
        Me.StateIndicatorGauge2.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent() {Me.StateIndicatorComponent2})
        Me.StateIndicatorGauge2.Name = "StateIndicatorGauge2"
        '
        'StateIndicatorComponent2
        '
        Me.StateIndicatorComponent2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(124.0!, 124.0!)
        Me.StateIndicatorComponent2.Name = "StateIndicatorComponent2"
        Me.StateIndicatorComponent2.Size = New System.Drawing.SizeF(200.0!, 200.0!)
        Me.StateIndicatorComponent2.StateIndex = 0
        StateIndicator13.Name = "State1"
        StateIndicator13.ShapeType = CType(5, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator14.Name = "State2"
        StateIndicator14.ShapeType = CType(6, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator15.Name = "State3"
        StateIndicator15.ShapeType = CType(7, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator16.Name = "State4"
        StateIndicator16.ShapeType = CType(8, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator17.Name = "State5"
        StateIndicator17.ShapeType = CType(9, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator18.Name = "State6"
        StateIndicator18.ShapeType = CType(10, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator19.Name = "State7"
        StateIndicator19.ShapeType = CType(11, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator20.Name = "State8"
        StateIndicator20.ShapeType = CType(12, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator21.Name = "State9"
        StateIndicator21.ShapeType = CType(13, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator22.Name = "State10"
        StateIndicator22.ShapeType = CType(14, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.StateIndicatorComponent2.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {StateIndicator13, StateIndicator14, StateIndicator15, StateIndicator16, StateIndicator17, StateIndicator18, StateIndicator19, StateIndicator20, StateIndicator21, StateIndicator22})
        '
        'StateIndicatorGauge1
        '
        Me.StateIndicatorGauge1.Bounds = New System.Drawing.Rectangle(6, 87, 205, 203)
        Me.StateIndicatorGauge1.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent() {Me.StateIndicatorComponent1})
        Me.StateIndicatorGauge1.Name = "StateIndicatorGauge1"
        '
        'StateIndicatorComponent1
        '
        Me.StateIndicatorComponent1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(124.0!, 124.0!)
        Me.StateIndicatorComponent1.Name = "StateIndicatorComponent1"
        Me.StateIndicatorComponent1.Size = New System.Drawing.SizeF(200.0!, 200.0!)
        Me.StateIndicatorComponent1.StateIndex = 0
        StateIndicator23.Name = "State1"
        StateIndicator23.ShapeType = CType(5, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator24.Name = "State2"
        StateIndicator24.ShapeType = CType(6, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator25.Name = "State3"
        StateIndicator25.ShapeType = CType(7, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator26.Name = "State4"
        StateIndicator26.ShapeType = CType(8, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator27.Name = "State5"
        StateIndicator27.ShapeType = CType(9, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator28.Name = "State6"
        StateIndicator28.ShapeType = CType(10, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator29.Name = "State7"
        StateIndicator29.ShapeType = CType(11, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator30.Name = "State8"
        StateIndicator30.ShapeType = CType(12, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator31.Name = "State9"
        StateIndicator31.ShapeType = CType(13, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator32.Name = "State10"
        StateIndicator32.ShapeType = CType(14, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.StateIndicatorComponent1.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {StateIndicator23, StateIndicator24, StateIndicator25, StateIndicator26, StateIndicator27, StateIndicator28, StateIndicator29, StateIndicator30, StateIndicator31, StateIndicator32})
        '
        'DigitalGauge2
        '
        Me.DigitalGauge2.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#00FFFFFF")
        Me.DigitalGauge2.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:WhiteSmoke")
        Me.DigitalGauge2.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent2})
        Me.DigitalGauge2.Bounds = New System.Drawing.Rectangle(231, 37, 100, 31)
        Me.DigitalGauge2.DigitCount = 7
        Me.DigitalGauge2.Name = "DigitalGauge2"
        Me.DigitalGauge2.Text = "00,000"
        '
        'DigitalBackgroundLayerComponent2
        '
        Me.DigitalBackgroundLayerComponent2.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(355.7375!, 99.9625!)
        Me.DigitalBackgroundLayerComponent2.Name = "DigitalBackgroundLayerComponent2"
        Me.DigitalBackgroundLayerComponent2.ShapeType = CType(7, DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType)
        Me.DigitalBackgroundLayerComponent2.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent2.ZOrder = 1000
        '
        'DigitalGauge3
        '
        Me.DigitalGauge3.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#00FFFFFF")
        Me.DigitalGauge3.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:WhiteSmoke")
        Me.DigitalGauge3.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent3})
        Me.DigitalGauge3.Bounds = New System.Drawing.Rectangle(68, 8, 114, 31)
        Me.DigitalGauge3.DigitCount = 7
        Me.DigitalGauge3.Name = "DigitalGauge3"
        Me.DigitalGauge3.Text = "00,000"
        '
        'DigitalBackgroundLayerComponent3
        '
        Me.DigitalBackgroundLayerComponent3.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(355.7375!, 99.9625!)
        Me.DigitalBackgroundLayerComponent3.Name = "DigitalBackgroundLayerComponent3"
        Me.DigitalBackgroundLayerComponent3.ShapeType = CType(7, DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType)
        Me.DigitalBackgroundLayerComponent3.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent3.ZOrder = 1000
        '
        'DigitalGauge1
        '
        Me.DigitalGauge1.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#00FFFFFF")
        Me.DigitalGauge1.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:WhiteSmoke")
        Me.DigitalGauge1.Bounds = New System.Drawing.Rectangle(5, 6, 115, 34)
        Me.DigitalGauge1.DigitCount = 5
        Me.DigitalGauge1.Name = "DigitalGauge1"
        Me.DigitalGauge1.Text = "00,000"
        '
        'DigitalGauge4
        '
        Me.DigitalGauge4.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#00FFFFFF")
        Me.DigitalGauge4.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:WhiteSmoke")
        Me.DigitalGauge4.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent4})
        Me.DigitalGauge4.Bounds = New System.Drawing.Rectangle(5, 6, 115, 34)
        Me.DigitalGauge4.DigitCount = 5
        Me.DigitalGauge4.Name = "DigitalGauge4"
        Me.DigitalGauge4.Text = "00,000"
        '
        'DigitalBackgroundLayerComponent4
        '
        Me.DigitalBackgroundLayerComponent4.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(259.8125!, 99.9625!)
        Me.DigitalBackgroundLayerComponent4.Name = "DigitalBackgroundLayerComponent4"
        Me.DigitalBackgroundLayerComponent4.ShapeType = CType(6, DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType)
        Me.DigitalBackgroundLayerComponent4.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent4.ZOrder = 1000
        '
        'DigitalGauge5
        '
        Me.DigitalGauge5.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#00FFFFFF")
        Me.DigitalGauge5.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:WhiteSmoke")
        Me.DigitalGauge5.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent5})
        Me.DigitalGauge5.Bounds = New System.Drawing.Rectangle(5, 6, 115, 34)
        Me.DigitalGauge5.DigitCount = 5
        Me.DigitalGauge5.Name = "DigitalGauge5"
        Me.DigitalGauge5.Text = "00,000"
        '
        'DigitalBackgroundLayerComponent5
        '
        Me.DigitalBackgroundLayerComponent5.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(259.8125!, 99.9625!)
        Me.DigitalBackgroundLayerComponent5.Name = "DigitalBackgroundLayerComponent5"
        Me.DigitalBackgroundLayerComponent5.ShapeType = CType(6, DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType)
        Me.DigitalBackgroundLayerComponent5.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent5.ZOrder = 1000
        '
        'DigitalBackgroundLayerComponent6
        '
        Me.DigitalBackgroundLayerComponent6.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(259.8125!, 99.9625!)
        Me.DigitalBackgroundLayerComponent6.Name = "digitalBackgroundLayerComponent13"
        Me.DigitalBackgroundLayerComponent6.ShapeType = CType(11, DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType)
        Me.DigitalBackgroundLayerComponent6.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent6.ZOrder = 1000
        '
        'StateIndicatorComponent5
        '
        Me.StateIndicatorComponent5.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(124.0!, 124.0!)
        Me.StateIndicatorComponent5.Name = "stateIndicatorComponent4"
        Me.StateIndicatorComponent5.Size = New System.Drawing.SizeF(100.0!, 200.0!)
        Me.StateIndicatorComponent5.StateIndex = 3
        StateIndicator33.Name = "State1"
        StateIndicator33.ShapeType = CType(20, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator34.Name = "State2"
        StateIndicator34.ShapeType = CType(21, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator35.Name = "State3"
        StateIndicator35.ShapeType = CType(22, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        StateIndicator36.Name = "State4"
        StateIndicator36.ShapeType = CType(23, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.StateIndicatorComponent5.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {StateIndicator33, StateIndicator34, StateIndicator35, StateIndicator36})
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblFeeRemarks)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 388)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(685, 25)
        Me.PanelControl3.TabIndex = 12
        '
        'lblFeeRemarks
        '
        Me.lblFeeRemarks.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblFeeRemarks.Appearance.Options.UseForeColor = True
        Me.lblFeeRemarks.Location = New System.Drawing.Point(11, 4)
        Me.lblFeeRemarks.Name = "lblFeeRemarks"
        Me.lblFeeRemarks.Size = New System.Drawing.Size(84, 16)
        Me.lblFeeRemarks.TabIndex = 1
        Me.lblFeeRemarks.Text = "lblFeeRemarks"
        '
        'FormUnitPricingRec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1189, 897)
        Me.Controls.Add(Me.TabParamExp)
        Me.Controls.Add(Me.grpUPFundRecord)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormUnitPricingRec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormUnitPricingRec"
        CType(Me.TabParamExp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabParamExp.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.SplitContainerControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl6.ResumeLayout(False)
        CType(Me.SplitContainerControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl7.ResumeLayout(False)
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.Grid4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabChecking.ResumeLayout(False)
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.GridCheckZero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCheckZero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl4.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCheckZeroAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCheckZeroAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMultiClass.ResumeLayout(False)
        CType(Me.GridMultiClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMultiClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.TabUPMCCur.ResumeLayout(False)
        CType(Me.GridUPMCCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUPMCCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUPFundRecord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUPFundRecord.ResumeLayout(False)
        Me.grpUPFundRecord.PerformLayout()
        CType(Me.PictureBoxPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorGauge4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorComponent4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorComponent6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorGauge3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorComponent3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorGauge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalGauge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalGauge3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalGauge4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalGauge5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateIndicatorComponent5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
