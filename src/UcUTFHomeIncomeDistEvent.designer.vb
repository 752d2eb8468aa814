Partial Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFHomeIncomeDistEvent))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatusDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.xtcEvent = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpDeclareEvent = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblReInvAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpReInvAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCompanyID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCompanyID = New FendarenControls.FendarenLookUpEdit()
        Me.lblCashEPF = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCashEPF = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEventID = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.calcWTHTaxUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.calcReinvestUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcWTHTaxAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcWTHTax = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.calcGDistPerUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblExDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEntitlementDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDistType = New FendarenControls.FendarenLookUpEdit()
        Me.calcTotUnits = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.calcReInvestAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.calcForTaxation = New DevExpress.XtraEditors.CalcEdit()
        Me.lblForTaxation = New DevExpress.XtraEditors.LabelControl()
        Me.calcLocTaxation = New DevExpress.XtraEditors.CalcEdit()
        Me.lblLocTaxation = New DevExpress.XtraEditors.LabelControl()
        Me.calcNetDist = New DevExpress.XtraEditors.CalcEdit()
        Me.lblNetDist = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnHolDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.chkReinvest = New DevExpress.XtraEditors.CheckEdit()
        Me.lblReinvestDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpReInvestDate = New DevExpress.XtraEditors.DateEdit()
        Me.calcNonTaxInc = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.calcNonAllowExp = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.calcTaxIncome = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtDistNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblDistNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDistType = New DevExpress.XtraEditors.LabelControl()
        Me.chkNewEvent = New DevExpress.XtraEditors.CheckEdit()
        Me.calcTaxRate = New DevExpress.XtraEditors.CalcEdit()
        Me.calcDistPerUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.txtStatus = New DevExpress.XtraEditors.TextEdit()
        Me.calcNewUnitPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.calcNAVBeforeDist = New DevExpress.XtraEditors.CalcEdit()
        Me.calcTotDist = New DevExpress.XtraEditors.CalcEdit()
        Me.calcDivEqualization = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblNewUnitPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblNAVBeforeDist = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotDistribution = New DevExpress.XtraEditors.LabelControl()
        Me.lblDivEqualisation = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblEntitleDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEventID = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblDistributionPerUnit = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpExDate = New DevExpress.XtraEditors.DateEdit()
        Me.xtpGenEvent = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.grpIncDistList = New DevExpress.XtraEditors.GroupControl()
        Me.gcGenIncDist = New DevExpress.XtraGrid.GridControl()
        Me.gvGenIncDist = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDistType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDistNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCashEPF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCompanyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEntitlementDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGDistPerUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDistPerUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotDist = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxIncome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLocalTaxation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccForTaxation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNonAllowExp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNonTaxableInc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDivEqualization = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetDistAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWTHTaxRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWTHTaxAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWTHTaxUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNAVBeforeDist = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNewUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReinvestDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReInvAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReinvestUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReinvestAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTotalExecuted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalRecords = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RPGenIncDistProgress = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ListMessage = New DevExpress.XtraEditors.ListBoxControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResetStatus = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpGenExDate = New DevExpress.XtraEditors.DateEdit()
        Me.xtpManualEvent = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.gcIncDistManual = New DevExpress.XtraGrid.GridControl()
        Me.gvIncDistManual = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccoDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDistMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cboDistMethod = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gccUnitsBF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxableInc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLocTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccForTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNonAllExp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNonTaxIncome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWTHTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDistriPerUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNewUnitPrices = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWTHTaxFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelManualID = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnManualSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnManualGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnManualBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbManualStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblMExDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpManualExDate = New DevExpress.XtraEditors.DateEdit()
        Me.MemoStockName = New DevExpress.XtraEditors.MemoEdit()
        Me.cmbManualEventID = New FendarenControls.FendarenLookUpEdit()
        Me.lblMStockName = New DevExpress.XtraEditors.LabelControl()
        Me.lblMStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblMEventID = New DevExpress.XtraEditors.LabelControl()
        Me.xtpDailyDistEvent = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.gcDailyIncDist = New DevExpress.XtraGrid.GridControl()
        Me.gvDailyIncDist = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccDailySelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccDailyStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyExDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyDistMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gccDailyUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyTotalDistribution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyDivEqual = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyTaxableIncome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyLocalTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyForeignTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyNonAllowExp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyNonTaxableInc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyWTHTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyNetDistAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDailyOriNetDistAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelDailyIncDist = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnDailyView = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDailySave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpDailyIncDistDetails = New System.Windows.Forms.GroupBox()
        Me.chkDailyMonthly = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDailySelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.lblDailyReinvestDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDailyReinvestDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpDailyExDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.lblDailyDateTo = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDailyStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblDailyDateFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDailyExDateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.MemoDailyStockName = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDailyStockName = New DevExpress.XtraEditors.LabelControl()
        Me.lblDailyStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.DxValidationEvent = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxValidationManual = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxValidationDaily = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcEvent.SuspendLayout()
        Me.xtpDeclareEvent.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dtpReInvAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReInvAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCompanyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCashEPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcWTHTaxUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcReinvestUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWTHTaxAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWTHTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcGDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEntitlementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEntitlementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDistType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTotUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcReInvestAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcForTaxation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcLocTaxation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNetDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.chkReinvest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReInvestDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReInvestDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNonTaxInc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNonAllowExp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTaxIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDistNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNewEvent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTaxRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNewUnitPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNAVBeforeDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTotDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcDivEqualization.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpGenEvent.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.grpIncDistList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIncDistList.SuspendLayout()
        CType(Me.gcGenIncDist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvGenIncDist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPGenIncDistProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ListMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpGenExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpGenExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpManualEvent.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.gcIncDistManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvIncDistManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDistMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.PanelManualID.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.cmbManualStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpManualExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpManualExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbManualEventID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpDailyDistEvent.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.gcDailyIncDist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDailyIncDist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.PanelDailyIncDist.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grpDailyIncDistDetails.SuspendLayout()
        CType(Me.chkDailyMonthly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDailySelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDailyReinvestDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDailyReinvestDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDailyExDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDailyExDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDailyStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDailyExDateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDailyExDateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoDailyStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationDaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccStatus
        '
        Me.gccStatus.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gccStatus.AppearanceCell.Options.UseFont = True
        Me.gccStatus.Caption = "Status"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.MinWidth = 28
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.OptionsColumn.ReadOnly = True
        Me.gccStatus.Visible = True
        Me.gccStatus.VisibleIndex = 3
        Me.gccStatus.Width = 112
        '
        'gccStatusDesc
        '
        Me.gccStatusDesc.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gccStatusDesc.AppearanceCell.Options.UseFont = True
        Me.gccStatusDesc.Caption = "Status Desc."
        Me.gccStatusDesc.FieldName = "StatusDesc"
        Me.gccStatusDesc.MinWidth = 28
        Me.gccStatusDesc.Name = "gccStatusDesc"
        Me.gccStatusDesc.OptionsColumn.AllowEdit = False
        Me.gccStatusDesc.OptionsColumn.ReadOnly = True
        Me.gccStatusDesc.Visible = True
        Me.gccStatusDesc.VisibleIndex = 4
        Me.gccStatusDesc.Width = 112
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1414, 77)
        Me.pHeader.TabIndex = 5
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(54, 1)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(87, 76)
        Me.PicHeader.TabIndex = 8
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(159, 39)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(519, 25)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Unit Registry Income Distribution Event Declaration and Process Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(159, 6)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(257, 32)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Income Distribution Event"
        '
        'xtcEvent
        '
        Me.xtcEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcEvent.Location = New System.Drawing.Point(0, 0)
        Me.xtcEvent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.xtcEvent.Name = "xtcEvent"
        Me.xtcEvent.SelectedTabPage = Me.xtpDeclareEvent
        Me.xtcEvent.Size = New System.Drawing.Size(2307, 881)
        Me.xtcEvent.TabIndex = 33
        Me.xtcEvent.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpDeclareEvent, Me.xtpGenEvent, Me.xtpManualEvent, Me.xtpDailyDistEvent})
        '
        'xtpDeclareEvent
        '
        Me.xtpDeclareEvent.Controls.Add(Me.Panel1)
        Me.xtpDeclareEvent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.xtpDeclareEvent.Name = "xtpDeclareEvent"
        Me.xtpDeclareEvent.Size = New System.Drawing.Size(2305, 850)
        Me.xtpDeclareEvent.Text = "Event Declaration"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblReInvAccDate)
        Me.Panel1.Controls.Add(Me.dtpReInvAccDate)
        Me.Panel1.Controls.Add(Me.lblAccDate)
        Me.Panel1.Controls.Add(Me.dtpAccDate)
        Me.Panel1.Controls.Add(Me.lblCompanyID)
        Me.Panel1.Controls.Add(Me.cmbCompanyID)
        Me.Panel1.Controls.Add(Me.lblCashEPF)
        Me.Panel1.Controls.Add(Me.CmbCashEPF)
        Me.Panel1.Controls.Add(Me.cmbEventID)
        Me.Panel1.Controls.Add(Me.LabelControl13)
        Me.Panel1.Controls.Add(Me.calcWTHTaxUnit)
        Me.Panel1.Controls.Add(Me.LabelControl12)
        Me.Panel1.Controls.Add(Me.calcReinvestUnit)
        Me.Panel1.Controls.Add(Me.LabelControl11)
        Me.Panel1.Controls.Add(Me.CalcWTHTaxAmt)
        Me.Panel1.Controls.Add(Me.CalcWTHTax)
        Me.Panel1.Controls.Add(Me.LabelControl9)
        Me.Panel1.Controls.Add(Me.calcGDistPerUnit)
        Me.Panel1.Controls.Add(Me.LabelControl8)
        Me.Panel1.Controls.Add(Me.lblExDate)
        Me.Panel1.Controls.Add(Me.dtpEntitlementDate)
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.cmbDistType)
        Me.Panel1.Controls.Add(Me.calcTotUnits)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Controls.Add(Me.calcReInvestAmt)
        Me.Panel1.Controls.Add(Me.calcForTaxation)
        Me.Panel1.Controls.Add(Me.lblForTaxation)
        Me.Panel1.Controls.Add(Me.calcLocTaxation)
        Me.Panel1.Controls.Add(Me.lblLocTaxation)
        Me.Panel1.Controls.Add(Me.calcNetDist)
        Me.Panel1.Controls.Add(Me.lblNetDist)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.chkReinvest)
        Me.Panel1.Controls.Add(Me.lblReinvestDate)
        Me.Panel1.Controls.Add(Me.dtpReInvestDate)
        Me.Panel1.Controls.Add(Me.calcNonTaxInc)
        Me.Panel1.Controls.Add(Me.LabelControl7)
        Me.Panel1.Controls.Add(Me.calcNonAllowExp)
        Me.Panel1.Controls.Add(Me.LabelControl6)
        Me.Panel1.Controls.Add(Me.calcTaxIncome)
        Me.Panel1.Controls.Add(Me.LabelControl5)
        Me.Panel1.Controls.Add(Me.lblPayDate)
        Me.Panel1.Controls.Add(Me.dtpPayDate)
        Me.Panel1.Controls.Add(Me.txtDistNo)
        Me.Panel1.Controls.Add(Me.lblDistNo)
        Me.Panel1.Controls.Add(Me.lblDistType)
        Me.Panel1.Controls.Add(Me.chkNewEvent)
        Me.Panel1.Controls.Add(Me.calcTaxRate)
        Me.Panel1.Controls.Add(Me.calcDistPerUnit)
        Me.Panel1.Controls.Add(Me.txtStatus)
        Me.Panel1.Controls.Add(Me.calcNewUnitPrice)
        Me.Panel1.Controls.Add(Me.calcNAVBeforeDist)
        Me.Panel1.Controls.Add(Me.calcTotDist)
        Me.Panel1.Controls.Add(Me.calcDivEqualization)
        Me.Panel1.Controls.Add(Me.txtDescription)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.lblNewUnitPrice)
        Me.Panel1.Controls.Add(Me.lblNAVBeforeDist)
        Me.Panel1.Controls.Add(Me.lblTotDistribution)
        Me.Panel1.Controls.Add(Me.lblDivEqualisation)
        Me.Panel1.Controls.Add(Me.lblTaxRate)
        Me.Panel1.Controls.Add(Me.lblEntitleDate)
        Me.Panel1.Controls.Add(Me.lblStockCode)
        Me.Panel1.Controls.Add(Me.lblEventID)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.lblDistributionPerUnit)
        Me.Panel1.Controls.Add(Me.cmbStockCode)
        Me.Panel1.Controls.Add(Me.dtpExDate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2305, 850)
        Me.Panel1.TabIndex = 2
        '
        'lblReInvAccDate
        '
        Me.lblReInvAccDate.Location = New System.Drawing.Point(681, 134)
        Me.lblReInvAccDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblReInvAccDate.Name = "lblReInvAccDate"
        Me.lblReInvAccDate.Size = New System.Drawing.Size(162, 19)
        Me.lblReInvAccDate.TabIndex = 194
        Me.lblReInvAccDate.Text = "Reinvestment Acc Date"
        '
        'dtpReInvAccDate
        '
        Me.dtpReInvAccDate.EditValue = Nothing
        Me.dtpReInvAccDate.Location = New System.Drawing.Point(891, 130)
        Me.dtpReInvAccDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpReInvAccDate.Name = "dtpReInvAccDate"
        Me.dtpReInvAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpReInvAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpReInvAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpReInvAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpReInvAccDate.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem1.Text = "Reinvestment Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Reinvestment Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpReInvAccDate.SuperTip = SuperToolTip1
        Me.dtpReInvAccDate.TabIndex = 20
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(39, 379)
        Me.lblAccDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(116, 19)
        Me.lblAccDate.TabIndex = 192
        Me.lblAccDate.Text = "Accounting Date"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(249, 374)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem2.Text = "Reinvestment Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Reinvestment Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpAccDate.SuperTip = SuperToolTip2
        Me.dtpAccDate.TabIndex = 11
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.dtpAccDate, ConditionValidationRule2)
        '
        'lblCompanyID
        '
        Me.lblCompanyID.Location = New System.Drawing.Point(39, 273)
        Me.lblCompanyID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblCompanyID.Name = "lblCompanyID"
        Me.lblCompanyID.Size = New System.Drawing.Size(89, 19)
        Me.lblCompanyID.TabIndex = 190
        Me.lblCompanyID.Text = "Company ID"
        '
        'cmbCompanyID
        '
        Me.cmbCompanyID.Location = New System.Drawing.Point(249, 269)
        Me.cmbCompanyID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbCompanyID.Name = "cmbCompanyID"
        Me.cmbCompanyID.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCompanyID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCompanyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCompanyID.Properties.DropDownRows = 8
        Me.cmbCompanyID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCompanyID.Properties.HotTrackItems = False
        Me.cmbCompanyID.Properties.NullText = ""
        Me.cmbCompanyID.Properties.PopupWidth = 523
        Me.cmbCompanyID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCompanyID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCompanyID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCompanyID.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem3.Text = "Company ID"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Company ID"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbCompanyID.SuperTip = SuperToolTip3
        Me.cmbCompanyID.TabIndex = 8
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Please Enter Dist Type"
        Me.DxValidationEvent.SetValidationRule(Me.cmbCompanyID, ConditionValidationRule3)
        '
        'lblCashEPF
        '
        Me.lblCashEPF.Location = New System.Drawing.Point(39, 237)
        Me.lblCashEPF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblCashEPF.Name = "lblCashEPF"
        Me.lblCashEPF.Size = New System.Drawing.Size(76, 19)
        Me.lblCashEPF.TabIndex = 188
        Me.lblCashEPF.Text = "Cash / EPF"
        '
        'CmbCashEPF
        '
        Me.CmbCashEPF.Location = New System.Drawing.Point(249, 234)
        Me.CmbCashEPF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CmbCashEPF.Name = "CmbCashEPF"
        Me.CmbCashEPF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCashEPF.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCashEPF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCashEPF.Properties.Items.AddRange(New Object() {"CASH", "EPF", "ALL"})
        Me.CmbCashEPF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.CmbCashEPF.Size = New System.Drawing.Size(172, 26)
        Me.CmbCashEPF.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.CmbCashEPF, ConditionValidationRule4)
        '
        'cmbEventID
        '
        Me.cmbEventID.Location = New System.Drawing.Point(249, 58)
        Me.cmbEventID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbEventID.Name = "cmbEventID"
        Me.cmbEventID.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbEventID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbEventID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEventID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbEventID.Properties.DropDownRows = 8
        Me.cmbEventID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEventID.Properties.HotTrackItems = False
        Me.cmbEventID.Properties.NullText = ""
        Me.cmbEventID.Properties.PopupWidth = 523
        Me.cmbEventID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbEventID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEventID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEventID.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem4.Text = "Event ID"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Event ID or Press New Event"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbEventID.SuperTip = SuperToolTip4
        Me.cmbEventID.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "Please Enter Fund Code"
        Me.DxValidationEvent.SetValidationRule(Me.cmbEventID, ConditionValidationRule5)
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(681, 517)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(150, 19)
        Me.LabelControl13.TabIndex = 186
        Me.LabelControl13.Text = "Withholding Tax Unit"
        '
        'calcWTHTaxUnit
        '
        Me.calcWTHTaxUnit.Enabled = False
        Me.calcWTHTaxUnit.Location = New System.Drawing.Point(891, 516)
        Me.calcWTHTaxUnit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.calcWTHTaxUnit.Name = "calcWTHTaxUnit"
        Me.calcWTHTaxUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcWTHTaxUnit.Properties.Appearance.Options.UseBackColor = True
        Me.calcWTHTaxUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcWTHTaxUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcWTHTaxUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcWTHTaxUnit.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem5.Text = "Total Units"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Total No. of Units Entitle for Distribution"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.calcWTHTaxUnit.SuperTip = SuperToolTip5
        Me.calcWTHTaxUnit.TabIndex = 31
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(39, 589)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(136, 19)
        Me.LabelControl12.TabIndex = 184
        Me.LabelControl12.Text = "Reinvestment Units"
        '
        'calcReinvestUnit
        '
        Me.calcReinvestUnit.Enabled = False
        Me.calcReinvestUnit.Location = New System.Drawing.Point(249, 586)
        Me.calcReinvestUnit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.calcReinvestUnit.Name = "calcReinvestUnit"
        Me.calcReinvestUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcReinvestUnit.Properties.Appearance.Options.UseBackColor = True
        Me.calcReinvestUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcReinvestUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcReinvestUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcReinvestUnit.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem6.Text = "Total Units"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Total No. of Units Entitle for Distribution"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.calcReinvestUnit.SuperTip = SuperToolTip6
        Me.calcReinvestUnit.TabIndex = 17
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(681, 554)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
