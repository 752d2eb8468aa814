Partial Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression3 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression20 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression21 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPFundAnalytics))
        Dim ButtonImageOptions2 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement10 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement8 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement9 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement14 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CustomHeaderButtonImageOptions14 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions15 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions16 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions17 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions18 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions19 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions20 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions21 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions22 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions3 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions4 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions5 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions6 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim CustomHeaderButtonImageOptions23 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions9 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions10 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions11 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions12 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim CustomHeaderButtonImageOptions13 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions5 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions6 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions7 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions8 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions1 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions2 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions3 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim CustomHeaderButtonImageOptions4 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        gccFA2T1 = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFA2T2 = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFA1T1 = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFA1T2 = New DevExpress.XtraGrid.Columns.GridColumn()
        gccT1UFVChg = New DevExpress.XtraGrid.Columns.GridColumn()
        txtEditNo = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        gccT2UFVChg = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        gccUnrealised = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFRFund = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFRBM = New DevExpress.XtraGrid.Columns.GridColumn()
        gccRMT2 = New DevExpress.XtraGrid.Columns.GridColumn()
        gccRMT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        gcFA2 = New DevExpress.XtraGrid.GridControl()
        gvFA2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccFA2Items = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFA2Fund = New DevExpress.XtraGrid.Columns.GridColumn()
        gcFA1 = New DevExpress.XtraGrid.GridControl()
        gvFA1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccFA1Items = New DevExpress.XtraGrid.Columns.GridColumn()
        gccFA1Fund = New DevExpress.XtraGrid.Columns.GridColumn()
        gcRiskMeasure = New DevExpress.XtraGrid.GridControl()
        gvRiskMeasure = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccRMAnalytics = New DevExpress.XtraGrid.Columns.GridColumn()
        gccRMBM = New DevExpress.XtraGrid.Columns.GridColumn()
        gccRMFund = New DevExpress.XtraGrid.Columns.GridColumn()
        fpFAItems = New DevExpress.Utils.FlyoutPanel()
        chkListFAItems = New DevExpress.XtraEditors.CheckedListBoxControl()
        tnpFA = New DevExpress.XtraBars.Navigation.TileNavPane()
        nbFund = New DevExpress.XtraBars.Navigation.NavButton()
        nbMainMenu = New DevExpress.XtraBars.Navigation.NavButton()
        nbChartAll = New DevExpress.XtraBars.Navigation.NavButton()
        nbListEQTOrder = New DevExpress.XtraBars.Navigation.NavButton()
        nbListBndOrder = New DevExpress.XtraBars.Navigation.NavButton()
        nbExport = New DevExpress.XtraBars.Navigation.NavButton()
        tncFundSim = New DevExpress.XtraBars.Navigation.TileNavCategory()
        tniSP1Y = New DevExpress.XtraBars.Navigation.TileNavItem()
        tns1YMC = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tns1YM = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tns1YQ = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tns1YF = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tniSP3Y = New DevExpress.XtraBars.Navigation.TileNavItem()
        tns3YMC = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tns3YM = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tns3YQ = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tns3YF = New DevExpress.XtraBars.Navigation.TileNavSubItem()
        tncDashboard = New DevExpress.XtraBars.Navigation.TileNavCategory()
        tniFFFundRtn = New DevExpress.XtraBars.Navigation.TileNavItem()
        tniFFFundPrice = New DevExpress.XtraBars.Navigation.TileNavItem()
        fpStockInfo = New DevExpress.Utils.FlyoutPanel()
        lblSecKLSESectorDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecKLSESector = New DevExpress.XtraEditors.LabelControl()
        lblSecAssetClassDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecAssetClass = New DevExpress.XtraEditors.LabelControl()
        lblSecStockCurrencyDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecStockCurrency = New DevExpress.XtraEditors.LabelControl()
        lblSecStockDescDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecStockDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecVaRDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecVaR = New DevExpress.XtraEditors.LabelControl()
        lblSecCVaRDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecCVaR = New DevExpress.XtraEditors.LabelControl()
        lblSecRtnDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecRtn = New DevExpress.XtraEditors.LabelControl()
        lblSecVolDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecVol = New DevExpress.XtraEditors.LabelControl()
        lblSecStockNameDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecStockName = New DevExpress.XtraEditors.LabelControl()
        lblSecStockCodeDesc = New DevExpress.XtraEditors.LabelControl()
        lblSecStockCode = New DevExpress.XtraEditors.LabelControl()
        gcFundSim = New DevExpress.XtraGrid.GridControl()
        gvFundSim = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        cmbStockCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        gccPercMVNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        gccChkT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        chkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        gccT1Perc = New DevExpress.XtraGrid.Columns.GridColumn()
        txtEditPerc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        gccChkT2 = New DevExpress.XtraGrid.Columns.GridColumn()
        gccT2Perc = New DevExpress.XtraGrid.Columns.GridColumn()
        gccStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        gccPriceCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        txtEditPrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        gccMVFC = New DevExpress.XtraGrid.Columns.GridColumn()
        gccAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        dvpFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        dmFA = New DevExpress.XtraBars.Docking.DockManager()
        dpFundDetails = New DevExpress.XtraBars.Docking.DockPanel()
        DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        lblFinYrEnd = New DevExpress.XtraEditors.LabelControl()
        lblFinYrEndDesc = New DevExpress.XtraEditors.LabelControl()
        lblFundCode1 = New DevExpress.XtraEditors.LabelControl()
        lblFundCodeDesc1 = New DevExpress.XtraEditors.LabelControl()
        lblFundPriceDesc = New DevExpress.XtraEditors.LabelControl()
        lblBenchmarkDesc = New DevExpress.XtraEditors.LabelControl()
        lblFundCurr = New DevExpress.XtraEditors.LabelControl()
        lblSamPeriodDesc = New DevExpress.XtraEditors.LabelControl()
        lblFundPrice = New DevExpress.XtraEditors.LabelControl()
        lblBizDate = New DevExpress.XtraEditors.LabelControl()
        lblFundCurrDesc = New DevExpress.XtraEditors.LabelControl()
        lblNAV = New DevExpress.XtraEditors.LabelControl()
        lblBenchmark = New DevExpress.XtraEditors.LabelControl()
        lblNAVDesc = New DevExpress.XtraEditors.LabelControl()
        lblSamPeriod = New DevExpress.XtraEditors.LabelControl()
        lblBizDateDesc = New DevExpress.XtraEditors.LabelControl()
        panelContainer8 = New DevExpress.XtraBars.Docking.DockPanel()
        dpFS = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        fpDeepMining = New DevExpress.Utils.FlyoutPanel()
        calcTop = New DevExpress.XtraEditors.CalcEdit()
        lblTop = New DevExpress.XtraEditors.LabelControl()
        calcTargetPerc = New DevExpress.XtraEditors.CalcEdit()
        lblTargetPerc = New DevExpress.XtraEditors.LabelControl()
        cmbProductType = New FendarenControls.FendarenLookUpEdit()
        lblProductType = New DevExpress.XtraEditors.LabelControl()
        fpFund = New DevExpress.Utils.FlyoutPanel()
        lblFundCode = New DevExpress.XtraEditors.LabelControl()
        pcCapital = New DevExpress.XtraEditors.PanelControl()
        lblT2 = New DevExpress.XtraEditors.LabelControl()
        lblT1 = New DevExpress.XtraEditors.LabelControl()
        lblNewInvAmtT2 = New DevExpress.XtraEditors.LabelControl()
        lblExInvAmtT2 = New DevExpress.XtraEditors.LabelControl()
        lblCashBalAmtT2 = New DevExpress.XtraEditors.LabelControl()
        lblRebalance = New DevExpress.XtraEditors.LabelControl()
        rgReBalT = New DevExpress.XtraEditors.RadioGroup()
        btnRebalanceSel = New DevExpress.XtraEditors.SimpleButton()
        btnRebalanceAll = New DevExpress.XtraEditors.SimpleButton()
        lblEstimatedCost = New DevExpress.XtraEditors.LabelControl()
        lblNewInvAmtT1 = New DevExpress.XtraEditors.LabelControl()
        lblExInv = New DevExpress.XtraEditors.LabelControl()
        lblNewInv = New DevExpress.XtraEditors.LabelControl()
        lblExInvAmtT1 = New DevExpress.XtraEditors.LabelControl()
        lblCashBal = New DevExpress.XtraEditors.LabelControl()
        lblCashBalAmtT1 = New DevExpress.XtraEditors.LabelControl()
        cmbRoundOpt = New DevExpress.XtraEditors.ComboBoxEdit()
        lblRoundOpt = New DevExpress.XtraEditors.LabelControl()
        lblCapitalInOut = New DevExpress.XtraEditors.LabelControl()
        txtCapitalInOut = New DevExpress.XtraEditors.TextEdit()
        dpFP = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer8 = New DevExpress.XtraBars.Docking.ControlContainer()
        ccFP = New DevExpress.XtraCharts.ChartControl()
        panelContainer6 = New DevExpress.XtraBars.Docking.DockPanel()
        dpRM = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer2 = New DevExpress.XtraBars.Docking.ControlContainer()
        dpRMC = New DevExpress.XtraBars.Docking.DockPanel()
        DockPanel5_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        ccRM = New DevExpress.XtraCharts.ChartControl()
        dpFR = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer7 = New DevExpress.XtraBars.Docking.ControlContainer()
        gcFundRtn = New DevExpress.XtraGrid.GridControl()
        gvFundRtn = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccFRItems = New DevExpress.XtraGrid.Columns.GridColumn()
        dpDM = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer9 = New DevExpress.XtraBars.Docking.ControlContainer()
        gcDM = New DevExpress.XtraGrid.GridControl()
        gvDM = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccDMNo = New DevExpress.XtraGrid.Columns.GridColumn()
        gccDMStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        gccDMStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        gccDMDiversified = New DevExpress.XtraGrid.Columns.GridColumn()
        panelContainer3 = New DevExpress.XtraBars.Docking.DockPanel()
        dpFA1 = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer5 = New DevExpress.XtraBars.Docking.ControlContainer()
        dpFA1C = New DevExpress.XtraBars.Docking.DockPanel()
        DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        ccFA1 = New DevExpress.XtraCharts.ChartControl()
        panelContainer2 = New DevExpress.XtraBars.Docking.DockPanel()
        dpFA2 = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer3 = New DevExpress.XtraBars.Docking.ControlContainer()
        dpFA2C = New DevExpress.XtraBars.Docking.DockPanel()
        ControlContainer6 = New DevExpress.XtraBars.Docking.ControlContainer()
        ccFA2 = New DevExpress.XtraCharts.ChartControl()
        docmFA = New DevExpress.XtraBars.Docking2010.DocumentManager()
        TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView()
        panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Document3 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.Document()
        CType(txtEditNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcRiskMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvRiskMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(fpFAItems, System.ComponentModel.ISupportInitialize).BeginInit()
        fpFAItems.SuspendLayout()
        CType(chkListFAItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tnpFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(fpStockInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        fpStockInfo.SuspendLayout()
        CType(gcFundSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFundSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbStockCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(chkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtEditPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtEditPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dmFA, System.ComponentModel.ISupportInitialize).BeginInit()
        dpFundDetails.SuspendLayout()
        DockPanel1_Container.SuspendLayout()
        panelContainer8.SuspendLayout()
        dpFS.SuspendLayout()
        ControlContainer1.SuspendLayout()
        CType(fpDeepMining, System.ComponentModel.ISupportInitialize).BeginInit()
        fpDeepMining.SuspendLayout()
        CType(calcTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(calcTargetPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(fpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        fpFund.SuspendLayout()
        CType(pcCapital, System.ComponentModel.ISupportInitialize).BeginInit()
        pcCapital.SuspendLayout()
        CType(rgReBalT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbRoundOpt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCapitalInOut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        dpFP.SuspendLayout()
        ControlContainer8.SuspendLayout()
        CType(ccFP, System.ComponentModel.ISupportInitialize).BeginInit()
        panelContainer6.SuspendLayout()
        dpRM.SuspendLayout()
        ControlContainer2.SuspendLayout()
        dpRMC.SuspendLayout()
        DockPanel5_Container.SuspendLayout()
        CType(ccRM, System.ComponentModel.ISupportInitialize).BeginInit()
        dpFR.SuspendLayout()
        ControlContainer7.SuspendLayout()
        CType(gcFundRtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFundRtn, System.ComponentModel.ISupportInitialize).BeginInit()
        dpDM.SuspendLayout()
        ControlContainer9.SuspendLayout()
        CType(gcDM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvDM, System.ComponentModel.ISupportInitialize).BeginInit()
        panelContainer3.SuspendLayout()
        dpFA1.SuspendLayout()
        ControlContainer5.SuspendLayout()
        dpFA1C.SuspendLayout()
        DockPanel2_Container.SuspendLayout()
        CType(ccFA1, System.ComponentModel.ISupportInitialize).BeginInit()
        panelContainer2.SuspendLayout()
        dpFA2.SuspendLayout()
        ControlContainer3.SuspendLayout()
        dpFA2C.SuspendLayout()
        ControlContainer6.SuspendLayout()
        CType(ccFA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(docmFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Document3, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' gccFA2T1
        ' 
        gccFA2T1.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA2T1.AppearanceHeader.Options.UseFont = True
        gccFA2T1.AppearanceHeader.Options.UseTextOptions = True
        gccFA2T1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccFA2T1.Caption = "gccFA2T1"
        gccFA2T1.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        gccFA2T1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFA2T1.FieldName = "T1"
        gccFA2T1.Name = "gccFA2T1"
        gccFA2T1.OptionsColumn.AllowEdit = False
        gccFA2T1.OptionsColumn.FixedWidth = True
        gccFA2T1.OptionsColumn.ReadOnly = True
        gccFA2T1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        gccFA2T1.Visible = True
        gccFA2T1.VisibleIndex = 2
        gccFA2T1.Width = 70
        ' 
        ' gccFA2T2
        ' 
        gccFA2T2.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA2T2.AppearanceHeader.Options.UseFont = True
        gccFA2T2.AppearanceHeader.Options.UseTextOptions = True
        gccFA2T2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccFA2T2.Caption = "gccFA2T2"
        gccFA2T2.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        gccFA2T2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFA2T2.FieldName = "T2"
        gccFA2T2.Name = "gccFA2T2"
        gccFA2T2.OptionsColumn.AllowEdit = False
        gccFA2T2.OptionsColumn.FixedWidth = True
        gccFA2T2.OptionsColumn.ReadOnly = True
        gccFA2T2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T2", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        gccFA2T2.Visible = True
        gccFA2T2.VisibleIndex = 3
        gccFA2T2.Width = 70
        ' 
        ' gccFA1T1
        ' 
        gccFA1T1.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA1T1.AppearanceHeader.Options.UseFont = True
        gccFA1T1.AppearanceHeader.Options.UseTextOptions = True
        gccFA1T1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccFA1T1.Caption = "gccFA1T1"
        gccFA1T1.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        gccFA1T1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFA1T1.FieldName = "T1"
        gccFA1T1.Name = "gccFA1T1"
        gccFA1T1.OptionsColumn.AllowEdit = False
        gccFA1T1.OptionsColumn.FixedWidth = True
        gccFA1T1.OptionsColumn.ReadOnly = True
        gccFA1T1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        gccFA1T1.Visible = True
        gccFA1T1.VisibleIndex = 2
        gccFA1T1.Width = 70
        ' 
        ' gccFA1T2
        ' 
        gccFA1T2.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA1T2.AppearanceHeader.Options.UseFont = True
        gccFA1T2.AppearanceHeader.Options.UseTextOptions = True
        gccFA1T2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccFA1T2.Caption = "gccFA1T2"
        gccFA1T2.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        gccFA1T2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFA1T2.FieldName = "T2"
        gccFA1T2.Name = "gccFA1T2"
        gccFA1T2.OptionsColumn.AllowEdit = False
        gccFA1T2.OptionsColumn.FixedWidth = True
        gccFA1T2.OptionsColumn.ReadOnly = True
        gccFA1T2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T2", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        gccFA1T2.Visible = True
        gccFA1T2.VisibleIndex = 3
        gccFA1T2.Width = 70
        ' 
        ' gccT1UFVChg
        ' 
        gccT1UFVChg.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccT1UFVChg.AppearanceCell.Options.UseBackColor = True
        gccT1UFVChg.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccT1UFVChg.AppearanceHeader.Options.UseFont = True
        gccT1UFVChg.Caption = "gccT1UFVChg"
        gccT1UFVChg.ColumnEdit = txtEditNo
        gccT1UFVChg.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccT1UFVChg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccT1UFVChg.FieldName = "T1UFVChg"
        gccT1UFVChg.Name = "gccT1UFVChg"
        gccT1UFVChg.OptionsColumn.FixedWidth = True
        gccT1UFVChg.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1UFVChg", "{0:#,##0.00;(#,##0.00);     -}")})
        gccT1UFVChg.Visible = True
        gccT1UFVChg.VisibleIndex = 6
        gccT1UFVChg.Width = 80
        ' 
        ' txtEditNo
        ' 
        txtEditNo.AutoHeight = False
        txtEditNo.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        txtEditNo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEditNo.Mask.EditMask = "n2"
        txtEditNo.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtEditNo.Name = "txtEditNo"
        ' 
        ' gccT2UFVChg
        ' 
        gccT2UFVChg.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccT2UFVChg.AppearanceCell.Options.UseBackColor = True
        gccT2UFVChg.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccT2UFVChg.AppearanceHeader.Options.UseFont = True
        gccT2UFVChg.Caption = "gccT2UFVChg"
        gccT2UFVChg.ColumnEdit = txtEditNo
        gccT2UFVChg.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccT2UFVChg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccT2UFVChg.FieldName = "T2UFVChg"
        gccT2UFVChg.Name = "gccT2UFVChg"
        gccT2UFVChg.OptionsColumn.FixedWidth = True
        gccT2UFVChg.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T2UFVChg", "{0:#,##0.00;(#,##0.00);     -}")})
        gccT2UFVChg.Visible = True
        gccT2UFVChg.VisibleIndex = 9
        gccT2UFVChg.Width = 80
        ' 
        ' gccFlag
        ' 
        gccFlag.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFlag.AppearanceHeader.Options.UseFont = True
        gccFlag.Caption = "gccFlag"
        gccFlag.FieldName = "Flag"
        gccFlag.Name = "gccFlag"
        ' 
        ' gccUnrealised
        ' 
        gccUnrealised.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccUnrealised.AppearanceHeader.Options.UseFont = True
        gccUnrealised.Caption = "gccUnrealised"
        gccUnrealised.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccUnrealised.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccUnrealised.FieldName = "Unrealised"
        gccUnrealised.Name = "gccUnrealised"
        gccUnrealised.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Unrealised", "{0:#,##0.00;(#,##0.00);     -}")})
        gccUnrealised.Visible = True
        gccUnrealised.VisibleIndex = 13
        ' 
        ' gccFRFund
        ' 
        gccFRFund.Caption = "gccFRFund"
        gccFRFund.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        gccFRFund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFRFund.FieldName = "Fund"
        gccFRFund.Name = "gccFRFund"
        gccFRFund.OptionsColumn.FixedWidth = True
        gccFRFund.Visible = True
        gccFRFund.VisibleIndex = 1
        ' 
        ' gccFRBM
        ' 
        gccFRBM.Caption = "gccFRBM"
        gccFRBM.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        gccFRBM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFRBM.FieldName = "BM"
        gccFRBM.Name = "gccFRBM"
        gccFRBM.OptionsColumn.FixedWidth = True
        gccFRBM.Visible = True
        gccFRBM.VisibleIndex = 2
        ' 
        ' gccRMT2
        ' 
        gccRMT2.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccRMT2.AppearanceHeader.Options.UseFont = True
        gccRMT2.AppearanceHeader.Options.UseTextOptions = True
        gccRMT2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccRMT2.Caption = "gccRMT2"
        gccRMT2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccRMT2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccRMT2.FieldName = "T2"
        gccRMT2.Name = "gccRMT2"
        gccRMT2.OptionsColumn.AllowEdit = False
        gccRMT2.OptionsColumn.FixedWidth = True
        gccRMT2.OptionsColumn.ReadOnly = True
        gccRMT2.Visible = True
        gccRMT2.VisibleIndex = 4
        gccRMT2.Width = 65
        ' 
        ' gccRMT1
        ' 
        gccRMT1.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccRMT1.AppearanceHeader.Options.UseFont = True
        gccRMT1.AppearanceHeader.Options.UseTextOptions = True
        gccRMT1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccRMT1.Caption = "gccRMT1"
        gccRMT1.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccRMT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccRMT1.FieldName = "T1"
        gccRMT1.Name = "gccRMT1"
        gccRMT1.OptionsColumn.AllowEdit = False
        gccRMT1.OptionsColumn.FixedWidth = True
        gccRMT1.OptionsColumn.ReadOnly = True
        gccRMT1.Visible = True
        gccRMT1.VisibleIndex = 3
        gccRMT1.Width = 65
        ' 
        ' gcFA2
        ' 
        gcFA2.Dock = DockStyle.Fill
        gcFA2.Location = New Point(0, 0)
        gcFA2.MainView = gvFA2
        gcFA2.Name = "gcFA2"
        gcFA2.Size = New Size(288, 146)
        gcFA2.TabIndex = 1
        gcFA2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFA2})
        ' 
        ' gvFA2
        ' 
        gvFA2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccFA2Items, gccFA2Fund, gccFA2T1, gccFA2T2})
        GridFormatRule2.Column = gccFA2T1
        GridFormatRule2.ColumnApplyTo = gccFA2T1
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleExpression2.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        FormatConditionRuleExpression2.Appearance.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        FormatConditionRuleExpression2.Appearance.Options.UseFont = True
        FormatConditionRuleExpression2.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression2.Expression = "[PercMVNAV] <> [T1]"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        GridFormatRule3.Column = gccFA2T2
        GridFormatRule3.ColumnApplyTo = gccFA2T2
        GridFormatRule3.Name = "Format1"
        FormatConditionRuleExpression3.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        FormatConditionRuleExpression3.Appearance.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        FormatConditionRuleExpression3.Appearance.Options.UseFont = True
        FormatConditionRuleExpression3.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression3.Expression = "[PercMVNAV] <> [T2]"
        GridFormatRule3.Rule = FormatConditionRuleExpression3
        gvFA2.FormatRules.Add(GridFormatRule2)
        gvFA2.FormatRules.Add(GridFormatRule3)
        gvFA2.GridControl = gcFA2
        gvFA2.Name = "gvFA2"
        gvFA2.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFA2.OptionsSelection.EnableAppearanceFocusedRow = False
        gvFA2.OptionsView.ColumnAutoWidth = False
        gvFA2.OptionsView.EnableAppearanceEvenRow = True
        gvFA2.OptionsView.ShowFooter = True
        gvFA2.OptionsView.ShowGroupPanel = False
        ' 
        ' gccFA2Items
        ' 
        gccFA2Items.AppearanceCell.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA2Items.AppearanceCell.ForeColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        gccFA2Items.AppearanceCell.Options.UseFont = True
        gccFA2Items.AppearanceCell.Options.UseForeColor = True
        gccFA2Items.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA2Items.AppearanceHeader.Options.UseFont = True
        gccFA2Items.Caption = "gccFA2Items"
        gccFA2Items.FieldName = "StockCurrency"
        gccFA2Items.Name = "gccFA2Items"
        gccFA2Items.OptionsColumn.AllowEdit = False
        gccFA2Items.OptionsColumn.ReadOnly = True
        gccFA2Items.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "StockCurrency", "Total")})
        gccFA2Items.Visible = True
        gccFA2Items.VisibleIndex = 0
        gccFA2Items.Width = 130
        ' 
        ' gccFA2Fund
        ' 
        gccFA2Fund.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA2Fund.AppearanceHeader.Options.UseFont = True
        gccFA2Fund.AppearanceHeader.Options.UseTextOptions = True
        gccFA2Fund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccFA2Fund.Caption = "gccFA2Fund"
        gccFA2Fund.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        gccFA2Fund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFA2Fund.FieldName = "PercMVNAV"
        gccFA2Fund.Name = "gccFA2Fund"
        gccFA2Fund.OptionsColumn.AllowEdit = False
        gccFA2Fund.OptionsColumn.FixedWidth = True
        gccFA2Fund.OptionsColumn.ReadOnly = True
        gccFA2Fund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PercMVNAV", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        gccFA2Fund.Visible = True
        gccFA2Fund.VisibleIndex = 1
        gccFA2Fund.Width = 70
        ' 
        ' gcFA1
        ' 
        gcFA1.Dock = DockStyle.Fill
        GridLevelNode2.RelationName = "Level1"
        gcFA1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        gcFA1.Location = New Point(0, 0)
        gcFA1.LookAndFeel.UseDefaultLookAndFeel = False
        gcFA1.MainView = gvFA1
        gcFA1.Name = "gcFA1"
        gcFA1.Size = New Size(288, 211)
        gcFA1.TabIndex = 0
        gcFA1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFA1})
        ' 
        ' gvFA1
        ' 
        gvFA1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccFA1Items, gccFA1Fund, gccFA1T1, gccFA1T2})
        GridFormatRule4.Column = gccFA1T1
        GridFormatRule4.ColumnApplyTo = gccFA1T1
        GridFormatRule4.Name = "Format1"
        FormatConditionRuleExpression20.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        FormatConditionRuleExpression20.Appearance.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        FormatConditionRuleExpression20.Appearance.Options.UseFont = True
        FormatConditionRuleExpression20.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression20.Expression = "[PercMVNAV] <> [T1]"
        GridFormatRule4.Rule = FormatConditionRuleExpression20
        GridFormatRule5.Column = gccFA1T2
        GridFormatRule5.ColumnApplyTo = gccFA1T2
        GridFormatRule5.Name = "Format0"
        FormatConditionRuleExpression21.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        FormatConditionRuleExpression21.Appearance.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        FormatConditionRuleExpression21.Appearance.Options.UseFont = True
        FormatConditionRuleExpression21.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression21.Expression = "[PercMVNAV] <> [T2]"
        GridFormatRule5.Rule = FormatConditionRuleExpression21
        gvFA1.FormatRules.Add(GridFormatRule4)
        gvFA1.FormatRules.Add(GridFormatRule5)
        gvFA1.GridControl = gcFA1
        gvFA1.Name = "gvFA1"
        gvFA1.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFA1.OptionsSelection.EnableAppearanceFocusedRow = False
        gvFA1.OptionsView.ColumnAutoWidth = False
        gvFA1.OptionsView.EnableAppearanceEvenRow = True
        gvFA1.OptionsView.ShowFooter = True
        gvFA1.OptionsView.ShowGroupPanel = False
        ' 
        ' gccFA1Items
        ' 
        gccFA1Items.AppearanceCell.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA1Items.AppearanceCell.ForeColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        gccFA1Items.AppearanceCell.Options.UseFont = True
        gccFA1Items.AppearanceCell.Options.UseForeColor = True
        gccFA1Items.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA1Items.AppearanceHeader.Options.UseFont = True
        gccFA1Items.Caption = "gccFA1Items"
        gccFA1Items.FieldName = "KLSESectorName"
        gccFA1Items.Name = "gccFA1Items"
        gccFA1Items.OptionsColumn.AllowEdit = False
        gccFA1Items.OptionsColumn.ReadOnly = True
        gccFA1Items.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KLSESectorName", "Total")})
        gccFA1Items.Visible = True
        gccFA1Items.VisibleIndex = 0
        gccFA1Items.Width = 130
        ' 
        ' gccFA1Fund
        ' 
        gccFA1Fund.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccFA1Fund.AppearanceHeader.Options.UseFont = True
        gccFA1Fund.AppearanceHeader.Options.UseTextOptions = True
        gccFA1Fund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccFA1Fund.Caption = "gccFA1Fund"
        gccFA1Fund.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        gccFA1Fund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccFA1Fund.FieldName = "PercMVNAV"
        gccFA1Fund.Name = "gccFA1Fund"
        gccFA1Fund.OptionsColumn.AllowEdit = False
        gccFA1Fund.OptionsColumn.FixedWidth = True
        gccFA1Fund.OptionsColumn.ReadOnly = True
        gccFA1Fund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PercMVNAV", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        gccFA1Fund.Visible = True
        gccFA1Fund.VisibleIndex = 1
        gccFA1Fund.Width = 70
        ' 
        ' gcRiskMeasure
        ' 
        gcRiskMeasure.Dock = DockStyle.Fill
        GridLevelNode3.RelationName = "Level1"
        gcRiskMeasure.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        gcRiskMeasure.Location = New Point(0, 0)
        gcRiskMeasure.LookAndFeel.UseDefaultLookAndFeel = False
        gcRiskMeasure.MainView = gvRiskMeasure
        gcRiskMeasure.Name = "gcRiskMeasure"
        gcRiskMeasure.Size = New Size(288, 176)
        gcRiskMeasure.TabIndex = 0
        gcRiskMeasure.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvRiskMeasure})
        ' 
        ' gvRiskMeasure
        ' 
        gvRiskMeasure.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccRMAnalytics, gccRMBM, gccRMFund, gccRMT1, gccRMT2})
        gvRiskMeasure.GridControl = gcRiskMeasure
        gvRiskMeasure.Name = "gvRiskMeasure"
        gvRiskMeasure.OptionsSelection.EnableAppearanceFocusedCell = False
        gvRiskMeasure.OptionsSelection.EnableAppearanceFocusedRow = False
        gvRiskMeasure.OptionsView.ColumnAutoWidth = False
        gvRiskMeasure.OptionsView.EnableAppearanceEvenRow = True
        gvRiskMeasure.OptionsView.ShowGroupPanel = False
        ' 
        ' gccRMAnalytics
        ' 
        gccRMAnalytics.AppearanceCell.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccRMAnalytics.AppearanceCell.ForeColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        gccRMAnalytics.AppearanceCell.Options.UseFont = True
        gccRMAnalytics.AppearanceCell.Options.UseForeColor = True
        gccRMAnalytics.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccRMAnalytics.AppearanceHeader.Options.UseFont = True
        gccRMAnalytics.Caption = "gccRMAnalytics"
        gccRMAnalytics.FieldName = "Analytics"
        gccRMAnalytics.Name = "gccRMAnalytics"
        gccRMAnalytics.OptionsColumn.AllowEdit = False
        gccRMAnalytics.OptionsColumn.ReadOnly = True
        gccRMAnalytics.Visible = True
        gccRMAnalytics.VisibleIndex = 0
        gccRMAnalytics.Width = 100
        ' 
        ' gccRMBM
        ' 
        gccRMBM.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccRMBM.AppearanceHeader.Options.UseFont = True
        gccRMBM.AppearanceHeader.Options.UseTextOptions = True
        gccRMBM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccRMBM.Caption = "gccRMBM"
        gccRMBM.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccRMBM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccRMBM.FieldName = "BM"
        gccRMBM.Name = "gccRMBM"
        gccRMBM.OptionsColumn.AllowEdit = False
        gccRMBM.OptionsColumn.FixedWidth = True
        gccRMBM.OptionsColumn.ReadOnly = True
        gccRMBM.Visible = True
        gccRMBM.VisibleIndex = 1
        gccRMBM.Width = 65
        ' 
        ' gccRMFund
        ' 
        gccRMFund.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccRMFund.AppearanceHeader.Options.UseFont = True
        gccRMFund.AppearanceHeader.Options.UseTextOptions = True
        gccRMFund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gccRMFund.Caption = "gccRMFund"
        gccRMFund.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccRMFund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccRMFund.FieldName = "Fund"
        gccRMFund.Name = "gccRMFund"
        gccRMFund.OptionsColumn.AllowEdit = False
        gccRMFund.OptionsColumn.FixedWidth = True
        gccRMFund.OptionsColumn.ReadOnly = True
        gccRMFund.Visible = True
        gccRMFund.VisibleIndex = 2
        gccRMFund.Width = 65
        ' 
        ' fpFAItems
        ' 
        fpFAItems.Controls.Add(chkListFAItems)
        fpFAItems.Location = New Point(682, 227)
        fpFAItems.Name = "fpFAItems"
        fpFAItems.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopRight
        fpFAItems.Options.CloseOnOuterClick = True
        fpFAItems.OptionsButtonPanel.ButtonPanelContentAlignment = ContentAlignment.MiddleCenter
        fpFAItems.OptionsButtonPanel.ButtonPanelHeight = 40
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), Image)
        ButtonImageOptions2.Image = CType(resources.GetObject("ButtonImageOptions2.Image"), Image)
        fpFAItems.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Ok", True, ButtonImageOptions1, True, Nothing), New DevExpress.Utils.PeekFormButton("Cancel", True, ButtonImageOptions2, True, Nothing)})
        fpFAItems.OptionsButtonPanel.ShowButtonPanel = True
        fpFAItems.OwnerControl = tnpFA
        fpFAItems.Padding = New Padding(0, 40, 0, 0)
        fpFAItems.Size = New Size(197, 189)
        fpFAItems.TabIndex = 1
        ' 
        ' chkListFAItems
        ' 
        chkListFAItems.CheckOnClick = True
        chkListFAItems.Cursor = Cursors.Default
        chkListFAItems.Dock = DockStyle.Fill
        chkListFAItems.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("qAssetClass", "Asset Class"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("CountryName", "Country"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("StockCurrency", "Currenccy"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("IssuerGrpName", "Issuer Group"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("KLSESectorName", "KLSE Sector"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Rating", "Rating")})
        chkListFAItems.Location = New Point(0, 40)
        chkListFAItems.Name = "chkListFAItems"
        chkListFAItems.Size = New Size(197, 149)
        chkListFAItems.TabIndex = 0
        ' 
        ' tnpFA
        ' 
        tnpFA.Buttons.Add(nbFund)
        tnpFA.Buttons.Add(nbMainMenu)
        tnpFA.Buttons.Add(nbChartAll)
        tnpFA.Buttons.Add(nbListEQTOrder)
        tnpFA.Buttons.Add(nbListBndOrder)
        tnpFA.Buttons.Add(nbExport)
        tnpFA.Categories.AddRange(New DevExpress.XtraBars.Navigation.TileNavCategory() {tncFundSim, tncDashboard})
        tnpFA.DefaultCategory.Name = "TileNavCategory1"
        tnpFA.DefaultCategory.OwnerCollection = Nothing
        tnpFA.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        tnpFA.Dock = DockStyle.Top
        tnpFA.Location = New Point(0, 0)
        tnpFA.LookAndFeel.UseDefaultLookAndFeel = False
        tnpFA.Name = "tnpFA"
        tnpFA.Size = New Size(1514, 34)
        tnpFA.TabIndex = 24
        tnpFA.Text = "tnpFA"
        ' 
        ' nbFund
        ' 
        nbFund.Appearance.ForeColor = Color.Black
        nbFund.Appearance.Options.UseForeColor = True
        nbFund.Caption = "nbFund"
        nbFund.Glyph = CType(resources.GetObject("nbFund.Glyph"), Image)
        nbFund.Name = "nbFund"
        ' 
        ' nbMainMenu
        ' 
        nbMainMenu.Caption = Nothing
        nbMainMenu.IsMain = True
        nbMainMenu.Name = "nbMainMenu"
        ' 
        ' nbChartAll
        ' 
        nbChartAll.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        nbChartAll.Caption = Nothing
        nbChartAll.Glyph = CType(resources.GetObject("nbChartAll.Glyph"), Image)
        nbChartAll.Name = "nbChartAll"
        ' 
        ' nbListEQTOrder
        ' 
        nbListEQTOrder.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        nbListEQTOrder.Caption = "Equity List"
        nbListEQTOrder.Glyph = My.Resources.Resources.Equitydeal3
        nbListEQTOrder.Name = "nbListEQTOrder"
        ' 
        ' nbListBndOrder
        ' 
        nbListBndOrder.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        nbListBndOrder.Caption = "Bond List"
        nbListBndOrder.Glyph = My.Resources.Resources.Bond
        nbListBndOrder.Name = "nbListBndOrder"
        ' 
        ' nbExport
        ' 
        nbExport.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        nbExport.Caption = Nothing
        nbExport.Glyph = CType(resources.GetObject("nbExport.Glyph"), Image)
        nbExport.Name = "nbExport"
        ' 
        ' tncFundSim
        ' 
        tncFundSim.Caption = "Fund Simulation"
        tncFundSim.GroupName = "Fund Analytics"
        tncFundSim.Items.AddRange(New DevExpress.XtraBars.Navigation.TileNavItem() {tniSP1Y, tniSP3Y})
        tncFundSim.Name = "tncFundSim"
        tncFundSim.OwnerCollection = tnpFA.Categories
        tncFundSim.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement11.Image = CType(resources.GetObject("TileItemElement11.Image"), Image)
        TileItemElement11.Text = "Fund Simulation"
        tncFundSim.Tile.Elements.Add(TileItemElement11)
        tncFundSim.Tile.Name = "TileBarItem2"
        ' 
        ' tniSP1Y
        ' 
        tniSP1Y.Caption = "1 Year"
        tniSP1Y.GroupName = "Sampling Period"
        tniSP1Y.Name = "tniSP1Y"
        tniSP1Y.OwnerCollection = tncFundSim.Items
        tniSP1Y.SubItems.AddRange(New DevExpress.XtraBars.Navigation.TileNavSubItem() {tns1YMC, tns1YM, tns1YQ, tns1YF})
        tniSP1Y.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement5.Image = CType(resources.GetObject("TileItemElement5.Image"), Image)
        TileItemElement5.Text = "1 Year"
        TileItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tniSP1Y.Tile.Elements.Add(TileItemElement5)
        tniSP1Y.Tile.Name = "TileBarItem1"
        ' 
        ' tns1YMC
        ' 
        tns1YMC.Caption = "Monte Carlo"
        tns1YMC.GroupName = "Simulation Method"
        tns1YMC.Name = "tns1YMC"
        tns1YMC.Tag = "MC"
        tns1YMC.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement1.Image = CType(resources.GetObject("TileItemElement1.Image"), Image)
        TileItemElement1.Text = "Monte Carlo"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns1YMC.Tile.Elements.Add(TileItemElement1)
        tns1YMC.Tile.Name = "TileBarItem4"
        ' 
        ' tns1YM
        ' 
        tns1YM.Caption = "Month"
        tns1YM.GroupName = "Simulation Method"
        tns1YM.Name = "tns1YM"
        tns1YM.Tag = "M"
        tns1YM.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement2.Image = CType(resources.GetObject("TileItemElement2.Image"), Image)
        TileItemElement2.Text = "Month"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns1YM.Tile.Elements.Add(TileItemElement2)
        tns1YM.Tile.Name = "TileBarItem5"
        ' 
        ' tns1YQ
        ' 
        tns1YQ.Caption = "Quarter"
        tns1YQ.GroupName = "Simulation Method"
        tns1YQ.Name = "tns1YQ"
        tns1YQ.Tag = "Q"
        tns1YQ.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement3.Image = CType(resources.GetObject("TileItemElement3.Image"), Image)
        TileItemElement3.Text = "Quarter"
        TileItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns1YQ.Tile.Elements.Add(TileItemElement3)
        tns1YQ.Tile.Name = "TileBarItem6"
        ' 
        ' tns1YF
        ' 
        tns1YF.Caption = "Full Period"
        tns1YF.GroupName = "Simulation Method"
        tns1YF.Name = "tns1YF"
        tns1YF.Tag = "F"
        tns1YF.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement4.Image = CType(resources.GetObject("TileItemElement4.Image"), Image)
        TileItemElement4.Text = "Full Period"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns1YF.Tile.Elements.Add(TileItemElement4)
        tns1YF.Tile.Name = "TileBarItem7"
        ' 
        ' tniSP3Y
        ' 
        tniSP3Y.Caption = "3 Years"
        tniSP3Y.GroupName = "Sampling Period"
        tniSP3Y.Name = "tniSP3Y"
        tniSP3Y.OwnerCollection = tncFundSim.Items
        tniSP3Y.SubItems.AddRange(New DevExpress.XtraBars.Navigation.TileNavSubItem() {tns3YMC, tns3YM, tns3YQ, tns3YF})
        tniSP3Y.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement10.Image = CType(resources.GetObject("TileItemElement10.Image"), Image)
        TileItemElement10.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement10.Text = "3 Years"
        TileItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tniSP3Y.Tile.Elements.Add(TileItemElement10)
        tniSP3Y.Tile.Name = "TileBarItem3"
        ' 
        ' tns3YMC
        ' 
        tns3YMC.Caption = "Monte Carlo"
        tns3YMC.GroupName = "Simulation Period"
        tns3YMC.Name = "tns3YMC"
        tns3YMC.Tag = "MC"
        tns3YMC.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement6.Image = CType(resources.GetObject("TileItemElement6.Image"), Image)
        TileItemElement6.Text = "Monte Carlo"
        TileItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns3YMC.Tile.Elements.Add(TileItemElement6)
        tns3YMC.Tile.Name = "TileBarItem8"
        ' 
        ' tns3YM
        ' 
        tns3YM.Caption = "Month"
        tns3YM.GroupName = "Simulation Period"
        tns3YM.Name = "tns3YM"
        tns3YM.Tag = "M"
        tns3YM.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement7.Image = CType(resources.GetObject("TileItemElement7.Image"), Image)
        TileItemElement7.Text = "Month"
        TileItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns3YM.Tile.Elements.Add(TileItemElement7)
        tns3YM.Tile.Name = "TileBarItem9"
        ' 
        ' tns3YQ
        ' 
        tns3YQ.Caption = "Quarter"
        tns3YQ.GroupName = "Simulation Period"
        tns3YQ.Name = "tns3YQ"
        tns3YQ.Tag = "Q"
        tns3YQ.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement8.Image = CType(resources.GetObject("TileItemElement8.Image"), Image)
        TileItemElement8.Text = "Quarter"
        TileItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns3YQ.Tile.Elements.Add(TileItemElement8)
        tns3YQ.Tile.Name = "TileBarItem10"
        ' 
        ' tns3YF
        ' 
        tns3YF.Caption = "Full Period"
        tns3YF.GroupName = "Simulation Period"
        tns3YF.Name = "tns3YF"
        tns3YF.Tag = "F"
        tns3YF.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement9.Image = CType(resources.GetObject("TileItemElement9.Image"), Image)
        TileItemElement9.Text = "Full Period"
        TileItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tns3YF.Tile.Elements.Add(TileItemElement9)
        tns3YF.Tile.Name = "TileBarItem11"
        ' 
        ' tncDashboard
        ' 
        tncDashboard.Caption = "Fund Facts"
        tncDashboard.GroupName = "Dashboard"
        tncDashboard.Items.AddRange(New DevExpress.XtraBars.Navigation.TileNavItem() {tniFFFundRtn, tniFFFundPrice})
        tncDashboard.Name = "tncDashboard"
        tncDashboard.OwnerCollection = tnpFA.Categories
        tncDashboard.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement14.Image = CType(resources.GetObject("TileItemElement14.Image"), Image)
        TileItemElement14.Text = "Fund Facts"
        tncDashboard.Tile.Elements.Add(TileItemElement14)
        tncDashboard.Tile.Name = "TileBarItem2"
        ' 
        ' tniFFFundRtn
        ' 
        tniFFFundRtn.Caption = "Fund Return"
        tniFFFundRtn.Name = "tniFFFundRtn"
        tniFFFundRtn.OwnerCollection = tncDashboard.Items
        tniFFFundRtn.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement12.Image = CType(resources.GetObject("TileItemElement12.Image"), Image)
        TileItemElement12.Text = "Fund Return"
        TileItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tniFFFundRtn.Tile.Elements.Add(TileItemElement12)
        tniFFFundRtn.Tile.Name = "TileBarItem1"
        ' 
        ' tniFFFundPrice
        ' 
        tniFFFundPrice.Caption = "Fund Prices"
        tniFFFundPrice.Name = "tniFFFundPrice"
        tniFFFundPrice.OwnerCollection = tncDashboard.Items
        tniFFFundPrice.Tile.DropDownOptions.BeakColor = Color.Empty
        TileItemElement13.Image = CType(resources.GetObject("TileItemElement13.Image"), Image)
        TileItemElement13.Text = "Fund Prices"
        TileItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        tniFFFundPrice.Tile.Elements.Add(TileItemElement13)
        tniFFFundPrice.Tile.Name = "TileBarItem3"
        ' 
        ' fpStockInfo
        ' 
        fpStockInfo.Appearance.BackColor = Color.White
        fpStockInfo.Appearance.Options.UseBackColor = True
        fpStockInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        fpStockInfo.Controls.Add(lblSecKLSESectorDesc)
        fpStockInfo.Controls.Add(lblSecKLSESector)
        fpStockInfo.Controls.Add(lblSecAssetClassDesc)
        fpStockInfo.Controls.Add(lblSecAssetClass)
        fpStockInfo.Controls.Add(lblSecStockCurrencyDesc)
        fpStockInfo.Controls.Add(lblSecStockCurrency)
        fpStockInfo.Controls.Add(lblSecStockDescDesc)
        fpStockInfo.Controls.Add(lblSecStockDesc)
        fpStockInfo.Controls.Add(lblSecVaRDesc)
        fpStockInfo.Controls.Add(lblSecVaR)
        fpStockInfo.Controls.Add(lblSecCVaRDesc)
        fpStockInfo.Controls.Add(lblSecCVaR)
        fpStockInfo.Controls.Add(lblSecRtnDesc)
        fpStockInfo.Controls.Add(lblSecRtn)
        fpStockInfo.Controls.Add(lblSecVolDesc)
        fpStockInfo.Controls.Add(lblSecVol)
        fpStockInfo.Controls.Add(lblSecStockNameDesc)
        fpStockInfo.Controls.Add(lblSecStockName)
        fpStockInfo.Controls.Add(lblSecStockCodeDesc)
        fpStockInfo.Controls.Add(lblSecStockCode)
        fpStockInfo.Location = New Point(258, 148)
        fpStockInfo.Name = "fpStockInfo"
        fpStockInfo.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Top
        fpStockInfo.Options.CloseOnOuterClick = True
        fpStockInfo.OptionsBeakPanel.BackColor = Color.White
        fpStockInfo.OwnerControl = gcFundSim
        fpStockInfo.Size = New Size(428, 245)
        fpStockInfo.TabIndex = 2
        ' 
        ' lblSecKLSESectorDesc
        ' 
        lblSecKLSESectorDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecKLSESectorDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecKLSESectorDesc.Appearance.Options.UseFont = True
        lblSecKLSESectorDesc.Appearance.Options.UseForeColor = True
        lblSecKLSESectorDesc.Location = New Point(139, 114)
        lblSecKLSESectorDesc.Name = "lblSecKLSESectorDesc"
        lblSecKLSESectorDesc.Size = New Size(123, 13)
        lblSecKLSESectorDesc.TabIndex = 44
        lblSecKLSESectorDesc.Text = "lblSecKLSESectorDesc"
        ' 
        ' lblSecKLSESector
        ' 
        lblSecKLSESector.Location = New Point(22, 114)
        lblSecKLSESector.Name = "lblSecKLSESector"
        lblSecKLSESector.Size = New Size(81, 13)
        lblSecKLSESector.TabIndex = 43
        lblSecKLSESector.Text = "lblSecKLSESector"
        ' 
        ' lblSecAssetClassDesc
        ' 
        lblSecAssetClassDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecAssetClassDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecAssetClassDesc.Appearance.Options.UseFont = True
        lblSecAssetClassDesc.Appearance.Options.UseForeColor = True
        lblSecAssetClassDesc.Location = New Point(139, 95)
        lblSecAssetClassDesc.Name = "lblSecAssetClassDesc"
        lblSecAssetClassDesc.Size = New Size(121, 13)
        lblSecAssetClassDesc.TabIndex = 42
        lblSecAssetClassDesc.Text = "lblSecAssetClassDesc"
        ' 
        ' lblSecAssetClass
        ' 
        lblSecAssetClass.Location = New Point(22, 95)
        lblSecAssetClass.Name = "lblSecAssetClass"
        lblSecAssetClass.Size = New Size(79, 13)
        lblSecAssetClass.TabIndex = 41
        lblSecAssetClass.Text = "lblSecAssetClass"
        ' 
        ' lblSecStockCurrencyDesc
        ' 
        lblSecStockCurrencyDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecStockCurrencyDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecStockCurrencyDesc.Appearance.Options.UseFont = True
        lblSecStockCurrencyDesc.Appearance.Options.UseForeColor = True
        lblSecStockCurrencyDesc.Location = New Point(139, 76)
        lblSecStockCurrencyDesc.Name = "lblSecStockCurrencyDesc"
        lblSecStockCurrencyDesc.Size = New Size(143, 13)
        lblSecStockCurrencyDesc.TabIndex = 38
        lblSecStockCurrencyDesc.Text = "lblSecStockCurrencyDesc"
        ' 
        ' lblSecStockCurrency
        ' 
        lblSecStockCurrency.Location = New Point(22, 76)
        lblSecStockCurrency.Name = "lblSecStockCurrency"
        lblSecStockCurrency.Size = New Size(97, 13)
        lblSecStockCurrency.TabIndex = 37
        lblSecStockCurrency.Text = "lblSecStockCurrency"
        ' 
        ' lblSecStockDescDesc
        ' 
        lblSecStockDescDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecStockDescDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecStockDescDesc.Appearance.Options.UseFont = True
        lblSecStockDescDesc.Appearance.Options.UseForeColor = True
        lblSecStockDescDesc.Location = New Point(139, 57)
        lblSecStockDescDesc.Name = "lblSecStockDescDesc"
        lblSecStockDescDesc.Size = New Size(119, 13)
        lblSecStockDescDesc.TabIndex = 36
        lblSecStockDescDesc.Text = "lblSecStockDescDesc"
        ' 
        ' lblSecStockDesc
        ' 
        lblSecStockDesc.Location = New Point(22, 57)
        lblSecStockDesc.Name = "lblSecStockDesc"
        lblSecStockDesc.Size = New Size(76, 13)
        lblSecStockDesc.TabIndex = 35
        lblSecStockDesc.Text = "lblSecStockDesc"
        ' 
        ' lblSecVaRDesc
        ' 
        lblSecVaRDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecVaRDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecVaRDesc.Appearance.Options.UseFont = True
        lblSecVaRDesc.Appearance.Options.UseForeColor = True
        lblSecVaRDesc.Location = New Point(22, 215)
        lblSecVaRDesc.Name = "lblSecVaRDesc"
        lblSecVaRDesc.Size = New Size(82, 13)
        lblSecVaRDesc.TabIndex = 34
        lblSecVaRDesc.Text = "lblSecVaRDesc"
        ' 
        ' lblSecVaR
        ' 
        lblSecVaR.Location = New Point(22, 196)
        lblSecVaR.Name = "lblSecVaR"
        lblSecVaR.Size = New Size(46, 13)
        lblSecVaR.TabIndex = 33
        lblSecVaR.Text = "lblSecVaR"
        ' 
        ' lblSecCVaRDesc
        ' 
        lblSecCVaRDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecCVaRDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecCVaRDesc.Appearance.Options.UseFont = True
        lblSecCVaRDesc.Appearance.Options.UseForeColor = True
        lblSecCVaRDesc.Location = New Point(139, 215)
        lblSecCVaRDesc.Name = "lblSecCVaRDesc"
        lblSecCVaRDesc.Size = New Size(89, 13)
        lblSecCVaRDesc.TabIndex = 32
        lblSecCVaRDesc.Text = "lblSecCVaRDesc"
        ' 
        ' lblSecCVaR
        ' 
        lblSecCVaR.Location = New Point(139, 196)
        lblSecCVaR.Name = "lblSecCVaR"
        lblSecCVaR.Size = New Size(53, 13)
        lblSecCVaR.TabIndex = 31
        lblSecCVaR.Text = "lblSecCVaR"
        ' 
        ' lblSecRtnDesc
        ' 
        lblSecRtnDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecRtnDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecRtnDesc.Appearance.Options.UseFont = True
        lblSecRtnDesc.Appearance.Options.UseForeColor = True
        lblSecRtnDesc.Location = New Point(139, 171)
        lblSecRtnDesc.Name = "lblSecRtnDesc"
        lblSecRtnDesc.Size = New Size(80, 13)
        lblSecRtnDesc.TabIndex = 30
        lblSecRtnDesc.Text = "lblSecRtnDesc"
        ' 
        ' lblSecRtn
        ' 
        lblSecRtn.Location = New Point(139, 152)
        lblSecRtn.Name = "lblSecRtn"
        lblSecRtn.Size = New Size(44, 13)
        lblSecRtn.TabIndex = 29
        lblSecRtn.Text = "lblSecRtn"
        ' 
        ' lblSecVolDesc
        ' 
        lblSecVolDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecVolDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecVolDesc.Appearance.Options.UseFont = True
        lblSecVolDesc.Appearance.Options.UseForeColor = True
        lblSecVolDesc.Location = New Point(22, 171)
        lblSecVolDesc.Name = "lblSecVolDesc"
        lblSecVolDesc.Size = New Size(77, 13)
        lblSecVolDesc.TabIndex = 28
        lblSecVolDesc.Text = "lblSecVolDesc"
        ' 
        ' lblSecVol
        ' 
        lblSecVol.Location = New Point(22, 152)
        lblSecVol.Name = "lblSecVol"
        lblSecVol.Size = New Size(41, 13)
        lblSecVol.TabIndex = 27
        lblSecVol.Text = "lblSecVol"
        ' 
        ' lblSecStockNameDesc
        ' 
        lblSecStockNameDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecStockNameDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecStockNameDesc.Appearance.Options.UseFont = True
        lblSecStockNameDesc.Appearance.Options.UseForeColor = True
        lblSecStockNameDesc.Location = New Point(139, 38)
        lblSecStockNameDesc.Name = "lblSecStockNameDesc"
        lblSecStockNameDesc.Size = New Size(124, 13)
        lblSecStockNameDesc.TabIndex = 26
        lblSecStockNameDesc.Text = "lblSecStockNameDesc"
        ' 
        ' lblSecStockName
        ' 
        lblSecStockName.Location = New Point(22, 38)
        lblSecStockName.Name = "lblSecStockName"
        lblSecStockName.Size = New Size(80, 13)
        lblSecStockName.TabIndex = 25
        lblSecStockName.Text = "lblSecStockName"
        ' 
        ' lblSecStockCodeDesc
        ' 
        lblSecStockCodeDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSecStockCodeDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSecStockCodeDesc.Appearance.Options.UseFont = True
        lblSecStockCodeDesc.Appearance.Options.UseForeColor = True
        lblSecStockCodeDesc.Location = New Point(139, 19)
        lblSecStockCodeDesc.Name = "lblSecStockCodeDesc"
        lblSecStockCodeDesc.Size = New Size(120, 13)
        lblSecStockCodeDesc.TabIndex = 24
        lblSecStockCodeDesc.Text = "lblSecStockCodeDesc"
        ' 
        ' lblSecStockCode
        ' 
        lblSecStockCode.Location = New Point(22, 19)
        lblSecStockCode.Name = "lblSecStockCode"
        lblSecStockCode.Size = New Size(78, 13)
        lblSecStockCode.TabIndex = 19
        lblSecStockCode.Text = "lblSecStockCode"
        ' 
        ' gcFundSim
        ' 
        gcFundSim.Dock = DockStyle.Fill
        gcFundSim.Location = New Point(0, 87)
        gcFundSim.MainView = gvFundSim
        gcFundSim.Name = "gcFundSim"
        gcFundSim.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {txtEditPerc, txtEditNo, cmbStockCode, chkEdit, txtEditPrice})
        gcFundSim.Size = New Size(1043, 567)
        gcFundSim.TabIndex = 0
        gcFundSim.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFundSim})
        ' 
        ' gvFundSim
        ' 
        gvFundSim.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccStockCode, gccStockName, gccPercMVNAV, gccUFV, gccChkT1, gccT1Perc, gccT1UFVChg, gccChkT2, gccT2Perc, gccT2UFVChg, gccStockCurrency, gccPriceCurr, gccMVFC, gccUnrealised, gccAssetClass, gccFlag, gccExchgRate})
        GridFormatRule1.Column = gccT1UFVChg
        GridFormatRule1.ColumnApplyTo = gccT1UFVChg
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = 0.0R
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule6.Column = gccT2UFVChg
        GridFormatRule6.ColumnApplyTo = gccT2UFVChg
        GridFormatRule6.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = 0.0R
        GridFormatRule6.Rule = FormatConditionRuleValue2
        GridFormatRule7.ApplyToRow = True
        GridFormatRule7.Column = gccFlag
        GridFormatRule7.ColumnApplyTo = gccFlag
        GridFormatRule7.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = Color.PaleGreen
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = CShort(1)
        GridFormatRule7.Rule = FormatConditionRuleValue3
        GridFormatRule8.Column = gccUnrealised
        GridFormatRule8.ColumnApplyTo = gccUnrealised
        GridFormatRule8.Name = "Format3"
        FormatConditionRuleValue4.Appearance.ForeColor = Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = 0.0R
        GridFormatRule8.Rule = FormatConditionRuleValue4
        gvFundSim.FormatRules.Add(GridFormatRule1)
        gvFundSim.FormatRules.Add(GridFormatRule6)
        gvFundSim.FormatRules.Add(GridFormatRule7)
        gvFundSim.FormatRules.Add(GridFormatRule8)
        gvFundSim.GridControl = gcFundSim
        gvFundSim.Name = "gvFundSim"
        gvFundSim.OptionsPrint.AutoWidth = False
        gvFundSim.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFundSim.OptionsSelection.EnableAppearanceFocusedRow = False
        gvFundSim.OptionsView.ColumnAutoWidth = False
        gvFundSim.OptionsView.ShowFooter = True
        gvFundSim.OptionsView.ShowGroupPanel = False
        ' 
        ' gccStockCode
        ' 
        gccStockCode.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccStockCode.AppearanceHeader.Options.UseFont = True
        gccStockCode.Caption = "gccStockCode"
        gccStockCode.ColumnEdit = cmbStockCode
        gccStockCode.FieldName = "qStockCode"
        gccStockCode.Name = "gccStockCode"
        gccStockCode.OptionsColumn.FixedWidth = True
        gccStockCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qStockCode", "Total: {0}")})
        gccStockCode.Visible = True
        gccStockCode.VisibleIndex = 0
        gccStockCode.Width = 80
        ' 
        ' cmbStockCode
        ' 
        cmbStockCode.AutoHeight = False
        cmbStockCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbStockCode.Name = "cmbStockCode"
        cmbStockCode.NullText = ""
        ' 
        ' gccStockName
        ' 
        gccStockName.AppearanceCell.Options.UseTextOptions = True
        gccStockName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        gccStockName.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccStockName.AppearanceHeader.Options.UseFont = True
        gccStockName.Caption = "gccStockName"
        gccStockName.FieldName = "StockName"
        gccStockName.Name = "gccStockName"
        gccStockName.OptionsColumn.AllowEdit = False
        gccStockName.OptionsColumn.FixedWidth = True
        gccStockName.OptionsColumn.ReadOnly = True
        gccStockName.Visible = True
        gccStockName.VisibleIndex = 1
        gccStockName.Width = 120
        ' 
        ' gccPercMVNAV
        ' 
        gccPercMVNAV.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccPercMVNAV.AppearanceHeader.Options.UseFont = True
        gccPercMVNAV.Caption = "gccPercMVNAV"
        gccPercMVNAV.DisplayFormat.FormatString = "p2"
        gccPercMVNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccPercMVNAV.FieldName = "PercMVNAV"
        gccPercMVNAV.Name = "gccPercMVNAV"
        gccPercMVNAV.OptionsColumn.AllowEdit = False
        gccPercMVNAV.OptionsColumn.FixedWidth = True
        gccPercMVNAV.OptionsColumn.ReadOnly = True
        gccPercMVNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PercMVNAV", "{0:p2}")})
        gccPercMVNAV.Visible = True
        gccPercMVNAV.VisibleIndex = 2
        gccPercMVNAV.Width = 65
        ' 
        ' gccUFV
        ' 
        gccUFV.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccUFV.AppearanceHeader.Options.UseFont = True
        gccUFV.Caption = "gccUFV"
        gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccUFV.FieldName = "UnitFaceValue"
        gccUFV.Name = "gccUFV"
        gccUFV.OptionsColumn.AllowEdit = False
        gccUFV.OptionsColumn.FixedWidth = True
        gccUFV.OptionsColumn.ReadOnly = True
        gccUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:#,##0.00;(#,##0.00);     -}")})
        gccUFV.Visible = True
        gccUFV.VisibleIndex = 3
        gccUFV.Width = 90
        ' 
        ' gccChkT1
        ' 
        gccChkT1.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccChkT1.AppearanceHeader.Options.UseFont = True
        gccChkT1.Caption = "gccChkT1"
        gccChkT1.ColumnEdit = chkEdit
        gccChkT1.FieldName = "ChkT1"
        gccChkT1.Name = "gccChkT1"
        gccChkT1.OptionsColumn.FixedWidth = True
        gccChkT1.Visible = True
        gccChkT1.VisibleIndex = 4
        gccChkT1.Width = 25
        ' 
        ' chkEdit
        ' 
        chkEdit.AutoHeight = False
        chkEdit.Name = "chkEdit"
        ' 
        ' gccT1Perc
        ' 
        gccT1Perc.AppearanceCell.BackColor = Color.LightCyan
        gccT1Perc.AppearanceCell.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccT1Perc.AppearanceCell.Options.UseBackColor = True
        gccT1Perc.AppearanceCell.Options.UseFont = True
        gccT1Perc.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccT1Perc.AppearanceHeader.Options.UseFont = True
        gccT1Perc.Caption = "gccT1Perc"
        gccT1Perc.ColumnEdit = txtEditPerc
        gccT1Perc.DisplayFormat.FormatString = "p2"
        gccT1Perc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccT1Perc.FieldName = "T1"
        gccT1Perc.Name = "gccT1Perc"
        gccT1Perc.OptionsColumn.FixedWidth = True
        gccT1Perc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1", "{0:p2}")})
        gccT1Perc.Visible = True
        gccT1Perc.VisibleIndex = 5
        gccT1Perc.Width = 60
        ' 
        ' txtEditPerc
        ' 
        txtEditPerc.AutoHeight = False
        txtEditPerc.DisplayFormat.FormatString = "p2"
        txtEditPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEditPerc.EditFormat.FormatString = "p"
        txtEditPerc.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEditPerc.Mask.EditMask = "p"
        txtEditPerc.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtEditPerc.Name = "txtEditPerc"
        ' 
        ' gccChkT2
        ' 
        gccChkT2.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccChkT2.AppearanceHeader.Options.UseFont = True
        gccChkT2.Caption = "gccChkT2"
        gccChkT2.ColumnEdit = chkEdit
        gccChkT2.FieldName = "ChkT2"
        gccChkT2.Name = "gccChkT2"
        gccChkT2.OptionsColumn.FixedWidth = True
        gccChkT2.Visible = True
        gccChkT2.VisibleIndex = 7
        gccChkT2.Width = 25
        ' 
        ' gccT2Perc
        ' 
        gccT2Perc.AppearanceCell.BackColor = Color.LightCyan
        gccT2Perc.AppearanceCell.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccT2Perc.AppearanceCell.Options.UseBackColor = True
        gccT2Perc.AppearanceCell.Options.UseFont = True
        gccT2Perc.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccT2Perc.AppearanceHeader.Options.UseFont = True
        gccT2Perc.Caption = "gccT2Perc"
        gccT2Perc.ColumnEdit = txtEditPerc
        gccT2Perc.DisplayFormat.FormatString = "p2"
        gccT2Perc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccT2Perc.FieldName = "T2"
        gccT2Perc.Name = "gccT2Perc"
        gccT2Perc.OptionsColumn.FixedWidth = True
        gccT2Perc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T2", "{0:p2}")})
        gccT2Perc.Visible = True
        gccT2Perc.VisibleIndex = 8
        gccT2Perc.Width = 60
        ' 
        ' gccStockCurrency
        ' 
        gccStockCurrency.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccStockCurrency.AppearanceHeader.Options.UseFont = True
        gccStockCurrency.Caption = "gccStockCurrency"
        gccStockCurrency.FieldName = "StockCurrency"
        gccStockCurrency.Name = "gccStockCurrency"
        gccStockCurrency.OptionsColumn.AllowEdit = False
        gccStockCurrency.OptionsColumn.FixedWidth = True
        gccStockCurrency.OptionsColumn.ReadOnly = True
        gccStockCurrency.Visible = True
        gccStockCurrency.VisibleIndex = 10
        gccStockCurrency.Width = 40
        ' 
        ' gccPriceCurr
        ' 
        gccPriceCurr.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccPriceCurr.AppearanceHeader.Options.UseFont = True
        gccPriceCurr.Caption = "gccPriceCurr"
        gccPriceCurr.ColumnEdit = txtEditPrice
        gccPriceCurr.FieldName = "PriceCurr"
        gccPriceCurr.Name = "gccPriceCurr"
        gccPriceCurr.OptionsColumn.FixedWidth = True
        gccPriceCurr.Visible = True
        gccPriceCurr.VisibleIndex = 11
        gccPriceCurr.Width = 60
        ' 
        ' txtEditPrice
        ' 
        txtEditPrice.AutoHeight = False
        txtEditPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEditPrice.Mask.EditMask = "n"
        txtEditPrice.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtEditPrice.Name = "txtEditPrice"
        ' 
        ' gccMVFC
        ' 
        gccMVFC.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccMVFC.AppearanceHeader.Options.UseFont = True
        gccMVFC.Caption = "gccMVFC"
        gccMVFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        gccMVFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccMVFC.FieldName = "MarketValueFC"
        gccMVFC.Name = "gccMVFC"
        gccMVFC.OptionsColumn.AllowEdit = False
        gccMVFC.OptionsColumn.FixedWidth = True
        gccMVFC.OptionsColumn.ReadOnly = True
        gccMVFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", "{0:#,##0.00;(#,##0.00);     -}")})
        gccMVFC.Visible = True
        gccMVFC.VisibleIndex = 12
        gccMVFC.Width = 90
        ' 
        ' gccAssetClass
        ' 
        gccAssetClass.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccAssetClass.AppearanceHeader.Options.UseFont = True
        gccAssetClass.Caption = "gccAssetClass"
        gccAssetClass.FieldName = "qAssetClass"
        gccAssetClass.Name = "gccAssetClass"
        gccAssetClass.OptionsColumn.AllowEdit = False
        gccAssetClass.OptionsColumn.ReadOnly = True
        gccAssetClass.Visible = True
        gccAssetClass.VisibleIndex = 14
        gccAssetClass.Width = 60
        ' 
        ' gccExchgRate
        ' 
        gccExchgRate.AppearanceHeader.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gccExchgRate.AppearanceHeader.Options.UseFont = True
        gccExchgRate.Caption = "gccExchgRate"
        gccExchgRate.FieldName = "ExchgRate"
        gccExchgRate.Name = "gccExchgRate"
        ' 
        ' cmbFundCode
        ' 
        cmbFundCode.Location = New Point(18, 33)
        cmbFundCode.Name = "cmbFundCode"
        cmbFundCode.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 175, "Data")})
        cmbFundCode.Properties.DropDownRows = 8
        cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFundCode.Properties.HotTrackItems = False
        cmbFundCode.Properties.NullText = ""
        cmbFundCode.Properties.PopupWidth = 350
        cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFundCode.Size = New Size(150, 20)
        cmbFundCode.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        dvpFund.SetValidationRule(cmbFundCode, ConditionValidationRule3)
        ' 
        ' dmFA
        ' 
        dmFA.Form = Me
        dmFA.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {dpFundDetails, panelContainer8, panelContainer6, panelContainer3, panelContainer2})
        dmFA.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane"})
        ' 
        ' dpFundDetails
        ' 
        dpFundDetails.Controls.Add(DockPanel1_Container)
        dpFundDetails.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        dpFundDetails.ID = New Guid("c50b9084-e7f0-4d53-9298-51c063040ac8")
        dpFundDetails.Location = New Point(0, 34)
        dpFundDetails.Name = "dpFundDetails"
        dpFundDetails.Options.ShowCloseButton = False
        dpFundDetails.OriginalSize = New Size(166, 200)
        dpFundDetails.Size = New Size(166, 713)
        dpFundDetails.Text = "dpFundDetails"
        ' 
        ' DockPanel1_Container
        ' 
        DockPanel1_Container.Controls.Add(lblFinYrEnd)
        DockPanel1_Container.Controls.Add(lblFinYrEndDesc)
        DockPanel1_Container.Controls.Add(lblFundCode1)
        DockPanel1_Container.Controls.Add(lblFundCodeDesc1)
        DockPanel1_Container.Controls.Add(lblFundPriceDesc)
        DockPanel1_Container.Controls.Add(lblBenchmarkDesc)
        DockPanel1_Container.Controls.Add(lblFundCurr)
        DockPanel1_Container.Controls.Add(lblSamPeriodDesc)
        DockPanel1_Container.Controls.Add(lblFundPrice)
        DockPanel1_Container.Controls.Add(lblBizDate)
        DockPanel1_Container.Controls.Add(lblFundCurrDesc)
        DockPanel1_Container.Controls.Add(lblNAV)
        DockPanel1_Container.Controls.Add(lblBenchmark)
        DockPanel1_Container.Controls.Add(lblNAVDesc)
        DockPanel1_Container.Controls.Add(lblSamPeriod)
        DockPanel1_Container.Controls.Add(lblBizDateDesc)
        DockPanel1_Container.Location = New Point(4, 23)
        DockPanel1_Container.Name = "DockPanel1_Container"
        DockPanel1_Container.Size = New Size(157, 686)
        DockPanel1_Container.TabIndex = 0
        ' 
        ' lblFinYrEnd
        ' 
        lblFinYrEnd.Location = New Point(15, 227)
        lblFinYrEnd.Name = "lblFinYrEnd"
        lblFinYrEnd.Size = New Size(52, 13)
        lblFinYrEnd.TabIndex = 40
        lblFinYrEnd.Text = "lblFinYrEnd"
        ' 
        ' lblFinYrEndDesc
        ' 
        lblFinYrEndDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblFinYrEndDesc.Appearance.ForeColor = Color.RoyalBlue
        lblFinYrEndDesc.Appearance.Options.UseFont = True
        lblFinYrEndDesc.Appearance.Options.UseForeColor = True
        lblFinYrEndDesc.Location = New Point(15, 246)
        lblFinYrEndDesc.Name = "lblFinYrEndDesc"
        lblFinYrEndDesc.Size = New Size(88, 13)
        lblFinYrEndDesc.TabIndex = 41
        lblFinYrEndDesc.Text = "lblFinYrEndDesc"
        ' 
        ' lblFundCode1
        ' 
        lblFundCode1.Location = New Point(15, 22)
        lblFundCode1.Name = "lblFundCode1"
        lblFundCode1.Size = New Size(65, 13)
        lblFundCode1.TabIndex = 34
        lblFundCode1.Text = "lblFundCode1"
        ' 
        ' lblFundCodeDesc1
        ' 
        lblFundCodeDesc1.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblFundCodeDesc1.Appearance.ForeColor = Color.RoyalBlue
        lblFundCodeDesc1.Appearance.Options.UseFont = True
        lblFundCodeDesc1.Appearance.Options.UseForeColor = True
        lblFundCodeDesc1.Location = New Point(15, 41)
        lblFundCodeDesc1.Name = "lblFundCodeDesc1"
        lblFundCodeDesc1.Size = New Size(102, 13)
        lblFundCodeDesc1.TabIndex = 35
        lblFundCodeDesc1.Text = "lblFundCodeDesc1"
        ' 
        ' lblFundPriceDesc
        ' 
        lblFundPriceDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblFundPriceDesc.Appearance.ForeColor = Color.RoyalBlue
        lblFundPriceDesc.Appearance.Options.UseFont = True
        lblFundPriceDesc.Appearance.Options.UseForeColor = True
        lblFundPriceDesc.Location = New Point(15, 354)
        lblFundPriceDesc.Name = "lblFundPriceDesc"
        lblFundPriceDesc.Size = New Size(95, 13)
        lblFundPriceDesc.TabIndex = 39
        lblFundPriceDesc.Text = "lblFundPriceDesc"
        ' 
        ' lblBenchmarkDesc
        ' 
        lblBenchmarkDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblBenchmarkDesc.Appearance.ForeColor = Color.RoyalBlue
        lblBenchmarkDesc.Appearance.Options.UseFont = True
        lblBenchmarkDesc.Appearance.Options.UseForeColor = True
        lblBenchmarkDesc.Location = New Point(15, 142)
        lblBenchmarkDesc.Name = "lblBenchmarkDesc"
        lblBenchmarkDesc.Size = New Size(104, 13)
        lblBenchmarkDesc.TabIndex = 29
        lblBenchmarkDesc.Text = "lblBenchmarkDesc"
        ' 
        ' lblFundCurr
        ' 
        lblFundCurr.Location = New Point(15, 73)
        lblFundCurr.Name = "lblFundCurr"
        lblFundCurr.Size = New Size(55, 13)
        lblFundCurr.TabIndex = 32
        lblFundCurr.Text = "lblFundCurr"
        ' 
        ' lblSamPeriodDesc
        ' 
        lblSamPeriodDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblSamPeriodDesc.Appearance.ForeColor = Color.RoyalBlue
        lblSamPeriodDesc.Appearance.Options.UseFont = True
        lblSamPeriodDesc.Appearance.Options.UseForeColor = True
        lblSamPeriodDesc.Location = New Point(15, 408)
        lblSamPeriodDesc.Name = "lblSamPeriodDesc"
        lblSamPeriodDesc.Size = New Size(101, 13)
        lblSamPeriodDesc.TabIndex = 35
        lblSamPeriodDesc.Text = "lblSamPeriodDesc"
        ' 
        ' lblFundPrice
        ' 
        lblFundPrice.Location = New Point(15, 335)
        lblFundPrice.Name = "lblFundPrice"
        lblFundPrice.Size = New Size(57, 13)
        lblFundPrice.TabIndex = 38
        lblFundPrice.Text = "lblFundPrice"
        ' 
        ' lblBizDate
        ' 
        lblBizDate.Location = New Point(15, 282)
        lblBizDate.Name = "lblBizDate"
        lblBizDate.Size = New Size(46, 13)
        lblBizDate.TabIndex = 36
        lblBizDate.Text = "lblBizDate"
        ' 
        ' lblFundCurrDesc
        ' 
        lblFundCurrDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblFundCurrDesc.Appearance.ForeColor = Color.RoyalBlue
        lblFundCurrDesc.Appearance.Options.UseFont = True
        lblFundCurrDesc.Appearance.Options.UseForeColor = True
        lblFundCurrDesc.Location = New Point(15, 92)
        lblFundCurrDesc.Name = "lblFundCurrDesc"
        lblFundCurrDesc.Size = New Size(91, 13)
        lblFundCurrDesc.TabIndex = 33
        lblFundCurrDesc.Text = "lblFundCurrDesc"
        ' 
        ' lblNAV
        ' 
        lblNAV.Location = New Point(15, 174)
        lblNAV.Name = "lblNAV"
        lblNAV.Size = New Size(30, 13)
        lblNAV.TabIndex = 30
        lblNAV.Text = "lblNAV"
        ' 
        ' lblBenchmark
        ' 
        lblBenchmark.Location = New Point(15, 123)
        lblBenchmark.Name = "lblBenchmark"
        lblBenchmark.Size = New Size(62, 13)
        lblBenchmark.TabIndex = 28
        lblBenchmark.Text = "lblBenchmark"
        ' 
        ' lblNAVDesc
        ' 
        lblNAVDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblNAVDesc.Appearance.ForeColor = Color.RoyalBlue
        lblNAVDesc.Appearance.Options.UseFont = True
        lblNAVDesc.Appearance.Options.UseForeColor = True
        lblNAVDesc.Location = New Point(15, 193)
        lblNAVDesc.Name = "lblNAVDesc"
        lblNAVDesc.Size = New Size(62, 13)
        lblNAVDesc.TabIndex = 31
        lblNAVDesc.Text = "lblNAVDesc"
        ' 
        ' lblSamPeriod
        ' 
        lblSamPeriod.Location = New Point(15, 389)
        lblSamPeriod.Name = "lblSamPeriod"
        lblSamPeriod.Size = New Size(60, 13)
        lblSamPeriod.TabIndex = 34
        lblSamPeriod.Text = "lblSamPeriod"
        ' 
        ' lblBizDateDesc
        ' 
        lblBizDateDesc.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblBizDateDesc.Appearance.ForeColor = Color.RoyalBlue
        lblBizDateDesc.Appearance.Options.UseFont = True
        lblBizDateDesc.Appearance.Options.UseForeColor = True
        lblBizDateDesc.Location = New Point(15, 301)
        lblBizDateDesc.Name = "lblBizDateDesc"
        lblBizDateDesc.Size = New Size(83, 13)
        lblBizDateDesc.TabIndex = 37
        lblBizDateDesc.Text = "lblBizDateDesc"
        ' 
        ' panelContainer8
        ' 
        panelContainer8.ActiveChild = dpFS
        panelContainer8.Controls.Add(dpFS)
        panelContainer8.Controls.Add(dpFP)
        panelContainer8.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        panelContainer8.FloatSize = New Size(588, 347)
        panelContainer8.FloatVertical = True
        panelContainer8.ID = New Guid("9766c394-758f-490f-b6d9-79087dcd4db1")
        panelContainer8.Location = New Point(166, 34)
        panelContainer8.Name = "panelContainer8"
        panelContainer8.OriginalSize = New Size(1052, 598)
        panelContainer8.Size = New Size(1052, 713)
        panelContainer8.Tabbed = True
        panelContainer8.Text = "panelContainer8"
        ' 
        ' dpFS
        ' 
        dpFS.Controls.Add(ControlContainer1)
        CustomHeaderButtonImageOptions14.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions14.Image"), Image)
        CustomHeaderButtonImageOptions15.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions15.Image"), Image)
        CustomHeaderButtonImageOptions16.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions16.Image"), Image)
        ToolTipTitleItem3.Text = "Reset T2"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Reset T2 % MV to current % MV"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        CustomHeaderButtonImageOptions17.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions17.Image"), Image)
        ToolTipTitleItem4.Text = "Reset T1"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Reset T1 % MV to current % MV"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        CustomHeaderButtonImageOptions18.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions18.Image"), Image)
        ToolTipTitleItem5.Text = "Proportionate"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Proportionate selected stock % based on ratio"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        CustomHeaderButtonImageOptions19.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions19.Image"), Image)
        CustomHeaderButtonImageOptions20.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions20.Image"), Image)
        ToolTipTitleItem6.Text = "Save Orders"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Save Orders to Instruction Table"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        CustomHeaderButtonImageOptions21.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions21.Image"), Image)
        ToolTipTitleItem7.Text = "T2"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Select / Deselect ALL for T2"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        CustomHeaderButtonImageOptions22.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions22.Image"), Image)
        ToolTipTitleItem8.Text = "T1"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Select / Deselect ALL for T1"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        dpFS.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Refresh", True, CustomHeaderButtonImageOptions14), New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", True, CustomHeaderButtonImageOptions15), New DevExpress.XtraBars.Docking.CustomHeaderButton("Reset T2", True, CustomHeaderButtonImageOptions16, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip3, True, False, True, SerializableAppearanceObject4, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Reset T1", True, CustomHeaderButtonImageOptions17, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip4, True, False, True, SerializableAppearanceObject5, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Proportionate", True, CustomHeaderButtonImageOptions18, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip5, True, False, True, SerializableAppearanceObject6, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Deep Mining", True, CustomHeaderButtonImageOptions19), New DevExpress.XtraBars.Docking.CustomHeaderButton("Save Orders", True, CustomHeaderButtonImageOptions20, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip6, True, False, True, SerializableAppearanceObject7, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("T2", True, CustomHeaderButtonImageOptions21, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip7, True, False, True, SerializableAppearanceObject8, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("T1", True, CustomHeaderButtonImageOptions22, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip8, True, False, True, SerializableAppearanceObject9, Nothing, -1)})
        dpFS.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpFS.DockVertical = DevExpress.Utils.DefaultBoolean.False
        dpFS.FloatVertical = True
        dpFS.ID = New Guid("368e1b88-f836-45f6-bd0c-a815ae3ae143")
        dpFS.Location = New Point(4, 28)
        dpFS.Name = "dpFS"
        dpFS.Options.ShowCloseButton = False
        dpFS.Options.ShowMaximizeButton = False
        dpFS.OriginalSize = New Size(1043, 654)
        dpFS.Size = New Size(1043, 654)
        dpFS.Text = "dpFS"
        ' 
        ' ControlContainer1
        ' 
        ControlContainer1.Controls.Add(fpDeepMining)
        ControlContainer1.Controls.Add(fpFAItems)
        ControlContainer1.Controls.Add(fpFund)
        ControlContainer1.Controls.Add(fpStockInfo)
        ControlContainer1.Controls.Add(gcFundSim)
        ControlContainer1.Controls.Add(pcCapital)
        ControlContainer1.Location = New Point(0, 0)
        ControlContainer1.Name = "ControlContainer1"
        ControlContainer1.Size = New Size(1043, 654)
        ControlContainer1.TabIndex = 0
        ' 
        ' fpDeepMining
        ' 
        fpDeepMining.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        fpDeepMining.Controls.Add(calcTop)
        fpDeepMining.Controls.Add(lblTop)
        fpDeepMining.Controls.Add(calcTargetPerc)
        fpDeepMining.Controls.Add(lblTargetPerc)
        fpDeepMining.Controls.Add(cmbProductType)
        fpDeepMining.Controls.Add(lblProductType)
        fpDeepMining.Location = New Point(38, 271)
        fpDeepMining.Name = "fpDeepMining"
        fpDeepMining.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopRight
        fpDeepMining.Options.CloseOnOuterClick = True
        fpDeepMining.OptionsButtonPanel.ButtonPanelContentAlignment = ContentAlignment.MiddleCenter
        fpDeepMining.OptionsButtonPanel.ButtonPanelHeight = 40
        fpDeepMining.OptionsButtonPanel.ButtonPanelLocation = DevExpress.Utils.FlyoutPanelButtonPanelLocation.Bottom
        ButtonImageOptions3.Image = CType(resources.GetObject("ButtonImageOptions3.Image"), Image)
        ButtonImageOptions4.Image = CType(resources.GetObject("ButtonImageOptions4.Image"), Image)
        fpDeepMining.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Search", True, ButtonImageOptions3, True, Nothing), New DevExpress.Utils.PeekFormButton("Cancel", True, ButtonImageOptions4, True, Nothing)})
        fpDeepMining.OptionsButtonPanel.ShowButtonPanel = True
        fpDeepMining.OwnerControl = dpFS
        fpDeepMining.Padding = New Padding(0, 0, 0, 40)
        fpDeepMining.Size = New Size(198, 206)
        fpDeepMining.TabIndex = 28
        ' 
        ' calcTop
        ' 
        calcTop.EnterMoveNextControl = True
        calcTop.Location = New Point(18, 131)
        calcTop.Name = "calcTop"
        calcTop.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcTop.Properties.Appearance.Options.UseBackColor = True
        calcTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcTop.Properties.DisplayFormat.FormatString = "n0"
        calcTop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcTop.Properties.Mask.EditMask = "n0"
        calcTop.Size = New Size(150, 20)
        calcTop.TabIndex = 32
        ' 
        ' lblTop
        ' 
        lblTop.Location = New Point(18, 112)
        lblTop.Name = "lblTop"
        lblTop.Size = New Size(28, 13)
        lblTop.TabIndex = 31
        lblTop.Text = "lblTop"
        ' 
        ' calcTargetPerc
        ' 
        calcTargetPerc.EnterMoveNextControl = True
        calcTargetPerc.Location = New Point(18, 82)
        calcTargetPerc.Name = "calcTargetPerc"
        calcTargetPerc.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcTargetPerc.Properties.Appearance.Options.UseBackColor = True
        calcTargetPerc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcTargetPerc.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        calcTargetPerc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcTargetPerc.Properties.Mask.EditMask = "p6"
        calcTargetPerc.Size = New Size(150, 20)
        calcTargetPerc.TabIndex = 30
        ' 
        ' lblTargetPerc
        ' 
        lblTargetPerc.Location = New Point(18, 63)
        lblTargetPerc.Name = "lblTargetPerc"
        lblTargetPerc.Size = New Size(63, 13)
        lblTargetPerc.TabIndex = 29
        lblTargetPerc.Text = "lblTargetPerc"
        ' 
        ' cmbProductType
        ' 
        cmbProductType.EnterMoveNextControl = True
        cmbProductType.Location = New Point(18, 33)
        cmbProductType.Name = "cmbProductType"
        cmbProductType.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbProductType.Properties.Appearance.Options.UseBackColor = True
        cmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbProductType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 175, "Data")})
        cmbProductType.Properties.DropDownRows = 8
        cmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbProductType.Properties.HotTrackItems = False
        cmbProductType.Properties.NullText = ""
        cmbProductType.Properties.PopupWidth = 350
        cmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbProductType.Size = New Size(150, 20)
        cmbProductType.TabIndex = 2
        ' 
        ' lblProductType
        ' 
        lblProductType.Location = New Point(18, 14)
        lblProductType.Name = "lblProductType"
        lblProductType.Size = New Size(71, 13)
        lblProductType.TabIndex = 27
        lblProductType.Text = "lblProductType"
        ' 
        ' fpFund
        ' 
        fpFund.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        fpFund.Controls.Add(cmbFundCode)
        fpFund.Controls.Add(lblFundCode)
        fpFund.Location = New Point(683, 111)
        fpFund.Name = "fpFund"
        fpFund.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Top
        fpFund.OptionsButtonPanel.ButtonPanelContentAlignment = ContentAlignment.MiddleCenter
        fpFund.OptionsButtonPanel.ButtonPanelHeight = 40
        fpFund.OptionsButtonPanel.ButtonPanelLocation = DevExpress.Utils.FlyoutPanelButtonPanelLocation.Bottom
        ButtonImageOptions5.Image = CType(resources.GetObject("ButtonImageOptions5.Image"), Image)
        ButtonImageOptions6.Image = CType(resources.GetObject("ButtonImageOptions6.Image"), Image)
        fpFund.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Ok", True, ButtonImageOptions5, True, Nothing), New DevExpress.Utils.PeekFormButton("Cancel", True, ButtonImageOptions6, True, Nothing)})
        fpFund.OptionsButtonPanel.ShowButtonPanel = True
        fpFund.OwnerControl = tnpFA
        fpFund.Padding = New Padding(0, 0, 0, 40)
        fpFund.Size = New Size(198, 106)
        fpFund.TabIndex = 4
        ' 
        ' lblFundCode
        ' 
        lblFundCode.Location = New Point(18, 14)
        lblFundCode.Name = "lblFundCode"
        lblFundCode.Size = New Size(59, 13)
        lblFundCode.TabIndex = 27
        lblFundCode.Text = "lblFundCode"
        ' 
        ' pcCapital
        ' 
        pcCapital.Controls.Add(lblT2)
        pcCapital.Controls.Add(lblT1)
        pcCapital.Controls.Add(lblNewInvAmtT2)
        pcCapital.Controls.Add(lblExInvAmtT2)
        pcCapital.Controls.Add(lblCashBalAmtT2)
        pcCapital.Controls.Add(lblRebalance)
        pcCapital.Controls.Add(rgReBalT)
        pcCapital.Controls.Add(btnRebalanceSel)
        pcCapital.Controls.Add(btnRebalanceAll)
        pcCapital.Controls.Add(lblEstimatedCost)
        pcCapital.Controls.Add(lblNewInvAmtT1)
        pcCapital.Controls.Add(lblExInv)
        pcCapital.Controls.Add(lblNewInv)
        pcCapital.Controls.Add(lblExInvAmtT1)
        pcCapital.Controls.Add(lblCashBal)
        pcCapital.Controls.Add(lblCashBalAmtT1)
        pcCapital.Controls.Add(cmbRoundOpt)
        pcCapital.Controls.Add(lblRoundOpt)
        pcCapital.Controls.Add(lblCapitalInOut)
        pcCapital.Controls.Add(txtCapitalInOut)
        pcCapital.Dock = DockStyle.Top
        pcCapital.Location = New Point(0, 0)
        pcCapital.Name = "pcCapital"
        pcCapital.Size = New Size(1043, 87)
        pcCapital.TabIndex = 29
        ' 
        ' lblT2
        ' 
        lblT2.Location = New Point(815, 5)
        lblT2.Name = "lblT2"
        lblT2.Size = New Size(22, 13)
        lblT2.TabIndex = 72
        lblT2.Text = "lblT2"
        ' 
        ' lblT1
        ' 
        lblT1.Location = New Point(682, 5)
        lblT1.Name = "lblT1"
        lblT1.Size = New Size(22, 13)
        lblT1.TabIndex = 71
        lblT1.Text = "lblT1"
        ' 
        ' lblNewInvAmtT2
        ' 
        lblNewInvAmtT2.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblNewInvAmtT2.Appearance.ForeColor = Color.RoyalBlue
        lblNewInvAmtT2.Appearance.Options.UseFont = True
        lblNewInvAmtT2.Appearance.Options.UseForeColor = True
        lblNewInvAmtT2.Location = New Point(815, 43)
        lblNewInvAmtT2.Name = "lblNewInvAmtT2"
        lblNewInvAmtT2.Size = New Size(93, 13)
        lblNewInvAmtT2.TabIndex = 70
        lblNewInvAmtT2.Text = "lblNewInvAmtT2"
        ' 
        ' lblExInvAmtT2
        ' 
        lblExInvAmtT2.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblExInvAmtT2.Appearance.ForeColor = Color.RoyalBlue
        lblExInvAmtT2.Appearance.Options.UseFont = True
        lblExInvAmtT2.Appearance.Options.UseForeColor = True
        lblExInvAmtT2.Location = New Point(815, 24)
        lblExInvAmtT2.Name = "lblExInvAmtT2"
        lblExInvAmtT2.Size = New Size(83, 13)
        lblExInvAmtT2.TabIndex = 68
        lblExInvAmtT2.Text = "lblExInvAmtT2"
        ' 
        ' lblCashBalAmtT2
        ' 
        lblCashBalAmtT2.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblCashBalAmtT2.Appearance.ForeColor = Color.RoyalBlue
        lblCashBalAmtT2.Appearance.Options.UseFont = True
        lblCashBalAmtT2.Appearance.Options.UseForeColor = True
        lblCashBalAmtT2.Location = New Point(815, 62)
        lblCashBalAmtT2.Name = "lblCashBalAmtT2"
        lblCashBalAmtT2.Size = New Size(95, 13)
        lblCashBalAmtT2.TabIndex = 66
        lblCashBalAmtT2.Text = "lblCashBalAmtT2"
        ' 
        ' lblRebalance
        ' 
        lblRebalance.Location = New Point(26, 55)
        lblRebalance.Name = "lblRebalance"
        lblRebalance.Size = New Size(60, 13)
        lblRebalance.TabIndex = 64
        lblRebalance.Text = "lblRebalance"
        ' 
        ' rgReBalT
        ' 
        rgReBalT.Location = New Point(149, 51)
        rgReBalT.Name = "rgReBalT"
        rgReBalT.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("T1", "T1"), New DevExpress.XtraEditors.Controls.RadioGroupItem("T2", "T2")})
        rgReBalT.Size = New Size(150, 22)
        rgReBalT.TabIndex = 63
        ' 
        ' btnRebalanceSel
        ' 
        btnRebalanceSel.Location = New Point(373, 7)
        btnRebalanceSel.Name = "btnRebalanceSel"
        btnRebalanceSel.Size = New Size(114, 23)
        btnRebalanceSel.TabIndex = 62
        btnRebalanceSel.Text = "btnRebalanceSel"
        ' 
        ' btnRebalanceAll
        ' 
        btnRebalanceAll.Location = New Point(373, 33)
        btnRebalanceAll.Name = "btnRebalanceAll"
        btnRebalanceAll.Size = New Size(114, 23)
        btnRebalanceAll.TabIndex = 61
        btnRebalanceAll.Text = "btnRebalanceAll"
        ' 
        ' lblEstimatedCost
        ' 
        lblEstimatedCost.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        lblEstimatedCost.Appearance.Options.UseFont = True
        lblEstimatedCost.Location = New Point(567, 5)
        lblEstimatedCost.Name = "lblEstimatedCost"
        lblEstimatedCost.Size = New Size(81, 13)
        lblEstimatedCost.TabIndex = 60
        lblEstimatedCost.Text = "lblEstimatedCost"
        ' 
        ' lblNewInvAmtT1
        ' 
        lblNewInvAmtT1.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblNewInvAmtT1.Appearance.ForeColor = Color.RoyalBlue
        lblNewInvAmtT1.Appearance.Options.UseFont = True
        lblNewInvAmtT1.Appearance.Options.UseForeColor = True
        lblNewInvAmtT1.Location = New Point(682, 46)
        lblNewInvAmtT1.Name = "lblNewInvAmtT1"
        lblNewInvAmtT1.Size = New Size(93, 13)
        lblNewInvAmtT1.TabIndex = 59
        lblNewInvAmtT1.Text = "lblNewInvAmtT1"
        ' 
        ' lblExInv
        ' 
        lblExInv.Location = New Point(567, 27)
        lblExInv.Name = "lblExInv"
        lblExInv.Size = New Size(38, 13)
        lblExInv.TabIndex = 56
        lblExInv.Text = "lblExInv"
        ' 
        ' lblNewInv
        ' 
        lblNewInv.Location = New Point(567, 46)
        lblNewInv.Name = "lblNewInv"
        lblNewInv.Size = New Size(47, 13)
        lblNewInv.TabIndex = 58
        lblNewInv.Text = "lblNewInv"
        ' 
        ' lblExInvAmtT1
        ' 
        lblExInvAmtT1.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblExInvAmtT1.Appearance.ForeColor = Color.RoyalBlue
        lblExInvAmtT1.Appearance.Options.UseFont = True
        lblExInvAmtT1.Appearance.Options.UseForeColor = True
        lblExInvAmtT1.Location = New Point(682, 27)
        lblExInvAmtT1.Name = "lblExInvAmtT1"
        lblExInvAmtT1.Size = New Size(83, 13)
        lblExInvAmtT1.TabIndex = 57
        lblExInvAmtT1.Text = "lblExInvAmtT1"
        ' 
        ' lblCashBal
        ' 
        lblCashBal.Location = New Point(566, 62)
        lblCashBal.Name = "lblCashBal"
        lblCashBal.Size = New Size(48, 13)
        lblCashBal.TabIndex = 54
        lblCashBal.Text = "lblCashBal"
        ' 
        ' lblCashBalAmtT1
        ' 
        lblCashBalAmtT1.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        lblCashBalAmtT1.Appearance.ForeColor = Color.RoyalBlue
        lblCashBalAmtT1.Appearance.Options.UseFont = True
        lblCashBalAmtT1.Appearance.Options.UseForeColor = True
        lblCashBalAmtT1.Location = New Point(680, 62)
        lblCashBalAmtT1.Name = "lblCashBalAmtT1"
        lblCashBalAmtT1.Size = New Size(95, 13)
        lblCashBalAmtT1.TabIndex = 55
        lblCashBalAmtT1.Text = "lblCashBalAmtT1"
        ' 
        ' cmbRoundOpt
        ' 
        cmbRoundOpt.Location = New Point(149, 29)
        cmbRoundOpt.Name = "cmbRoundOpt"
        cmbRoundOpt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRoundOpt.Properties.Items.AddRange(New Object() {"No Rounding", "Round to 100", "Round to 1000"})
        cmbRoundOpt.Size = New Size(150, 20)
        cmbRoundOpt.TabIndex = 7
        ' 
        ' lblRoundOpt
        ' 
        lblRoundOpt.Location = New Point(27, 32)
        lblRoundOpt.Name = "lblRoundOpt"
        lblRoundOpt.Size = New Size(59, 13)
        lblRoundOpt.TabIndex = 31
        lblRoundOpt.Text = "lblRoundOpt"
        ' 
        ' lblCapitalInOut
        ' 
        lblCapitalInOut.Location = New Point(27, 8)
        lblCapitalInOut.Name = "lblCapitalInOut"
        lblCapitalInOut.Size = New Size(71, 13)
        lblCapitalInOut.TabIndex = 30
        lblCapitalInOut.Text = "lblCapitalInOut"
        ' 
        ' txtCapitalInOut
        ' 
        txtCapitalInOut.Location = New Point(149, 5)
        txtCapitalInOut.Name = "txtCapitalInOut"
        txtCapitalInOut.Properties.Mask.EditMask = "n2"
        txtCapitalInOut.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtCapitalInOut.Size = New Size(150, 20)
        txtCapitalInOut.TabIndex = 6
        ' 
        ' dpFP
        ' 
        dpFP.Controls.Add(ControlContainer8)
        CustomHeaderButtonImageOptions23.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions23.Image"), Image)
        dpFP.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions23)})
        dpFP.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpFP.FloatSize = New Size(588, 347)
        dpFP.FloatVertical = True
        dpFP.ID = New Guid("1f130fec-2957-4634-92bf-25d03322e687")
        dpFP.Location = New Point(4, 28)
        dpFP.Name = "dpFP"
        dpFP.OriginalSize = New Size(1043, 654)
        dpFP.Size = New Size(1043, 654)
        dpFP.Text = "dpFP"
        ' 
        ' ControlContainer8
        ' 
        ControlContainer8.Controls.Add(ccFP)
        ControlContainer8.Location = New Point(0, 0)
        ControlContainer8.Name = "ControlContainer8"
        ControlContainer8.Size = New Size(1043, 654)
        ControlContainer8.TabIndex = 0
        ' 
        ' ccFP
        ' 
        ccFP.DataBindings = Nothing
        ccFP.Dock = DockStyle.Fill
        ccFP.Legend.Name = "Default Legend"
        ccFP.Location = New Point(0, 0)
        ccFP.Name = "ccFP"
        ccFP.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        ccFP.Size = New Size(1043, 654)
        ccFP.TabIndex = 27
        ' 
        ' panelContainer6
        ' 
        panelContainer6.ActiveChild = dpRM
        panelContainer6.Controls.Add(dpRM)
        panelContainer6.Controls.Add(dpRMC)
        panelContainer6.Controls.Add(dpFR)
        panelContainer6.Controls.Add(dpDM)
        panelContainer6.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        panelContainer6.FloatVertical = True
        panelContainer6.ID = New Guid("1c517f89-b0fe-4bae-95ac-2dac337fb73b")
        panelContainer6.Location = New Point(1218, 34)
        panelContainer6.Name = "panelContainer6"
        panelContainer6.Options.ShowMaximizeButton = False
        panelContainer6.OriginalSize = New Size(322, 236)
        panelContainer6.Size = New Size(296, 236)
        panelContainer6.Tabbed = True
        panelContainer6.Text = "panelContainer6"
        ' 
        ' dpRM
        ' 
        dpRM.Controls.Add(ControlContainer2)
        CustomHeaderButtonImageOptions9.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions9.Image"), Image)
        ToolTipTitleItem1.Text = "View Chart"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to View Chart"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        CustomHeaderButtonImageOptions10.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions10.Image"), Image)
        dpRM.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Chart", False, CustomHeaderButtonImageOptions9, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip1, True, False, True, SerializableAppearanceObject1, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions10)})
        dpRM.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpRM.FloatVertical = True
        dpRM.ID = New Guid("6cb7e771-8054-4031-a32c-27caa2643953")
        dpRM.Location = New Point(4, 28)
        dpRM.Name = "dpRM"
        dpRM.Options.ShowCloseButton = False
        dpRM.Options.ShowMaximizeButton = False
        dpRM.OriginalSize = New Size(274, 176)
        dpRM.Size = New Size(288, 176)
        dpRM.Text = "dpRM"
        ' 
        ' ControlContainer2
        ' 
        ControlContainer2.Controls.Add(gcRiskMeasure)
        ControlContainer2.Location = New Point(0, 0)
        ControlContainer2.Name = "ControlContainer2"
        ControlContainer2.Size = New Size(288, 176)
        ControlContainer2.TabIndex = 0
        ' 
        ' dpRMC
        ' 
        dpRMC.Controls.Add(DockPanel5_Container)
        CustomHeaderButtonImageOptions11.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions11.Image"), Image)
        dpRMC.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions11)})
        dpRMC.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpRMC.FloatSize = New Size(520, 320)
        dpRMC.FloatVertical = True
        dpRMC.ID = New Guid("8820ed28-0acb-40ff-8c23-0af345a20164")
        dpRMC.Location = New Point(4, 28)
        dpRMC.Name = "dpRMC"
        dpRMC.OriginalSize = New Size(274, 176)
        dpRMC.Size = New Size(288, 176)
        dpRMC.Text = "dpRMC"
        ' 
        ' DockPanel5_Container
        ' 
        DockPanel5_Container.Controls.Add(ccRM)
        DockPanel5_Container.Location = New Point(0, 0)
        DockPanel5_Container.Name = "DockPanel5_Container"
        DockPanel5_Container.Size = New Size(288, 176)
        DockPanel5_Container.TabIndex = 0
        ' 
        ' ccRM
        ' 
        ccRM.DataBindings = Nothing
        ccRM.Dock = DockStyle.Fill
        ccRM.Legend.Name = "Default Legend"
        ccRM.Location = New Point(0, 0)
        ccRM.Name = "ccRM"
        ccRM.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        ccRM.Size = New Size(288, 176)
        ccRM.TabIndex = 26
        ' 
        ' dpFR
        ' 
        dpFR.Controls.Add(ControlContainer7)
        CustomHeaderButtonImageOptions12.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions12.Image"), Image)
        dpFR.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions12)})
        dpFR.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpFR.FloatSize = New Size(268, 275)
        dpFR.FloatVertical = True
        dpFR.ID = New Guid("84aafc3f-0d5e-4b4f-85a7-0b83aa2e8f77")
        dpFR.Location = New Point(4, 28)
        dpFR.Name = "dpFR"
        dpFR.OriginalSize = New Size(274, 176)
        dpFR.Size = New Size(288, 176)
        dpFR.Text = "dpFR"
        ' 
        ' ControlContainer7
        ' 
        ControlContainer7.Controls.Add(gcFundRtn)
        ControlContainer7.Location = New Point(0, 0)
        ControlContainer7.Name = "ControlContainer7"
        ControlContainer7.Size = New Size(288, 176)
        ControlContainer7.TabIndex = 0
        ' 
        ' gcFundRtn
        ' 
        gcFundRtn.Dock = DockStyle.Fill
        gcFundRtn.Location = New Point(0, 0)
        gcFundRtn.MainView = gvFundRtn
        gcFundRtn.Name = "gcFundRtn"
        gcFundRtn.Size = New Size(288, 176)
        gcFundRtn.TabIndex = 0
        gcFundRtn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFundRtn})
        ' 
        ' gvFundRtn
        ' 
        gvFundRtn.Appearance.HeaderPanel.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        gvFundRtn.Appearance.HeaderPanel.Options.UseFont = True
        gvFundRtn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccFRItems, gccFRFund, gccFRBM})
        GridFormatRule9.Column = gccFRFund
        GridFormatRule9.Name = "Format0"
        FormatConditionRuleValue5.Appearance.ForeColor = Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue5.Value1 = 0.0R
        GridFormatRule9.Rule = FormatConditionRuleValue5
        GridFormatRule10.Column = gccFRBM
        GridFormatRule10.Name = "Format1"
        FormatConditionRuleValue6.Appearance.ForeColor = Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue6.Value1 = 0.0R
        GridFormatRule10.Rule = FormatConditionRuleValue6
        gvFundRtn.FormatRules.Add(GridFormatRule9)
        gvFundRtn.FormatRules.Add(GridFormatRule10)
        gvFundRtn.GridControl = gcFundRtn
        gvFundRtn.Name = "gvFundRtn"
        gvFundRtn.OptionsBehavior.Editable = False
        gvFundRtn.OptionsBehavior.ReadOnly = True
        gvFundRtn.OptionsView.ColumnAutoWidth = False
        gvFundRtn.OptionsView.EnableAppearanceEvenRow = True
        gvFundRtn.OptionsView.ShowGroupPanel = False
        ' 
        ' gccFRItems
        ' 
        gccFRItems.Caption = "gccFRItems"
        gccFRItems.FieldName = "FRItems"
        gccFRItems.Name = "gccFRItems"
        gccFRItems.OptionsColumn.FixedWidth = True
        gccFRItems.Visible = True
        gccFRItems.VisibleIndex = 0
        ' 
        ' dpDM
        ' 
        dpDM.Controls.Add(ControlContainer9)
        CustomHeaderButtonImageOptions13.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions13.Image"), Image)
        dpDM.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions13)})
        dpDM.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpDM.FloatSize = New Size(342, 215)
        dpDM.FloatVertical = True
        dpDM.ID = New Guid("6a73c8f0-d8d2-444b-a119-c804f45eaa4f")
        dpDM.Location = New Point(4, 28)
        dpDM.Name = "dpDM"
        dpDM.OriginalSize = New Size(274, 176)
        dpDM.Size = New Size(288, 176)
        dpDM.Text = "dpDM"
        ' 
        ' ControlContainer9
        ' 
        ControlContainer9.Controls.Add(gcDM)
        ControlContainer9.Location = New Point(0, 0)
        ControlContainer9.Name = "ControlContainer9"
        ControlContainer9.Size = New Size(288, 176)
        ControlContainer9.TabIndex = 0
        ' 
        ' gcDM
        ' 
        gcDM.Dock = DockStyle.Fill
        gcDM.Location = New Point(0, 0)
        gcDM.MainView = gvDM
        gcDM.Name = "gcDM"
        gcDM.Size = New Size(288, 176)
        gcDM.TabIndex = 0
        gcDM.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvDM})
        ' 
        ' gvDM
        ' 
        gvDM.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccDMNo, gccDMStockCode, gccDMStockName, gccDMDiversified})
        gvDM.GridControl = gcDM
        gvDM.Name = "gvDM"
        gvDM.OptionsBehavior.Editable = False
        gvDM.OptionsBehavior.ReadOnly = True
        gvDM.OptionsView.EnableAppearanceEvenRow = True
        gvDM.OptionsView.ShowGroupPanel = False
        ' 
        ' gccDMNo
        ' 
        gccDMNo.Caption = "gccDMNo"
        gccDMNo.FieldName = "RankNo"
        gccDMNo.Name = "gccDMNo"
        gccDMNo.Visible = True
        gccDMNo.VisibleIndex = 0
        ' 
        ' gccDMStockCode
        ' 
        gccDMStockCode.Caption = "gccDMStockCode"
        gccDMStockCode.FieldName = "qStockCode"
        gccDMStockCode.Name = "gccDMStockCode"
        gccDMStockCode.Visible = True
        gccDMStockCode.VisibleIndex = 1
        ' 
        ' gccDMStockName
        ' 
        gccDMStockName.Caption = "gccDMStockName"
        gccDMStockName.FieldName = "StockName"
        gccDMStockName.Name = "gccDMStockName"
        gccDMStockName.Visible = True
        gccDMStockName.VisibleIndex = 2
        ' 
        ' gccDMDiversified
        ' 
        gccDMDiversified.Caption = "gccDMDiversified"
        gccDMDiversified.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        gccDMDiversified.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccDMDiversified.FieldName = "Diversified"
        gccDMDiversified.Name = "gccDMDiversified"
        gccDMDiversified.Visible = True
        gccDMDiversified.VisibleIndex = 3
        ' 
        ' panelContainer3
        ' 
        panelContainer3.ActiveChild = dpFA1
        panelContainer3.Controls.Add(dpFA1)
        panelContainer3.Controls.Add(dpFA1C)
        panelContainer3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        panelContainer3.FloatSize = New Size(435, 321)
        panelContainer3.FloatVertical = True
        panelContainer3.ID = New Guid("9ff2cefe-db39-4d99-882d-b4d568da6973")
        panelContainer3.Location = New Point(1218, 270)
        panelContainer3.Name = "panelContainer3"
        panelContainer3.Options.ShowMaximizeButton = False
        panelContainer3.OriginalSize = New Size(322, 271)
        panelContainer3.Size = New Size(296, 271)
        panelContainer3.Tabbed = True
        panelContainer3.Text = "panelContainer3"
        ' 
        ' dpFA1
        ' 
        dpFA1.Controls.Add(ControlContainer5)
        CustomHeaderButtonImageOptions5.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions5.Image"), Image)
        ToolTipTitleItem2.Text = "Change Analytic"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to Change Analytic Type"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        CustomHeaderButtonImageOptions6.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions6.Image"), Image)
        ToolTipTitleItem10.Text = "View Chart"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click to View Chart"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        CustomHeaderButtonImageOptions7.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions7.Image"), Image)
        dpFA1.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("List", False, CustomHeaderButtonImageOptions5, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip2, True, False, True, SerializableAppearanceObject2, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Chart", False, CustomHeaderButtonImageOptions6, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip10, True, False, True, SerializableAppearanceObject3, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions7)})
        dpFA1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpFA1.FloatSize = New Size(435, 321)
        dpFA1.FloatVertical = True
        dpFA1.ID = New Guid("7787d8d8-09cf-457f-a70c-d0d50e26ec16")
        dpFA1.Location = New Point(4, 28)
        dpFA1.Name = "dpFA1"
        dpFA1.Options.ShowMaximizeButton = False
        dpFA1.OriginalSize = New Size(274, 181)
        dpFA1.Size = New Size(288, 211)
        dpFA1.Text = "dpFA1"
        ' 
        ' ControlContainer5
        ' 
        ControlContainer5.Controls.Add(gcFA1)
        ControlContainer5.Location = New Point(0, 0)
        ControlContainer5.Name = "ControlContainer5"
        ControlContainer5.Size = New Size(288, 211)
        ControlContainer5.TabIndex = 0
        ' 
        ' dpFA1C
        ' 
        dpFA1C.Controls.Add(DockPanel2_Container)
        CustomHeaderButtonImageOptions8.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions8.Image"), Image)
        dpFA1C.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions8)})
        dpFA1C.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpFA1C.FloatSize = New Size(520, 320)
        dpFA1C.FloatVertical = True
        dpFA1C.ID = New Guid("6f31771e-bfc2-4b79-8e28-7e56d6716afc")
        dpFA1C.Location = New Point(4, 28)
        dpFA1C.Name = "dpFA1C"
        dpFA1C.OriginalSize = New Size(274, 181)
        dpFA1C.Size = New Size(288, 211)
        dpFA1C.Text = "dpFA1C"
        ' 
        ' DockPanel2_Container
        ' 
        DockPanel2_Container.Controls.Add(ccFA1)
        DockPanel2_Container.Location = New Point(0, 0)
        DockPanel2_Container.Name = "DockPanel2_Container"
        DockPanel2_Container.Size = New Size(288, 211)
        DockPanel2_Container.TabIndex = 0
        ' 
        ' ccFA1
        ' 
        ccFA1.DataBindings = Nothing
        ccFA1.Dock = DockStyle.Fill
        ccFA1.Legend.Name = "Default Legend"
        ccFA1.Location = New Point(0, 0)
        ccFA1.Name = "ccFA1"
        ccFA1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        ccFA1.Size = New Size(288, 211)
        ccFA1.TabIndex = 26
        ' 
        ' panelContainer2
        ' 
        panelContainer2.ActiveChild = dpFA2
        panelContainer2.Controls.Add(dpFA2)
        panelContainer2.Controls.Add(dpFA2C)
        panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Top
        panelContainer2.FloatSize = New Size(520, 320)
        panelContainer2.FloatVertical = True
        panelContainer2.ID = New Guid("add754dc-0c42-4c8e-870f-32901e667334")
        panelContainer2.Location = New Point(1218, 541)
        panelContainer2.Name = "panelContainer2"
        panelContainer2.OriginalSize = New Size(287, 206)
        panelContainer2.Size = New Size(296, 206)
        panelContainer2.Tabbed = True
        panelContainer2.Text = "panelContainer2"
        ' 
        ' dpFA2
        ' 
        dpFA2.Controls.Add(ControlContainer3)
        CustomHeaderButtonImageOptions1.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions1.Image"), Image)
        ToolTipTitleItem9.Text = "Change Analytic"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click to Change Analytic Type"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        CustomHeaderButtonImageOptions2.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions2.Image"), Image)
        ToolTipTitleItem11.Text = "View Chart"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click to View Chart"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        CustomHeaderButtonImageOptions3.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions3.Image"), Image)
        dpFA2.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("List", False, CustomHeaderButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip9, True, False, True, SerializableAppearanceObject10, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Chart", False, CustomHeaderButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip11, True, False, True, SerializableAppearanceObject11, Nothing, -1), New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions3)})
        dpFA2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpFA2.FloatSize = New Size(520, 320)
        dpFA2.FloatVertical = True
        dpFA2.ID = New Guid("2de75782-3de3-4055-acff-ac4a8502a88a")
        dpFA2.Location = New Point(4, 28)
        dpFA2.Name = "dpFA2"
        dpFA2.Options.ShowCloseButton = False
        dpFA2.Options.ShowMaximizeButton = False
        dpFA2.OriginalSize = New Size(274, 144)
        dpFA2.Size = New Size(288, 146)
        dpFA2.Text = "dpFA2"
        ' 
        ' ControlContainer3
        ' 
        ControlContainer3.Controls.Add(gcFA2)
        ControlContainer3.Location = New Point(0, 0)
        ControlContainer3.Name = "ControlContainer3"
        ControlContainer3.Size = New Size(288, 146)
        ControlContainer3.TabIndex = 0
        ' 
        ' dpFA2C
        ' 
        dpFA2C.Controls.Add(ControlContainer6)
        CustomHeaderButtonImageOptions4.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions4.Image"), Image)
        dpFA2C.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions4)})
        dpFA2C.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        dpFA2C.FloatSize = New Size(520, 320)
        dpFA2C.FloatVertical = True
        dpFA2C.ID = New Guid("1915ff2f-9dae-42e4-96b0-2153fc3c02cf")
        dpFA2C.Location = New Point(4, 28)
        dpFA2C.Name = "dpFA2C"
        dpFA2C.OriginalSize = New Size(274, 144)
        dpFA2C.Size = New Size(288, 146)
        dpFA2C.Text = "dpFA2C"
        ' 
        ' ControlContainer6
        ' 
        ControlContainer6.Controls.Add(ccFA2)
        ControlContainer6.Location = New Point(0, 0)
        ControlContainer6.Name = "ControlContainer6"
        ControlContainer6.Size = New Size(288, 146)
        ControlContainer6.TabIndex = 0
        ' 
        ' ccFA2
        ' 
        ccFA2.DataBindings = Nothing
        ccFA2.Dock = DockStyle.Fill
        ccFA2.Legend.Name = "Default Legend"
        ccFA2.Location = New Point(0, 0)
        ccFA2.Name = "ccFA2"
        ccFA2.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        ccFA2.Size = New Size(288, 146)
        ccFA2.TabIndex = 25
        ' 
        ' docmFA
        ' 
        docmFA.ContainerControl = Me
        docmFA.View = TabbedView1
        docmFA.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {TabbedView1})
        TabbedView1.RootContainer.Element = Nothing
        ' 
        ' panelContainer1
        ' 
        panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        panelContainer1.FloatVertical = True
        panelContainer1.ID = New Guid("e27e1506-ce7e-4a30-a007-9ad0164f07ba")
        panelContainer1.Location = New Point(980, 34)
        panelContainer1.Name = "panelContainer1"
        panelContainer1.OriginalSize = New Size(322, 277)
        panelContainer1.Size = New Size(662, 277)
        ' 
        ' ContextMenuStrip1
        ' 
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New Size(61, 4)
        ' 
        ' Document3
        ' 
        Document3.Caption = "panelContainer5"
        Document3.ControlName = "panelContainer5"
        Document3.FloatLocation = New System.Nullable(Of Point)(New Point(1334, 724))
        Document3.FloatSize = New System.Nullable(Of Size)(New Size(520, 320))
        ' 
        ' UcRPFundAnalytics
        ' 
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Controls.Add(panelContainer2)
        Controls.Add(panelContainer3)
        Controls.Add(panelContainer6)
        Controls.Add(panelContainer8)
        Controls.Add(dpFundDetails)
        Controls.Add(tnpFA)
        Name = "UcRPFundAnalytics"
        Size = New Size(1514, 747)
        CType(txtEditNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcFA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcFA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gcRiskMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvRiskMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fpFAItems, System.ComponentModel.ISupportInitialize).EndInit()
        fpFAItems.ResumeLayout(False)
        CType(chkListFAItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tnpFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fpStockInfo, System.ComponentModel.ISupportInitialize).EndInit()
        fpStockInfo.ResumeLayout(False)
        fpStockInfo.PerformLayout()
        CType(gcFundSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFundSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbStockCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEditPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEditPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dvpFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dmFA, System.ComponentModel.ISupportInitialize).EndInit()
        dpFundDetails.ResumeLayout(False)
        DockPanel1_Container.ResumeLayout(False)
        DockPanel1_Container.PerformLayout()
        panelContainer8.ResumeLayout(False)
        dpFS.ResumeLayout(False)
        ControlContainer1.ResumeLayout(False)
        CType(fpDeepMining, System.ComponentModel.ISupportInitialize).EndInit()
        fpDeepMining.ResumeLayout(False)
        fpDeepMining.PerformLayout()
        CType(calcTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(calcTargetPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fpFund, System.ComponentModel.ISupportInitialize).EndInit()
        fpFund.ResumeLayout(False)
        fpFund.PerformLayout()
        CType(pcCapital, System.ComponentModel.ISupportInitialize).EndInit()
        pcCapital.ResumeLayout(False)
        pcCapital.PerformLayout()
        CType(rgReBalT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbRoundOpt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCapitalInOut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        dpFP.ResumeLayout(False)
        ControlContainer8.ResumeLayout(False)
        CType(ccFP, System.ComponentModel.ISupportInitialize).EndInit()
        panelContainer6.ResumeLayout(False)
        dpRM.ResumeLayout(False)
        ControlContainer2.ResumeLayout(False)
        dpRMC.ResumeLayout(False)
        DockPanel5_Container.ResumeLayout(False)
        CType(ccRM, System.ComponentModel.ISupportInitialize).EndInit()
        dpFR.ResumeLayout(False)
        ControlContainer7.ResumeLayout(False)
        CType(gcFundRtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFundRtn, System.ComponentModel.ISupportInitialize).EndInit()
        dpDM.ResumeLayout(False)
        ControlContainer9.ResumeLayout(False)
        CType(gcDM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvDM, System.ComponentModel.ISupportInitialize).EndInit()
        panelContainer3.ResumeLayout(False)
        dpFA1.ResumeLayout(False)
        ControlContainer5.ResumeLayout(False)
        dpFA1C.ResumeLayout(False)
        DockPanel2_Container.ResumeLayout(False)
        CType(ccFA1, System.ComponentModel.ISupportInitialize).EndInit()
        panelContainer2.ResumeLayout(False)
        dpFA2.ResumeLayout(False)
        ControlContainer3.ResumeLayout(False)
        dpFA2C.ResumeLayout(False)
        ControlContainer6.ResumeLayout(False)
        CType(ccFA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(docmFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Document3, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
