Partial Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBondAnalytics))
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccT1UFVChg = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtEditNo = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccCleanMVDiff = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUGL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccBHR6M = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBAMT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFA1T1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFA2T1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tnpFA = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbChartAll = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbExport = New DevExpress.XtraBars.Navigation.NavButton()
        Me.dmBA = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.dpFundDetails = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAnalyticID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAnalyticID = New FendarenControls.FendarenLookUpEdit()
        Me.grpSimParam = New DevExpress.XtraEditors.GroupControl()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBenchmarkCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblBenchmarkCode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblNAV = New DevExpress.XtraEditors.LabelControl()
        Me.lblBizDateDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblBenchmarkDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCurr = New DevExpress.XtraEditors.LabelControl()
        Me.lblNAVDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblBenchmark = New DevExpress.XtraEditors.LabelControl()
        Me.lblBizDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCurrDesc = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.panelContainer4 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.panelContainer3 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dpBA = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.fpRankDesc = New DevExpress.Utils.FlyoutPanel()
        Me.lblRating = New DevExpress.XtraEditors.LabelControl()
        Me.lblRankDesc = New DevExpress.XtraEditors.LabelControl()
        Me.gcOpType = New DevExpress.XtraGrid.GridControl()
        Me.gvOpType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccOpType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOpCurPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOpTargetPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtEditPerc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.fpOptimise = New DevExpress.Utils.FlyoutPanel()
        Me.grpOpType = New DevExpress.XtraEditors.GroupControl()
        Me.grpOpParam = New DevExpress.XtraEditors.GroupControl()
        Me.lblHoldingPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.lblTargetPerc = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHoldingPeriod = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.calcTargetPerc = New DevExpress.XtraEditors.CalcEdit()
        Me.btnOptimise = New DevExpress.XtraEditors.SimpleButton()
        Me.fpDeepMining = New DevExpress.Utils.FlyoutPanel()
        Me.calcDurTolerance = New DevExpress.XtraEditors.CalcEdit()
        Me.lblDurTolerance = New DevExpress.XtraEditors.LabelControl()
        Me.lblDMStockCodeDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblDMStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.calcTop = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTop = New DevExpress.XtraEditors.LabelControl()
        Me.fpStockInfo = New DevExpress.Utils.FlyoutPanel()
        Me.lblSecLCDDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecLCD = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecMatDateDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecMatDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecKLSESectorDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecKLSESector = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecAssetClassDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockCurrencyDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockDescDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecFreqDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecFreq = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecNCDDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecNCD = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecBasisDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecBasis = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecCouponDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecCoupon = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockNameDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockName = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockCodeDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.gcBondSim = New DevExpress.XtraGrid.GridControl()
        Me.gvBondSim = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbBASec = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbStockCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccStockName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbBAHol = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccMasterID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUFV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPercMVNAV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccChkT1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.chkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccT1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtEdittPerc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccPercNewInv = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPriceCurr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtEditPrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccCleanMV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccAI = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccMVFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbBASimRes = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccSpread = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSimPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSimCleanMV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbBAMeasure = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccConvexity = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccMDuration = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPVBP = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbBADetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccTenor = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCoupon = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccPurchaseYTM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccValYTM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccRating = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.fpFAItems = New DevExpress.Utils.FlyoutPanel()
        Me.chkListFAItems = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.pcCapital = New DevExpress.XtraEditors.PanelControl()
        Me.lblReinvestRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcReInvestRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblT1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEstimatedCost = New DevExpress.XtraEditors.LabelControl()
        Me.lblNewInvAmt = New DevExpress.XtraEditors.LabelControl()
        Me.btnRebalanceSel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRebalanceAll = New DevExpress.XtraEditors.SimpleButton()
        Me.lblExInv = New DevExpress.XtraEditors.LabelControl()
        Me.lblNewInv = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRoundOpt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblRoundOpt = New DevExpress.XtraEditors.LabelControl()
        Me.lblExInvAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblCapitalInOut = New DevExpress.XtraEditors.LabelControl()
        Me.txtCapitalInOut = New DevExpress.XtraEditors.TextEdit()
        Me.lblCashBal = New DevExpress.XtraEditors.LabelControl()
        Me.lblCashBalAmt = New DevExpress.XtraEditors.LabelControl()
        Me.dpYC = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer2 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ccYC = New DevExpress.XtraCharts.ChartControl()
        Me.panelContainer5 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dpBHR = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer4 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.gcBHR = New DevExpress.XtraGrid.GridControl()
        Me.gvBHR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccBHRItems = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBHR3M = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBHR9M = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBHR12M = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBHR24M = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBHR36M = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dpDM = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer5 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.gcDM = New DevExpress.XtraGrid.GridControl()
        Me.gvDM = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccDMStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDMStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDMMDuration = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDMYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDMConvexity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dpBAMeasure = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer3 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.gcBAMeasure = New DevExpress.XtraGrid.GridControl()
        Me.gvBAMeasure = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccBAMAnalytics = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBAMFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.panelContainer2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dpFA1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel3_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.gcFA1 = New DevExpress.XtraGrid.GridControl()
        Me.gvFA1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFA1Items = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFA1Fund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dpFA1C = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel4_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ccFA1 = New DevExpress.XtraCharts.ChartControl()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dpFA2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.gcFA2 = New DevExpress.XtraGrid.GridControl()
        Me.gvFA2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFA2Items = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFA2Fund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dpFA2C = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel5_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ccFA2 = New DevExpress.XtraCharts.ChartControl()
        Me.docmBA = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.dvOptimise = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.txtEditNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dmBA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpFundDetails.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbAnalyticID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSimParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSimParam.SuspendLayout()
        CType(Me.cmbBenchmarkCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer4.SuspendLayout()
        Me.panelContainer3.SuspendLayout()
        Me.dpBA.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.fpRankDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fpRankDesc.SuspendLayout()
        CType(Me.gcOpType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOpType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpOptimise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fpOptimise.SuspendLayout()
        CType(Me.grpOpType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOpType.SuspendLayout()
        CType(Me.grpOpParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOpParam.SuspendLayout()
        CType(Me.cmbHoldingPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTargetPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpDeepMining, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fpDeepMining.SuspendLayout()
        CType(Me.calcDurTolerance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpStockInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fpStockInfo.SuspendLayout()
        CType(Me.gcBondSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBondSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEdittPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpFAItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fpFAItems.SuspendLayout()
        CType(Me.chkListFAItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcCapital.SuspendLayout()
        CType(Me.calcReInvestRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRoundOpt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCapitalInOut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpYC.SuspendLayout()
        Me.ControlContainer2.SuspendLayout()
        CType(Me.ccYC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer5.SuspendLayout()
        Me.dpBHR.SuspendLayout()
        Me.ControlContainer4.SuspendLayout()
        CType(Me.gcBHR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpDM.SuspendLayout()
        Me.ControlContainer5.SuspendLayout()
        CType(Me.gcDM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpBAMeasure.SuspendLayout()
        Me.ControlContainer3.SuspendLayout()
        CType(Me.gcBAMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBAMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer2.SuspendLayout()
        Me.dpFA1.SuspendLayout()
        Me.DockPanel3_Container.SuspendLayout()
        CType(Me.gcFA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFA1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpFA1C.SuspendLayout()
        Me.DockPanel4_Container.SuspendLayout()
        CType(Me.ccFA1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.dpFA2.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.gcFA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFA2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpFA2C.SuspendLayout()
        Me.DockPanel5_Container.SuspendLayout()
        CType(Me.ccFA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.docmBA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvOptimise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'gccT1UFVChg
        Me.gccT1UFVChg.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccT1UFVChg.AppearanceCell.Options.UseBackColor = True
        Me.gccT1UFVChg.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccT1UFVChg.AppearanceHeader.Options.UseFont = True
        Me.gccT1UFVChg.Caption = "gccT1UFVChg"
        Me.gccT1UFVChg.ColumnEdit = Me.txtEditNo
        Me.gccT1UFVChg.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccT1UFVChg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccT1UFVChg.FieldName = "T1UFVChg"
        Me.gccT1UFVChg.Name = "gccT1UFVChg"
        Me.gccT1UFVChg.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1UFVChg", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccT1UFVChg.Visible = True
        'txtEditNo
        Me.txtEditNo.AutoHeight = False
        Me.txtEditNo.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.txtEditNo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEditNo.Mask.EditMask = "n2"
        Me.txtEditNo.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEditNo.Name = "txtEditNo"
        'gccCleanMVDiff
        Me.gccCleanMVDiff.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccCleanMVDiff.AppearanceHeader.Options.UseFont = True
        Me.gccCleanMVDiff.Caption = "gccCleanMVDiff"
        Me.gccCleanMVDiff.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccCleanMVDiff.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCleanMVDiff.FieldName = "CleanMVDiff"
        Me.gccCleanMVDiff.Name = "gccCleanMVDiff"
        Me.gccCleanMVDiff.OptionsColumn.AllowEdit = False
        Me.gccCleanMVDiff.OptionsColumn.ReadOnly = True
        Me.gccCleanMVDiff.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleanMVDiff", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccCleanMVDiff.Visible = True
        'gccFlag
        Me.gccFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFlag.AppearanceHeader.Options.UseFont = True
        Me.gccFlag.Caption = "gccFlag"
        Me.gccFlag.FieldName = "Flag"
        Me.gccFlag.Name = "gccFlag"
        'gccUGL
        Me.gccUGL.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccUGL.AppearanceHeader.Options.UseFont = True
        Me.gccUGL.Caption = "gccUGL"
        Me.gccUGL.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccUGL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUGL.FieldName = "UGL"
        Me.gccUGL.Name = "gccUGL"
        Me.gccUGL.OptionsColumn.AllowEdit = False
        Me.gccUGL.OptionsColumn.ReadOnly = True
        Me.gccUGL.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UGL", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccUGL.Visible = True
        'gccBHR6M
        Me.gccBHR6M.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBHR6M.AppearanceHeader.Options.UseFont = True
        Me.gccBHR6M.AppearanceHeader.Options.UseTextOptions = True
        Me.gccBHR6M.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccBHR6M.Caption = "gccBHR6M"
        Me.gccBHR6M.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccBHR6M.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBHR6M.FieldName = "BHRM6"
        Me.gccBHR6M.Name = "gccBHR6M"
        Me.gccBHR6M.OptionsColumn.AllowEdit = False
        Me.gccBHR6M.OptionsColumn.FixedWidth = True
        Me.gccBHR6M.OptionsColumn.ReadOnly = True
        Me.gccBHR6M.Visible = True
        Me.gccBHR6M.VisibleIndex = 2
        Me.gccBHR6M.Width = 70
        'gccBAMT1
        Me.gccBAMT1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccBAMT1.AppearanceHeader.Options.UseFont = True
        Me.gccBAMT1.AppearanceHeader.Options.UseTextOptions = True
        Me.gccBAMT1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccBAMT1.Caption = "gccBAMT1"
        Me.gccBAMT1.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccBAMT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBAMT1.FieldName = "T1"
        Me.gccBAMT1.Name = "gccBAMT1"
        Me.gccBAMT1.OptionsColumn.AllowEdit = False
        Me.gccBAMT1.OptionsColumn.FixedWidth = True
        Me.gccBAMT1.OptionsColumn.ReadOnly = True
        Me.gccBAMT1.Visible = True
        Me.gccBAMT1.VisibleIndex = 2
        Me.gccBAMT1.Width = 70
        'gccFA1T1
        Me.gccFA1T1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA1T1.AppearanceHeader.Options.UseFont = True
        Me.gccFA1T1.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFA1T1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFA1T1.Caption = "gccFA1T1"
        Me.gccFA1T1.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccFA1T1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFA1T1.FieldName = "T1"
        Me.gccFA1T1.Name = "gccFA1T1"
        Me.gccFA1T1.OptionsColumn.AllowEdit = False
        Me.gccFA1T1.OptionsColumn.FixedWidth = True
        Me.gccFA1T1.OptionsColumn.ReadOnly = True
        Me.gccFA1T1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        Me.gccFA1T1.Visible = True
        Me.gccFA1T1.VisibleIndex = 2
        Me.gccFA1T1.Width = 70
        'gccFA2T1
        Me.gccFA2T1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA2T1.AppearanceHeader.Options.UseFont = True
        Me.gccFA2T1.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFA2T1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFA2T1.Caption = "gccFA2T1"
        Me.gccFA2T1.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccFA2T1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFA2T1.FieldName = "T1"
        Me.gccFA2T1.Name = "gccFA2T1"
        Me.gccFA2T1.OptionsColumn.AllowEdit = False
        Me.gccFA2T1.OptionsColumn.FixedWidth = True
        Me.gccFA2T1.OptionsColumn.ReadOnly = True
        Me.gccFA2T1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        Me.gccFA2T1.Visible = True
        Me.gccFA2T1.VisibleIndex = 2
        Me.gccFA2T1.Width = 70
        'tnpFA
        Me.tnpFA.Buttons.Add(Me.nbChartAll)
        Me.tnpFA.Buttons.Add(Me.nbExport)
        Me.tnpFA.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpFA.DefaultCategory.OwnerCollection = Nothing
        Me.tnpFA.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpFA.Dock = System.Windows.Forms.DockStyle.Top
        Me.tnpFA.Location = New System.Drawing.Point(0, 0)
        Me.tnpFA.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tnpFA.Name = "tnpFA"
        Me.tnpFA.Size = New System.Drawing.Size(1723, 34)
        Me.tnpFA.TabIndex = 25
        Me.tnpFA.Text = "tnpFA"
        'nbChartAll
        Me.nbChartAll.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbChartAll.Caption = Nothing
        Me.nbChartAll.Glyph = CType(resources.GetObject("nbChartAll.Glyph"), System.Drawing.Image)
        Me.nbChartAll.Name = "nbChartAll"
        'nbExport
        Me.nbExport.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbExport.Caption = Nothing
        Me.nbExport.Glyph = CType(resources.GetObject("nbExport.Glyph"), System.Drawing.Image)
        Me.nbExport.Name = "nbExport"
        'dmBA
        Me.dmBA.Form = Me
        Me.dmBA.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.dpFundDetails, Me.panelContainer4, Me.dpBAMeasure, Me.panelContainer2, Me.panelContainer1})
        Me.dmBA.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl"})
        'dpFundDetails
        Me.dpFundDetails.Controls.Add(Me.DockPanel1_Container)
        Me.dpFundDetails.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.dpFundDetails.ID = New System.Guid("7e82741b-e969-4b29-9ba6-b5858aa065f1")
        Me.dpFundDetails.Location = New System.Drawing.Point(0, 34)
        Me.dpFundDetails.Name = "dpFundDetails"
        Me.dpFundDetails.Options.ShowCloseButton = False
        Me.dpFundDetails.OriginalSize = New System.Drawing.Size(211, 200)
        Me.dpFundDetails.Size = New System.Drawing.Size(211, 692)
        Me.dpFundDetails.Text = "dpFundDetails"
        'DockPanel1_Container
        Me.DockPanel1_Container.Controls.Add(Me.PanelControl1)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(202, 665)
        Me.DockPanel1_Container.TabIndex = 0
        'PanelControl1
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.lblAnalyticID)
        Me.PanelControl1.Controls.Add(Me.cmbAnalyticID)
        Me.PanelControl1.Controls.Add(Me.grpSimParam)
        Me.PanelControl1.Controls.Add(Me.lblNAV)
        Me.PanelControl1.Controls.Add(Me.lblBizDateDesc)
        Me.PanelControl1.Controls.Add(Me.lblBenchmarkDesc)
        Me.PanelControl1.Controls.Add(Me.lblFundCurr)
        Me.PanelControl1.Controls.Add(Me.lblNAVDesc)
        Me.PanelControl1.Controls.Add(Me.lblBenchmark)
        Me.PanelControl1.Controls.Add(Me.lblBizDate)
        Me.PanelControl1.Controls.Add(Me.lblFundCurrDesc)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblFundCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(202, 665)
        Me.PanelControl1.TabIndex = 56
        'btnRefresh
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.Appearance.Options.UseForeColor = True
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Enquiry
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRefresh.Location = New System.Drawing.Point(17, 320)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(78, 62)
        Me.btnRefresh.TabIndex = 5
        Me.btnRefresh.Text = "btnRefresh"
        'lblAnalyticID
        Me.lblAnalyticID.Location = New System.Drawing.Point(19, 77)
        Me.lblAnalyticID.Name = "lblAnalyticID"
        Me.lblAnalyticID.Size = New System.Drawing.Size(59, 13)
        Me.lblAnalyticID.TabIndex = 63
        Me.lblAnalyticID.Text = "lblAnalyticID"
        'cmbAnalyticID
        Me.cmbAnalyticID.Location = New System.Drawing.Point(19, 96)
        Me.cmbAnalyticID.Name = "cmbAnalyticID"
        Me.cmbAnalyticID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbAnalyticID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAnalyticID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbAnalyticID.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 175, "Data")})
        Me.cmbAnalyticID.Properties.DropDownRows = 8
        Me.cmbAnalyticID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAnalyticID.Properties.HotTrackItems = False
        Me.cmbAnalyticID.Properties.NullText = ""
        Me.cmbAnalyticID.Properties.PopupWidth = 350
        Me.cmbAnalyticID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbAnalyticID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbAnalyticID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAnalyticID.Size = New System.Drawing.Size(150, 20)
        Me.cmbAnalyticID.TabIndex = 1
        'grpSimParam
        Me.grpSimParam.Controls.Add(Me.lblStartDate)
        Me.grpSimParam.Controls.Add(Me.cmbBenchmarkCode)
        Me.grpSimParam.Controls.Add(Me.lblEndDate)
        Me.grpSimParam.Controls.Add(Me.lblBenchmarkCode)
        Me.grpSimParam.Controls.Add(Me.dtpStartDate)
        Me.grpSimParam.Controls.Add(Me.dtpEndDate)
        Me.grpSimParam.Location = New System.Drawing.Point(3, 132)
        Me.grpSimParam.Name = "grpSimParam"
        Me.grpSimParam.Size = New System.Drawing.Size(192, 181)
        Me.grpSimParam.TabIndex = 61
        Me.grpSimParam.Text = "grpSimParam"
        'lblStartDate
        Me.lblStartDate.Location = New System.Drawing.Point(14, 74)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(57, 13)
        Me.lblStartDate.TabIndex = 32
        Me.lblStartDate.Text = "lblStartDate"
        'cmbBenchmarkCode
        Me.cmbBenchmarkCode.Location = New System.Drawing.Point(14, 47)
        Me.cmbBenchmarkCode.Name = "cmbBenchmarkCode"
        Me.cmbBenchmarkCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBenchmarkCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBenchmarkCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBenchmarkCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 175, "Data")})
        Me.cmbBenchmarkCode.Properties.DropDownRows = 8
        Me.cmbBenchmarkCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBenchmarkCode.Properties.HotTrackItems = False
        Me.cmbBenchmarkCode.Properties.NullText = ""
        Me.cmbBenchmarkCode.Properties.PopupWidth = 350
        Me.cmbBenchmarkCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbBenchmarkCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbBenchmarkCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBenchmarkCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbBenchmarkCode.TabIndex = 2
        'lblEndDate
        Me.lblEndDate.Location = New System.Drawing.Point(14, 117)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 58
        Me.lblEndDate.Text = "lblEndDate"
        'lblBenchmarkCode
        Me.lblBenchmarkCode.Location = New System.Drawing.Point(14, 31)
        Me.lblBenchmarkCode.Name = "lblBenchmarkCode"
        Me.lblBenchmarkCode.Size = New System.Drawing.Size(87, 13)
        Me.lblBenchmarkCode.TabIndex = 31
        Me.lblBenchmarkCode.Text = "lblBenchmarkCode"
        'dtpStartDate
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(14, 91)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem8.Text = "Trade Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please select Trade Date."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.dtpStartDate.SuperTip = SuperToolTip8
        Me.dtpStartDate.TabIndex = 3
        'dtpEndDate
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(14, 136)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem9.Text = "Trade Date"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please select Trade Date."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.dtpEndDate.SuperTip = SuperToolTip9
        Me.dtpEndDate.TabIndex = 4
        'lblNAV
        Me.lblNAV.Location = New System.Drawing.Point(17, 523)
        Me.lblNAV.Name = "lblNAV"
        Me.lblNAV.Size = New System.Drawing.Size(30, 13)
        Me.lblNAV.TabIndex = 44
        Me.lblNAV.Text = "lblNAV"
        'lblBizDateDesc
        Me.lblBizDateDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBizDateDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblBizDateDesc.Appearance.Options.UseFont = True
        Me.lblBizDateDesc.Appearance.Options.UseForeColor = True
        Me.lblBizDateDesc.Location = New System.Drawing.Point(17, 594)
        Me.lblBizDateDesc.Name = "lblBizDateDesc"
        Me.lblBizDateDesc.Size = New System.Drawing.Size(83, 13)
        Me.lblBizDateDesc.TabIndex = 53
        Me.lblBizDateDesc.Text = "lblBizDateDesc"
        'lblBenchmarkDesc
        Me.lblBenchmarkDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBenchmarkDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblBenchmarkDesc.Appearance.Options.UseFont = True
        Me.lblBenchmarkDesc.Appearance.Options.UseForeColor = True
        Me.lblBenchmarkDesc.Location = New System.Drawing.Point(17, 491)
        Me.lblBenchmarkDesc.Name = "lblBenchmarkDesc"
        Me.lblBenchmarkDesc.Size = New System.Drawing.Size(104, 13)
        Me.lblBenchmarkDesc.TabIndex = 43
        Me.lblBenchmarkDesc.Text = "lblBenchmarkDesc"
        'lblFundCurr
        Me.lblFundCurr.Location = New System.Drawing.Point(17, 422)
        Me.lblFundCurr.Name = "lblFundCurr"
        Me.lblFundCurr.Size = New System.Drawing.Size(55, 13)
        Me.lblFundCurr.TabIndex = 46
        Me.lblFundCurr.Text = "lblFundCurr"
        'lblNAVDesc
        Me.lblNAVDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNAVDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblNAVDesc.Appearance.Options.UseFont = True
        Me.lblNAVDesc.Appearance.Options.UseForeColor = True
        Me.lblNAVDesc.Location = New System.Drawing.Point(17, 542)
        Me.lblNAVDesc.Name = "lblNAVDesc"
        Me.lblNAVDesc.Size = New System.Drawing.Size(62, 13)
        Me.lblNAVDesc.TabIndex = 45
        Me.lblNAVDesc.Text = "lblNAVDesc"
        'lblBenchmark
        Me.lblBenchmark.Location = New System.Drawing.Point(17, 472)
        Me.lblBenchmark.Name = "lblBenchmark"
        Me.lblBenchmark.Size = New System.Drawing.Size(62, 13)
        Me.lblBenchmark.TabIndex = 42
        Me.lblBenchmark.Text = "lblBenchmark"
        'lblBizDate
        Me.lblBizDate.Location = New System.Drawing.Point(17, 575)
        Me.lblBizDate.Name = "lblBizDate"
        Me.lblBizDate.Size = New System.Drawing.Size(46, 13)
        Me.lblBizDate.TabIndex = 52
        Me.lblBizDate.Text = "lblBizDate"
        'lblFundCurrDesc
        Me.lblFundCurrDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblFundCurrDesc.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblFundCurrDesc.Appearance.Options.UseFont = True
        Me.lblFundCurrDesc.Appearance.Options.UseForeColor = True
        Me.lblFundCurrDesc.Location = New System.Drawing.Point(17, 441)
        Me.lblFundCurrDesc.Name = "lblFundCurrDesc"
        Me.lblFundCurrDesc.Size = New System.Drawing.Size(91, 13)
        Me.lblFundCurrDesc.TabIndex = 47
        Me.lblFundCurrDesc.Text = "lblFundCurrDesc"
        'cmbFundCode
        Me.cmbFundCode.Location = New System.Drawing.Point(19, 39)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 175, "Data")})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 0
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
