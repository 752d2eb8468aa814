Partial Class FormEditReversalWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ValidationConditionRuleA1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ValidationConditionRuleA5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ValidationConditionRuleA15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ValidationConditionRuleA16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationConditionRuleA20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ValidationConditionRuleA21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ValidationConditionRuleA22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEditReversalWizard))
        Me.gvSettlementRev = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTransactionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccDt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFXGainsAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTransaction = New DevExpress.XtraGrid.GridControl()
        Me.gvTransaction = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColEventTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMstBuyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCounterParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAmortAccre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvColNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvColMstTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSellYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.dvpByFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CmbProduct = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbStep2Action = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbStep3Fund = New FendarenControls.FendarenLookUpEdit()
        Me.cmbOptions = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbStep3Stock = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTrnMode = New FendarenControls.FendarenLookUpEdit()
        Me.rgpSelection = New DevExpress.XtraEditors.RadioGroup()
        Me.chkSettOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.dvpByStock = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpByTradeDt = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpbyTrnMethod = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PgRelatedTrn = New DevExpress.XtraWizard.WizardPage()
        Me.GcRelatedTrans = New DevExpress.XtraEditors.GroupControl()
        Me.gcRelatedTrnEdit = New DevExpress.XtraGrid.GridControl()
        Me.gvRelatedTrnEdit = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RchkSelection = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProdType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMasterBuyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValueD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RdtpValueDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RdptAccDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvColMaturityD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcmbCPCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcalcPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccWSPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcalcWSPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcalcYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccWSYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcalcUnitFaceValue = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcalcAccruedInt = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RdtpLCD = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RdtpNCD = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccInvType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RcalcProceed = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.lblRelatedTrn = New DevExpress.XtraEditors.LabelControl()
        Me.PgTrnSelection = New DevExpress.XtraWizard.WizardPage()
        Me.CompletionWizardPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PgTrnCriteria = New DevExpress.XtraWizard.WizardPage()
        Me.grpTrnCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.lblStep3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStep5 = New DevExpress.XtraEditors.LabelControl()
        Me.LblStep4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStep2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStep1 = New DevExpress.XtraEditors.LabelControl()
        Me.WizardStartPage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardEditReversalTran = New DevExpress.XtraWizard.WizardControl()
        Me.PgStatus = New DevExpress.XtraWizard.WizardPage()
        Me.GcProcessStatus = New DevExpress.XtraEditors.GroupControl()
        Me.btnRun = New DevExpress.XtraEditors.SimpleButton()
        Me.gcStatus = New DevExpress.XtraGrid.GridControl()
        Me.gvStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTran = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProdTypeS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCodeS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCodeS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccDateS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColReversalDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColVDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RPgBarStatus = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemDateEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemDateEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.rpgMarpgrbarStatus = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.gvSettStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gvSettlementRev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpByFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProduct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStep2Action.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStep3Fund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOptions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStep3Stock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgpSelection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSettOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpByStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpByTradeDt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpbyTrnMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgRelatedTrn.SuspendLayout()
        CType(Me.GcRelatedTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcRelatedTrans.SuspendLayout()
        CType(Me.gcRelatedTrnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRelatedTrnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RchkSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpValueDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpValueDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdptAccDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdptAccDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcmbCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcWSPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcYield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcUnitFaceValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcAccruedInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpLCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpLCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpNCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpNCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcProceed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgTrnSelection.SuspendLayout()
        Me.PgTrnCriteria.SuspendLayout()
        CType(Me.grpTrnCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTrnCriteria.SuspendLayout()
        CType(Me.WizardEditReversalTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardEditReversalTran.SuspendLayout()
        Me.PgStatus.SuspendLayout()
        CType(Me.GcProcessStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcProcessStatus.SuspendLayout()
        CType(Me.gcStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPgBarStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpgMarpgrbarStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSettStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvSettlementRev
        '
        Me.gvSettlementRev.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gvSettlementRev.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvSettlementRev.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvSettlementRev.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColSelect, Me.gvColSettleID, Me.gvColTransactionID, Me.gvColFund, Me.gvColAccDt, Me.gvColCurrencyCode, Me.gvColSettleAmt, Me.gvColFXGainsAmt, Me.gvColSettleBankAcc, Me.gvColRemarks})
        Me.gvSettlementRev.DetailHeight = 349
        Me.gvSettlementRev.GridControl = Me.gcTransaction
        Me.gvSettlementRev.IndicatorWidth = 30
        Me.gvSettlementRev.Name = "gvSettlementRev"
        Me.gvSettlementRev.OptionsCustomization.AllowGroup = False
        Me.gvSettlementRev.OptionsEditForm.PopupEditFormWidth = 622
        Me.gvSettlementRev.OptionsPrint.ExpandAllDetails = True
        Me.gvSettlementRev.OptionsView.ColumnAutoWidth = False
        Me.gvSettlementRev.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvSettlementRev.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvSettlementRev.OptionsView.ShowGroupPanel = False
        '
        'gvColSelect
        '
        Me.gvColSelect.Caption = "gvColSelect"
        Me.gvColSelect.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.gvColSelect.FieldName = "Rselect"
        Me.gvColSelect.MinWidth = 19
        Me.gvColSelect.Name = "gvColSelect"
        Me.gvColSelect.Visible = True
        Me.gvColSelect.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'gvColSettleID
        '
        Me.gvColSettleID.Caption = "gvColSettleID"
        Me.gvColSettleID.FieldName = "qSettleID"
        Me.gvColSettleID.MinWidth = 19
        Me.gvColSettleID.Name = "gvColSettleID"
        Me.gvColSettleID.OptionsColumn.AllowEdit = False
        Me.gvColSettleID.Visible = True
        Me.gvColSettleID.VisibleIndex = 1
        Me.gvColSettleID.Width = 126
        '
        'gvColTransactionID
        '
        Me.gvColTransactionID.Caption = "gvColTransactionID"
        Me.gvColTransactionID.FieldName = "qEventTrxID"
        Me.gvColTransactionID.MinWidth = 19
        Me.gvColTransactionID.Name = "gvColTransactionID"
        Me.gvColTransactionID.OptionsColumn.AllowEdit = False
        Me.gvColTransactionID.Visible = True
        Me.gvColTransactionID.VisibleIndex = 2
        Me.gvColTransactionID.Width = 115
        '
        'gvColFund
        '
        Me.gvColFund.Caption = "gvColFund"
        Me.gvColFund.FieldName = "qFundCode"
        Me.gvColFund.MinWidth = 19
        Me.gvColFund.Name = "gvColFund"
        Me.gvColFund.OptionsColumn.AllowEdit = False
        Me.gvColFund.Visible = True
        Me.gvColFund.VisibleIndex = 3
        '
        'gvColAccDt
        '
        Me.gvColAccDt.Caption = "gvColAccDt"
        Me.gvColAccDt.FieldName = "AccDate"
        Me.gvColAccDt.MinWidth = 19
        Me.gvColAccDt.Name = "gvColAccDt"
        Me.gvColAccDt.OptionsColumn.AllowEdit = False
        Me.gvColAccDt.Visible = True
        Me.gvColAccDt.VisibleIndex = 4
        '
        'gvColCurrencyCode
        '
        Me.gvColCurrencyCode.Caption = "gvColCurrencyCode"
        Me.gvColCurrencyCode.FieldName = "qCurrencyCode"
        Me.gvColCurrencyCode.MinWidth = 19
        Me.gvColCurrencyCode.Name = "gvColCurrencyCode"
        Me.gvColCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gvColCurrencyCode.Visible = True
        Me.gvColCurrencyCode.VisibleIndex = 5
        Me.gvColCurrencyCode.Width = 93
        '
        'gvColSettleAmt
        '
        Me.gvColSettleAmt.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColSettleAmt.AppearanceCell.Options.UseForeColor = True
        Me.gvColSettleAmt.Caption = "gvColSettleAmt"
        Me.gvColSettleAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColSettleAmt.FieldName = "SettleAmt"
        Me.gvColSettleAmt.MinWidth = 19
        Me.gvColSettleAmt.Name = "gvColSettleAmt"
        Me.gvColSettleAmt.OptionsColumn.AllowEdit = False
        Me.gvColSettleAmt.ToolTip = "Key in the Unit for this transaction"
        Me.gvColSettleAmt.Visible = True
        Me.gvColSettleAmt.VisibleIndex = 6
        Me.gvColSettleAmt.Width = 96
        '
        'gvColFXGainsAmt
        '
        Me.gvColFXGainsAmt.Caption = "gvColFXGainsAmt"
        Me.gvColFXGainsAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColFXGainsAmt.FieldName = "FXGainsAmt"
        Me.gvColFXGainsAmt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gvColFXGainsAmt.MinWidth = 19
        Me.gvColFXGainsAmt.Name = "gvColFXGainsAmt"
        Me.gvColFXGainsAmt.OptionsColumn.AllowEdit = False
        Me.gvColFXGainsAmt.OptionsColumn.ReadOnly = True
        Me.gvColFXGainsAmt.Visible = True
        Me.gvColFXGainsAmt.VisibleIndex = 8
        Me.gvColFXGainsAmt.Width = 103
        '
        'gvColSettleBankAcc
        '
        Me.gvColSettleBankAcc.Caption = "gvColSettleBankAcc"
        Me.gvColSettleBankAcc.FieldName = "SettleBankAcc"
        Me.gvColSettleBankAcc.MinWidth = 19
        Me.gvColSettleBankAcc.Name = "gvColSettleBankAcc"
        Me.gvColSettleBankAcc.OptionsColumn.AllowEdit = False
        Me.gvColSettleBankAcc.Visible = True
        Me.gvColSettleBankAcc.VisibleIndex = 7
        Me.gvColSettleBankAcc.Width = 105
        '
        'gvColRemarks
        '
        Me.gvColRemarks.Caption = "gvColRemarks"
        Me.gvColRemarks.FieldName = "Remarks"
        Me.gvColRemarks.MinWidth = 19
        Me.gvColRemarks.Name = "gvColRemarks"
        Me.gvColRemarks.OptionsColumn.AllowEdit = False
        Me.gvColRemarks.Visible = True
        Me.gvColRemarks.VisibleIndex = 9
        '
        'gcTransaction
        '
        Me.gcTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.gvSettlementRev
        GridLevelNode1.RelationName = "Level1"
        Me.gcTransaction.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcTransaction.Location = New System.Drawing.Point(0, 0)
        Me.gcTransaction.MainView = Me.gvTransaction
        Me.gcTransaction.Name = "gcTransaction"
        Me.gcTransaction.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemCheckEdit2, Me.RepositoryItemRadioGroup1})
        Me.gcTransaction.Size = New System.Drawing.Size(980, 531)
        Me.gcTransaction.TabIndex = 54
        Me.gcTransaction.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTransaction, Me.gvSettlementRev})
        '
        'gvTransaction
        '
        Me.gvTransaction.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gvTransaction.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvTransaction.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvTransaction.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColEventTrnID, Me.gvColTranCode, Me.gvColProductType, Me.gvColMstBuyID, Me.gvColFundCode, Me.gvColStockCode, Me.gvColTradeDate, Me.gvColAccDate, Me.gvColValueDate, Me.gvColMaturityDate, Me.gvColCounterParty, Me.gvColPrice, Me.gvColYield, Me.gvColUnitFaceValue, Me.gvColProceed, Me.gvColAccruedInterest, Me.gvColAmortAccre, Me.gvColLCD, Me.gvColNCD, Me.gvColMstTrnID, Me.gvColSellYTM})
        Me.gvTransaction.DetailHeight = 349
        Me.gvTransaction.GridControl = Me.gcTransaction
        Me.gvTransaction.GroupCount = 1
        Me.gvTransaction.IndicatorWidth = 30
        Me.gvTransaction.Name = "gvTransaction"
        Me.gvTransaction.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvTransaction.OptionsEditForm.PopupEditFormWidth = 622
        Me.gvTransaction.OptionsPrint.ExpandAllDetails = True
        Me.gvTransaction.OptionsView.ColumnAutoWidth = False
        Me.gvTransaction.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvTransaction.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvTransaction.OptionsView.ShowChildrenInGroupPanel = True
        Me.gvTransaction.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColMstTrnID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColEventTrnID
        '
        Me.gvColEventTrnID.Caption = "gvColEventTrnID"
        Me.gvColEventTrnID.FieldName = "qEventTrxID"
        Me.gvColEventTrnID.MinWidth = 19
        Me.gvColEventTrnID.Name = "gvColEventTrnID"
        Me.gvColEventTrnID.OptionsColumn.AllowEdit = False
        Me.gvColEventTrnID.Visible = True
        Me.gvColEventTrnID.VisibleIndex = 0
        Me.gvColEventTrnID.Width = 91
        '
        'gvColTranCode
        '
        Me.gvColTranCode.Caption = "gvColTranCode"
        Me.gvColTranCode.FieldName = "qTrnCode"
        Me.gvColTranCode.MinWidth = 19
        Me.gvColTranCode.Name = "gvColTranCode"
        Me.gvColTranCode.OptionsColumn.AllowEdit = False
        Me.gvColTranCode.Visible = True
        Me.gvColTranCode.VisibleIndex = 1
        Me.gvColTranCode.Width = 80
        '
        'gvColProductType
        '
        Me.gvColProductType.Caption = "gvColProductType"
        Me.gvColProductType.FieldName = "qProductType"
        Me.gvColProductType.MinWidth = 19
        Me.gvColProductType.Name = "gvColProductType"
        Me.gvColProductType.OptionsColumn.AllowEdit = False
        Me.gvColProductType.Visible = True
        Me.gvColProductType.VisibleIndex = 2
        Me.gvColProductType.Width = 94
        '
        'gvColMstBuyID
        '
        Me.gvColMstBuyID.Caption = "gvColMstBuyID"
        Me.gvColMstBuyID.FieldName = "MasterBuyID"
        Me.gvColMstBuyID.MinWidth = 19
        Me.gvColMstBuyID.Name = "gvColMstBuyID"
        Me.gvColMstBuyID.OptionsColumn.AllowEdit = False
        Me.gvColMstBuyID.Visible = True
        Me.gvColMstBuyID.VisibleIndex = 3
        Me.gvColMstBuyID.Width = 98
        '
        'gvColFundCode
        '
        Me.gvColFundCode.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColFundCode.AppearanceCell.Options.UseForeColor = True
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 19
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Tag = ""
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 4
        Me.gvColFundCode.Width = 82
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 19
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 5
        Me.gvColStockCode.Width = 84
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "gvColTradeDate"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.MinWidth = 19
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 6
        Me.gvColTradeDate.Width = 84
        '
        'gvColAccDate
        '
        Me.gvColAccDate.Caption = "gvColAccDate"
        Me.gvColAccDate.FieldName = "AccDate"
        Me.gvColAccDate.MinWidth = 19
        Me.gvColAccDate.Name = "gvColAccDate"
        Me.gvColAccDate.OptionsColumn.AllowEdit = False
        Me.gvColAccDate.Visible = True
        Me.gvColAccDate.VisibleIndex = 7
        '
        'gvColValueDate
        '
        Me.gvColValueDate.Caption = "gvColValueDate"
        Me.gvColValueDate.FieldName = "ValueDate"
        Me.gvColValueDate.MinWidth = 19
        Me.gvColValueDate.Name = "gvColValueDate"
        Me.gvColValueDate.OptionsColumn.AllowEdit = False
        Me.gvColValueDate.Visible = True
        Me.gvColValueDate.VisibleIndex = 9
        Me.gvColValueDate.Width = 82
        '
        'gvColMaturityDate
        '
        Me.gvColMaturityDate.Caption = "gvColMaturityDate"
        Me.gvColMaturityDate.FieldName = "MaturityDate"
        Me.gvColMaturityDate.MinWidth = 19
        Me.gvColMaturityDate.Name = "gvColMaturityDate"
        Me.gvColMaturityDate.OptionsColumn.AllowEdit = False
        Me.gvColMaturityDate.Visible = True
        Me.gvColMaturityDate.VisibleIndex = 12
        Me.gvColMaturityDate.Width = 96
        '
        'gvColCounterParty
        '
        Me.gvColCounterParty.Caption = "gvColCounterParty"
        Me.gvColCounterParty.FieldName = "qCPCode"
        Me.gvColCounterParty.MinWidth = 19
        Me.gvColCounterParty.Name = "gvColCounterParty"
        Me.gvColCounterParty.OptionsColumn.AllowEdit = False
        Me.gvColCounterParty.Visible = True
        Me.gvColCounterParty.VisibleIndex = 13
        Me.gvColCounterParty.Width = 120
        '
        'gvColPrice
        '
        Me.gvColPrice.Caption = "gvColPrice"
        Me.gvColPrice.FieldName = "TranPrice"
        Me.gvColPrice.MinWidth = 19
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.OptionsColumn.AllowEdit = False
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 14
        '
        'gvColYield
        '
        Me.gvColYield.Caption = "gvColYield"
        Me.gvColYield.FieldName = "TranYTM"
        Me.gvColYield.MinWidth = 19
        Me.gvColYield.Name = "gvColYield"
        Me.gvColYield.OptionsColumn.AllowEdit = False
        Me.gvColYield.Visible = True
        Me.gvColYield.VisibleIndex = 15
        Me.gvColYield.Width = 52
        '
        'gvColUnitFaceValue
        '
        Me.gvColUnitFaceValue.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColUnitFaceValue.AppearanceCell.Options.UseForeColor = True
        Me.gvColUnitFaceValue.Caption = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gvColUnitFaceValue.MinWidth = 19
        Me.gvColUnitFaceValue.Name = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gvColUnitFaceValue.Visible = True
        Me.gvColUnitFaceValue.VisibleIndex = 8
        Me.gvColUnitFaceValue.Width = 103
        '
        'gvColProceed
        '
        Me.gvColProceed.Caption = "gvColProceed"
        Me.gvColProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColProceed.FieldName = "SCNetProceed"
        Me.gvColProceed.MinWidth = 19
        Me.gvColProceed.Name = "gvColProceed"
        Me.gvColProceed.OptionsColumn.AllowEdit = False
        Me.gvColProceed.Visible = True
        Me.gvColProceed.VisibleIndex = 10
        Me.gvColProceed.Width = 68
        '
        'gvColAccruedInterest
        '
        Me.gvColAccruedInterest.Caption = "gvColAccruedInterest"
        Me.gvColAccruedInterest.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAccruedInterest.FieldName = "TranPreAcq"
        Me.gvColAccruedInterest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gvColAccruedInterest.MinWidth = 19
        Me.gvColAccruedInterest.Name = "gvColAccruedInterest"
        Me.gvColAccruedInterest.OptionsColumn.AllowEdit = False
        Me.gvColAccruedInterest.Visible = True
        Me.gvColAccruedInterest.VisibleIndex = 11
        Me.gvColAccruedInterest.Width = 110
        '
        'gvColAmortAccre
        '
        Me.gvColAmortAccre.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColAmortAccre.AppearanceCell.Options.UseForeColor = True
        Me.gvColAmortAccre.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.gvColAmortAccre.AppearanceHeader.Options.UseBackColor = True
        Me.gvColAmortAccre.Caption = "gvColAmortAccre"
        Me.gvColAmortAccre.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAmortAccre.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAmortAccre.FieldName = "TranAmortAccre"
        Me.gvColAmortAccre.MinWidth = 19
        Me.gvColAmortAccre.Name = "gvColAmortAccre"
        Me.gvColAmortAccre.OptionsColumn.AllowEdit = False
        Me.gvColAmortAccre.ToolTip = "Key in an amount to adjust this transaction"
        Me.gvColAmortAccre.Visible = True
        Me.gvColAmortAccre.VisibleIndex = 17
        Me.gvColAmortAccre.Width = 99
        '
        'gvColLCD
        '
        Me.gvColLCD.Caption = "gvColLCD"
        Me.gvColLCD.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.gvColLCD.FieldName = "LCD"
        Me.gvColLCD.MinWidth = 19
        Me.gvColLCD.Name = "gvColLCD"
        Me.gvColLCD.OptionsColumn.AllowEdit = False
        Me.gvColLCD.Visible = True
        Me.gvColLCD.VisibleIndex = 18
        Me.gvColLCD.Width = 78
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'gvColNCD
        '
        Me.gvColNCD.Caption = "gvColNCD"
        Me.gvColNCD.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.gvColNCD.FieldName = "NCD"
        Me.gvColNCD.MinWidth = 19
        Me.gvColNCD.Name = "gvColNCD"
        Me.gvColNCD.OptionsColumn.AllowEdit = False
        Me.gvColNCD.Visible = True
        Me.gvColNCD.VisibleIndex = 19
        Me.gvColNCD.Width = 87
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'gvColMstTrnID
        '
        Me.gvColMstTrnID.Caption = "gvColMstTrnID"
        Me.gvColMstTrnID.FieldName = "MstTrnID"
        Me.gvColMstTrnID.MinWidth = 19
        Me.gvColMstTrnID.Name = "gvColMstTrnID"
        '
        'gvColSellYTM
        '
        Me.gvColSellYTM.Caption = "gvColSellYTM"
        Me.gvColSellYTM.FieldName = "SellYTM"
        Me.gvColSellYTM.MinWidth = 19
        Me.gvColSellYTM.Name = "gvColSellYTM"
        Me.gvColSellYTM.OptionsColumn.AllowEdit = False
        Me.gvColSellYTM.Visible = True
        Me.gvColSellYTM.VisibleIndex = 16
        Me.gvColSellYTM.Width = 52
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "FundName"
        Me.RepositoryItemLookUpEdit1.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupFormMinSize = New System.Drawing.Size(229, 80)
        Me.RepositoryItemLookUpEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit1.ValueMember = "qFundCode"
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'dvpByFund
        '
        Me.dvpByFund.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'CmbProduct
        '
        Me.CmbProduct.Location = New System.Drawing.Point(101, 67)
        Me.CmbProduct.Name = "CmbProduct"
        Me.CmbProduct.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProduct.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProduct.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbProduct.Properties.Items.AddRange(New Object() {"CSH", "BND", "EQT", "DEV"})
        Me.CmbProduct.Properties.ReadOnly = True
        Me.CmbProduct.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbProduct.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Select Transaction Mode"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbProduct.SuperTip = SuperToolTip1
        Me.CmbProduct.TabIndex = 0
        Me.CmbProduct.TabStop = False
        ValidationConditionRuleA1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA1.ErrorText = "This value is not valid"
        Me.dvpByStock.SetValidationRule(Me.CmbProduct, ValidationConditionRuleA1)
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpByFund.SetValidationRule(Me.CmbProduct, ConditionValidationRule1)
        ValidationConditionRuleA2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA2.ErrorText = "This value is not valid"
        Me.dvpbyTrnMethod.SetValidationRule(Me.CmbProduct, ValidationConditionRuleA2)
        ValidationConditionRuleA4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA4.ErrorText = "This value is not valid"
        Me.dvpByTradeDt.SetValidationRule(Me.CmbProduct, ValidationConditionRuleA4)
        '
        'CmbStep2Action
        '
        Me.CmbStep2Action.Location = New System.Drawing.Point(101, 134)
        Me.CmbStep2Action.Name = "CmbStep2Action"
        Me.CmbStep2Action.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStep2Action.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStep2Action.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbStep2Action.Properties.Items.AddRange(New Object() {"Edit", "Reverse"})
        Me.CmbStep2Action.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbStep2Action.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem2.Text = "Edit Mode"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Select Edit Mode"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbStep2Action.SuperTip = SuperToolTip2
        Me.CmbStep2Action.TabIndex = 1
        ValidationConditionRuleA5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA5.ErrorText = "This value is not valid"
        Me.dvpByStock.SetValidationRule(Me.CmbStep2Action, ValidationConditionRuleA5)
        ValidationConditionRuleA8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA8.ErrorText = "This value is not valid"
        Me.dvpByFund.SetValidationRule(Me.CmbStep2Action, ValidationConditionRuleA8)
        ValidationConditionRuleA9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA9.ErrorText = "This value is not valid"
        Me.dvpbyTrnMethod.SetValidationRule(Me.CmbStep2Action, ValidationConditionRuleA9)
        ValidationConditionRuleA7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA7.ErrorText = "This value is not valid"
        Me.dvpByTradeDt.SetValidationRule(Me.CmbStep2Action, ValidationConditionRuleA7)
        '
        'CmbStep3Fund
        '
        Me.CmbStep3Fund.Location = New System.Drawing.Point(100, 328)
        Me.CmbStep3Fund.Name = "CmbStep3Fund"
        Me.CmbStep3Fund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CmbStep3Fund.Properties.DropDownRows = 8
        Me.CmbStep3Fund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStep3Fund.Properties.HotTrackItems = False
        Me.CmbStep3Fund.Properties.NullText = ""
        Me.CmbStep3Fund.Properties.PopupWidth = 350
        Me.CmbStep3Fund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStep3Fund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStep3Fund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStep3Fund.Size = New System.Drawing.Size(233, 22)
        ToolTipTitleItem3.Text = "Fund"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Select Fund"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbStep3Fund.SuperTip = SuperToolTip3
        Me.CmbStep3Fund.TabIndex = 7
        ValidationConditionRuleA15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA15.ErrorText = "This value is not valid"
        Me.dvpByFund.SetValidationRule(Me.CmbStep3Fund, ValidationConditionRuleA15)
        '
        'cmbOptions
        '
        Me.cmbOptions.Location = New System.Drawing.Point(101, 264)
        Me.cmbOptions.Name = "cmbOptions"
        Me.cmbOptions.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbOptions.Properties.Appearance.Options.UseBackColor = True
        Me.cmbOptions.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOptions.Properties.Items.AddRange(New Object() {"By Fund", "By Stock", "By Tran Code"})
        Me.cmbOptions.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOptions.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem4.Text = "Options"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Select Options"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbOptions.SuperTip = SuperToolTip4
        Me.cmbOptions.TabIndex = 15
        ValidationConditionRuleA16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA16.ErrorText = "This value is not valid"
        Me.dvpByStock.SetValidationRule(Me.cmbOptions, ValidationConditionRuleA16)
        ValidationConditionRuleA17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA17.ErrorText = "This value is not valid"
        Me.dvpByFund.SetValidationRule(Me.cmbOptions, ValidationConditionRuleA17)
        ValidationConditionRuleA10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA10.ErrorText = "This value is not valid"
        Me.dvpbyTrnMethod.SetValidationRule(Me.cmbOptions, ValidationConditionRuleA10)
        ValidationConditionRuleA11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA11.ErrorText = "This value is not valid"
        Me.dvpByTradeDt.SetValidationRule(Me.cmbOptions, ValidationConditionRuleA11)
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(100, 202)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpTradeDate.TabIndex = 10
        ValidationConditionRuleA12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA12.ErrorText = "This value is not valid"
        Me.dvpByStock.SetValidationRule(Me.dtpTradeDate, ValidationConditionRuleA12)
        ValidationConditionRuleA18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA18.ErrorText = "This value is not valid"
        Me.dvpByFund.SetValidationRule(Me.dtpTradeDate, ValidationConditionRuleA18)
        ValidationConditionRuleA19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA19.ErrorText = "This value is not valid"
        Me.dvpbyTrnMethod.SetValidationRule(Me.dtpTradeDate, ValidationConditionRuleA19)
        ValidationConditionRuleA20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA20.ErrorText = "This value is not valid"
        Me.dvpByTradeDt.SetValidationRule(Me.dtpTradeDate, ValidationConditionRuleA20)
        '
        'CmbStep3Stock
        '
        Me.CmbStep3Stock.Location = New System.Drawing.Point(101, 328)
        Me.CmbStep3Stock.Name = "CmbStep3Stock"
        Me.CmbStep3Stock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CmbStep3Stock.Properties.DropDownRows = 8
        Me.CmbStep3Stock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStep3Stock.Properties.HotTrackItems = False
        Me.CmbStep3Stock.Properties.NullText = ""
        Me.CmbStep3Stock.Properties.PopupWidth = 350
        Me.CmbStep3Stock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStep3Stock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStep3Stock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStep3Stock.Size = New System.Drawing.Size(233, 22)
        ToolTipTitleItem5.Text = "Stock"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Select Stock"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CmbStep3Stock.SuperTip = SuperToolTip5
        Me.CmbStep3Stock.TabIndex = 6
        ValidationConditionRuleA21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA21.ErrorText = "This value is not valid"
        Me.dvpByStock.SetValidationRule(Me.CmbStep3Stock, ValidationConditionRuleA21)
        '
        'cmbTrnMode
        '
        Me.cmbTrnMode.Location = New System.Drawing.Point(101, 328)
        Me.cmbTrnMode.Name = "cmbTrnMode"
        Me.cmbTrnMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbTrnMode.Properties.DropDownRows = 8
        Me.cmbTrnMode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbTrnMode.Properties.HotTrackItems = False
        Me.cmbTrnMode.Properties.NullText = ""
        Me.cmbTrnMode.Properties.PopupWidth = 350
        Me.cmbTrnMode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTrnMode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTrnMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTrnMode.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem6.Text = "Stock"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Select Stock"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbTrnMode.SuperTip = SuperToolTip6
        Me.cmbTrnMode.TabIndex = 14
        ValidationConditionRuleA22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationConditionRuleA22.ErrorText = "This value is not valid"
        Me.dvpbyTrnMethod.SetValidationRule(Me.cmbTrnMode, ValidationConditionRuleA22)
        '
        'rgpSelection
        '
        Me.rgpSelection.Location = New System.Drawing.Point(30, 349)
        Me.rgpSelection.Name = "rgpSelection"
        Me.rgpSelection.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgpSelection.Properties.Appearance.Options.UseBackColor = True
        Me.rgpSelection.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgpSelection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Edit All (Coupons and/or Maturity will be auto regenerate)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Only selected transaction(s)")})
        Me.rgpSelection.Size = New System.Drawing.Size(397, 109)
        Me.rgpSelection.TabIndex = 59
        '
        'chkSettOnly
        '
        Me.chkSettOnly.Location = New System.Drawing.Point(285, 138)
        Me.chkSettOnly.Name = "chkSettOnly"
        Me.chkSettOnly.Properties.Caption = "chkSettOnly"
        Me.chkSettOnly.Size = New System.Drawing.Size(135, 21)
        Me.chkSettOnly.TabIndex = 18
        '
        'dvpByStock
        '
        Me.dvpByStock.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpByTradeDt
        '
        Me.dvpByTradeDt.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpbyTrnMethod
        '
        Me.dvpbyTrnMethod.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'DataTableBindingSource
        '
        Me.DataTableBindingSource.DataSource = GetType(System.Data.DataTable)
        '
        'PgRelatedTrn
        '
        Me.PgRelatedTrn.Controls.Add(Me.GcRelatedTrans)
        Me.PgRelatedTrn.Controls.Add(Me.rgpSelection)
        Me.PgRelatedTrn.Controls.Add(Me.lblRelatedTrn)
        Me.PgRelatedTrn.DescriptionText = "PgRelatedTrnDesc"
        Me.PgRelatedTrn.Name = "PgRelatedTrn"
        Me.PgRelatedTrn.Size = New System.Drawing.Size(980, 531)
        Me.PgRelatedTrn.Text = "PgRelatedTrn"
        '
        'GcRelatedTrans
        '
        Me.GcRelatedTrans.Controls.Add(Me.gcRelatedTrnEdit)
        Me.GcRelatedTrans.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcRelatedTrans.Location = New System.Drawing.Point(0, 0)
        Me.GcRelatedTrans.Name = "GcRelatedTrans"
        Me.GcRelatedTrans.Size = New System.Drawing.Size(980, 299)
        Me.GcRelatedTrans.TabIndex = 60
        Me.GcRelatedTrans.Text = "GcRelatedTrans"
        '
        'gcRelatedTrnEdit
        '
        Me.gcRelatedTrnEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRelatedTrnEdit.Location = New System.Drawing.Point(2, 28)
        Me.gcRelatedTrnEdit.MainView = Me.gvRelatedTrnEdit
        Me.gcRelatedTrnEdit.Name = "gcRelatedTrnEdit"
        Me.gcRelatedTrnEdit.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit4, Me.RdtpLCD, Me.RdtpNCD, Me.RepositoryItemCheckEdit4, Me.RchkSelection, Me.RdtpValueDate, Me.RcmbCPCode, Me.RcalcPrice, Me.RcalcYield, Me.RcalcUnitFaceValue, Me.RcalcProceed, Me.RcalcAccruedInt, Me.RdptAccDate, Me.RepositoryItemComboBox1, Me.RcalcWSPrice})
        Me.gcRelatedTrnEdit.Size = New System.Drawing.Size(976, 269)
        Me.gcRelatedTrnEdit.TabIndex = 57
        Me.gcRelatedTrnEdit.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRelatedTrnEdit})
        '
        'gvRelatedTrnEdit
        '
        Me.gvRelatedTrnEdit.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gvRelatedTrnEdit.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvRelatedTrnEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvRelatedTrnEdit.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSelect, Me.gvColEventID, Me.gvColTrnCode, Me.gvColProdType, Me.gvColMasterBuyID, Me.gvColFundC, Me.gvColStockC, Me.gvColTradeD, Me.gvColValueD, Me.gccAccDate, Me.gvColMaturityD, Me.gvColCParty, Me.gccPrice, Me.gccWSPrice, Me.gccYield, Me.gccWSYield, Me.gvColUFV, Me.gccCostSC, Me.gccProceed, Me.gccWSProfit, Me.gccAccInt, Me.gccOtherFees, Me.gccLCD, Me.gccNCD, Me.gccInvType})
        Me.gvRelatedTrnEdit.DetailHeight = 349
        Me.gvRelatedTrnEdit.GridControl = Me.gcRelatedTrnEdit
        Me.gvRelatedTrnEdit.IndicatorWidth = 30
        Me.gvRelatedTrnEdit.Name = "gvRelatedTrnEdit"
        Me.gvRelatedTrnEdit.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvRelatedTrnEdit.OptionsCustomization.AllowGroup = False
        Me.gvRelatedTrnEdit.OptionsEditForm.PopupEditFormWidth = 622
        Me.gvRelatedTrnEdit.OptionsPrint.ExpandAllDetails = True
        Me.gvRelatedTrnEdit.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvRelatedTrnEdit.OptionsView.ColumnAutoWidth = False
        Me.gvRelatedTrnEdit.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvRelatedTrnEdit.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvRelatedTrnEdit.OptionsView.ShowChildrenInGroupPanel = True
        Me.gvRelatedTrnEdit.OptionsView.ShowGroupPanel = False
        '
        'colSelect
        '
        Me.colSelect.Caption = "Select"
        Me.colSelect.ColumnEdit = Me.RchkSelection
        Me.colSelect.FieldName = "Selection"
        Me.colSelect.MinWidth = 19
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Visible = True
        Me.colSelect.VisibleIndex = 0
        '
        'RchkSelection
        '
        Me.RchkSelection.AutoHeight = False
        Me.RchkSelection.Caption = "Check"
        Me.RchkSelection.Name = "RchkSelection"
        '
        'gvColEventID
        '
        Me.gvColEventID.Caption = "gvColEventID"
        Me.gvColEventID.FieldName = "qEventTrxID"
        Me.gvColEventID.MinWidth = 19
        Me.gvColEventID.Name = "gvColEventID"
        Me.gvColEventID.OptionsColumn.AllowEdit = False
        Me.gvColEventID.Visible = True
        Me.gvColEventID.VisibleIndex = 1
        Me.gvColEventID.Width = 91
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.Caption = "gvColTrnCode"
        Me.gvColTrnCode.FieldName = "qTrnCode"
        Me.gvColTrnCode.MinWidth = 19
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode.Visible = True
        Me.gvColTrnCode.VisibleIndex = 2
        Me.gvColTrnCode.Width = 80
        '
        'gvColProdType
        '
        Me.gvColProdType.Caption = "gvColProdType"
        Me.gvColProdType.FieldName = "qProductType"
        Me.gvColProdType.MinWidth = 19
        Me.gvColProdType.Name = "gvColProdType"
        Me.gvColProdType.OptionsColumn.AllowEdit = False
        Me.gvColProdType.Visible = True
        Me.gvColProdType.VisibleIndex = 3
        Me.gvColProdType.Width = 94
        '
        'gvColMasterBuyID
        '
        Me.gvColMasterBuyID.Caption = "gvColMasterBuyID"
        Me.gvColMasterBuyID.FieldName = "MasterBuyID"
        Me.gvColMasterBuyID.MinWidth = 19
        Me.gvColMasterBuyID.Name = "gvColMasterBuyID"
        Me.gvColMasterBuyID.OptionsColumn.AllowEdit = False
        Me.gvColMasterBuyID.Visible = True
        Me.gvColMasterBuyID.VisibleIndex = 4
        Me.gvColMasterBuyID.Width = 98
        '
        'gvColFundC
        '
        Me.gvColFundC.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColFundC.AppearanceCell.Options.UseForeColor = True
        Me.gvColFundC.Caption = "gvColFundC"
        Me.gvColFundC.FieldName = "qFundCode"
        Me.gvColFundC.MinWidth = 19
        Me.gvColFundC.Name = "gvColFundC"
        Me.gvColFundC.OptionsColumn.AllowEdit = False
        Me.gvColFundC.Tag = ""
        Me.gvColFundC.Visible = True
        Me.gvColFundC.VisibleIndex = 5
        Me.gvColFundC.Width = 82
        '
        'gvColStockC
        '
        Me.gvColStockC.Caption = "gvColStockC"
        Me.gvColStockC.FieldName = "qStockCode"
        Me.gvColStockC.MinWidth = 19
        Me.gvColStockC.Name = "gvColStockC"
        Me.gvColStockC.OptionsColumn.AllowEdit = False
        Me.gvColStockC.Visible = True
        Me.gvColStockC.VisibleIndex = 6
        Me.gvColStockC.Width = 84
        '
        'gvColTradeD
        '
        Me.gvColTradeD.Caption = "gvColTradeD"
        Me.gvColTradeD.FieldName = "TradeDate"
        Me.gvColTradeD.MinWidth = 19
        Me.gvColTradeD.Name = "gvColTradeD"
        Me.gvColTradeD.OptionsColumn.AllowEdit = False
        Me.gvColTradeD.Visible = True
        Me.gvColTradeD.VisibleIndex = 7
        Me.gvColTradeD.Width = 84
        '
        'gvColValueD
        '
        Me.gvColValueD.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColValueD.AppearanceCell.Options.UseBackColor = True
        Me.gvColValueD.Caption = "gvColValueD"
        Me.gvColValueD.ColumnEdit = Me.RdtpValueDate
        Me.gvColValueD.FieldName = "ValueDate"
        Me.gvColValueD.MinWidth = 19
        Me.gvColValueD.Name = "gvColValueD"
        Me.gvColValueD.Visible = True
        Me.gvColValueD.VisibleIndex = 10
        Me.gvColValueD.Width = 82
        '
        'RdtpValueDate
        '
        Me.RdtpValueDate.AutoHeight = False
        Me.RdtpValueDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdtpValueDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdtpValueDate.Name = "RdtpValueDate"
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.ColumnEdit = Me.RdptAccDate
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 19
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 9
        '
        'RdptAccDate
        '
        Me.RdptAccDate.AutoHeight = False
        Me.RdptAccDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdptAccDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdptAccDate.Name = "RdptAccDate"
        '
        'gvColMaturityD
        '
        Me.gvColMaturityD.Caption = "gvColMaturityD"
        Me.gvColMaturityD.FieldName = "MaturityDate"
        Me.gvColMaturityD.MinWidth = 19
        Me.gvColMaturityD.Name = "gvColMaturityD"
        Me.gvColMaturityD.OptionsColumn.AllowEdit = False
        Me.gvColMaturityD.Visible = True
        Me.gvColMaturityD.VisibleIndex = 13
        Me.gvColMaturityD.Width = 96
        '
        'gvColCParty
        '
        Me.gvColCParty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColCParty.AppearanceCell.Options.UseBackColor = True
        Me.gvColCParty.Caption = "gvColCParty"
        Me.gvColCParty.ColumnEdit = Me.RcmbCPCode
        Me.gvColCParty.FieldName = "qCPCode"
        Me.gvColCParty.MinWidth = 19
        Me.gvColCParty.Name = "gvColCParty"
        Me.gvColCParty.Visible = True
        Me.gvColCParty.VisibleIndex = 14
        Me.gvColCParty.Width = 98
        '
        'RcmbCPCode
        '
        Me.RcmbCPCode.AutoHeight = False
        Me.RcmbCPCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-1, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RcmbCPCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RcmbCPCode.Name = "RcmbCPCode"
        Me.RcmbCPCode.NullText = ""
        '
        'gccPrice
        '
        Me.gccPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccPrice.Caption = "gccPrice"
        Me.gccPrice.ColumnEdit = Me.RcalcPrice
        Me.gccPrice.FieldName = "TranPrice"
        Me.gccPrice.MinWidth = 19
        Me.gccPrice.Name = "gccPrice"
        Me.gccPrice.Visible = True
        Me.gccPrice.VisibleIndex = 16
        Me.gccPrice.Width = 52
        '
        'RcalcPrice
        '
        Me.RcalcPrice.AutoHeight = False
        Me.RcalcPrice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcPrice.Name = "RcalcPrice"
        '
        'gccWSPrice
        '
        Me.gccWSPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccWSPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccWSPrice.Caption = "gccWSPrice"
        Me.gccWSPrice.ColumnEdit = Me.RcalcWSPrice
        Me.gccWSPrice.FieldName = "WSPrice"
        Me.gccWSPrice.MinWidth = 19
        Me.gccWSPrice.Name = "gccWSPrice"
        Me.gccWSPrice.Visible = True
        Me.gccWSPrice.VisibleIndex = 17
        Me.gccWSPrice.Width = 52
        '
        'RcalcWSPrice
        '
        Me.RcalcWSPrice.AutoHeight = False
        Me.RcalcWSPrice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcWSPrice.Name = "RcalcWSPrice"
        '
        'gccYield
        '
        Me.gccYield.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccYield.AppearanceCell.Options.UseBackColor = True
        Me.gccYield.Caption = "gccYield"
        Me.gccYield.ColumnEdit = Me.RcalcYield
        Me.gccYield.FieldName = "TranYTM"
        Me.gccYield.MinWidth = 19
        Me.gccYield.Name = "gccYield"
        Me.gccYield.Visible = True
        Me.gccYield.VisibleIndex = 18
        Me.gccYield.Width = 52
        '
        'RcalcYield
        '
        Me.RcalcYield.AutoHeight = False
        Me.RcalcYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcYield.Name = "RcalcYield"
        '
        'gccWSYield
        '
        Me.gccWSYield.Caption = "gccWSYield"
        Me.gccWSYield.FieldName = "WSYTM"
        Me.gccWSYield.MinWidth = 19
        Me.gccWSYield.Name = "gccWSYield"
        Me.gccWSYield.Visible = True
        Me.gccWSYield.VisibleIndex = 15
        Me.gccWSYield.Width = 52
        '
        'gvColUFV
        '
        Me.gvColUFV.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColUFV.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColUFV.AppearanceCell.Options.UseBackColor = True
        Me.gvColUFV.AppearanceCell.Options.UseForeColor = True
        Me.gvColUFV.Caption = "gvColUFV"
        Me.gvColUFV.ColumnEdit = Me.RcalcUnitFaceValue
        Me.gvColUFV.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUFV.FieldName = "UnitFaceValue"
        Me.gvColUFV.MinWidth = 19
        Me.gvColUFV.Name = "gvColUFV"
        Me.gvColUFV.ToolTip = "Key in the Unit for this transaction"
        Me.gvColUFV.Visible = True
        Me.gvColUFV.VisibleIndex = 8
        Me.gvColUFV.Width = 103
        '
        'RcalcUnitFaceValue
        '
        Me.RcalcUnitFaceValue.AutoHeight = False
        Me.RcalcUnitFaceValue.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcUnitFaceValue.Name = "RcalcUnitFaceValue"
        '
        'gccCostSC
        '
        Me.gccCostSC.Caption = "CostSC"
        Me.gccCostSC.DisplayFormat.FormatString = "{0:n}"
        Me.gccCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSC.FieldName = "CostSC"
        Me.gccCostSC.MinWidth = 19
        Me.gccCostSC.Name = "gccCostSC"
        Me.gccCostSC.OptionsColumn.AllowEdit = False
        '
        'gccProceed
        '
        Me.gccProceed.Caption = "Proceed"
        Me.gccProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccProceed.FieldName = "SCNetProceed"
        Me.gccProceed.MinWidth = 19
        Me.gccProceed.Name = "gccProceed"
        Me.gccProceed.OptionsColumn.AllowEdit = False
        Me.gccProceed.Visible = True
        Me.gccProceed.VisibleIndex = 11
        Me.gccProceed.Width = 68
        '
        'gccWSProfit
        '
        Me.gccWSProfit.Caption = "WSProfit"
        Me.gccWSProfit.FieldName = "WSProfit"
        Me.gccWSProfit.MinWidth = 19
        Me.gccWSProfit.Name = "gccWSProfit"
        Me.gccWSProfit.Visible = True
        Me.gccWSProfit.VisibleIndex = 19
        Me.gccWSProfit.Width = 68
        '
        'gccAccInt
        '
        Me.gccAccInt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAccInt.AppearanceCell.Options.UseBackColor = True
        Me.gccAccInt.Caption = "Accrued Interest"
        Me.gccAccInt.ColumnEdit = Me.RcalcAccruedInt
        Me.gccAccInt.DisplayFormat.FormatString = "{0:n}"
        Me.gccAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccInt.FieldName = "AccrInt"
        Me.gccAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gccAccInt.MinWidth = 19
        Me.gccAccInt.Name = "gccAccInt"
        Me.gccAccInt.Visible = True
        Me.gccAccInt.VisibleIndex = 12
        Me.gccAccInt.Width = 110
        '
        'RcalcAccruedInt
        '
        Me.RcalcAccruedInt.AutoHeight = False
        Me.RcalcAccruedInt.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcAccruedInt.Name = "RcalcAccruedInt"
        '
        'gccOtherFees
        '
        Me.gccOtherFees.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccOtherFees.AppearanceCell.Options.UseBackColor = True
        Me.gccOtherFees.Caption = "gccOtherFees"
        Me.gccOtherFees.DisplayFormat.FormatString = "{0:n}"
        Me.gccOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOtherFees.FieldName = "VAT"
        Me.gccOtherFees.MinWidth = 19
        Me.gccOtherFees.Name = "gccOtherFees"
        Me.gccOtherFees.Visible = True
        Me.gccOtherFees.VisibleIndex = 20
        '
        'gccLCD
        '
        Me.gccLCD.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccLCD.AppearanceCell.Options.UseBackColor = True
        Me.gccLCD.Caption = "gccLCD"
        Me.gccLCD.ColumnEdit = Me.RdtpLCD
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.MinWidth = 19
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.Visible = True
        Me.gccLCD.VisibleIndex = 21
        Me.gccLCD.Width = 49
        '
        'RdtpLCD
        '
        Me.RdtpLCD.AutoHeight = False
        Me.RdtpLCD.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdtpLCD.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdtpLCD.Name = "RdtpLCD"
        '
        'gccNCD
        '
        Me.gccNCD.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccNCD.AppearanceCell.Options.UseBackColor = True
        Me.gccNCD.Caption = "gccNCD"
        Me.gccNCD.ColumnEdit = Me.RdtpNCD
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.MinWidth = 19
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.Visible = True
        Me.gccNCD.VisibleIndex = 22
        Me.gccNCD.Width = 51
        '
        'RdtpNCD
        '
        Me.RdtpNCD.AutoHeight = False
        Me.RdtpNCD.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdtpNCD.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdtpNCD.Name = "RdtpNCD"
        '
        'gccInvType
        '
        Me.gccInvType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccInvType.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccInvType.AppearanceCell.Options.UseBackColor = True
        Me.gccInvType.AppearanceCell.Options.UseForeColor = True
        Me.gccInvType.Caption = "gccInvType"
        Me.gccInvType.ColumnEdit = Me.RepositoryItemComboBox1
        Me.gccInvType.FieldName = "qInvType"
        Me.gccInvType.MinWidth = 19
        Me.gccInvType.Name = "gccInvType"
        Me.gccInvType.Visible = True
        Me.gccInvType.VisibleIndex = 23
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"FVOCI", "FVTPL", "HTM"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit4.DisplayMember = "FundName"
        Me.RepositoryItemLookUpEdit4.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.NullText = ""
        Me.RepositoryItemLookUpEdit4.PopupFormMinSize = New System.Drawing.Size(229, 80)
        Me.RepositoryItemLookUpEdit4.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit4.ValueMember = "qFundCode"
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'RcalcProceed
        '
        Me.RcalcProceed.AutoHeight = False
        Me.RcalcProceed.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcProceed.Name = "RcalcProceed"
        '
        'lblRelatedTrn
        '
        Me.lblRelatedTrn.Location = New System.Drawing.Point(30, 325)
        Me.lblRelatedTrn.Name = "lblRelatedTrn"
        Me.lblRelatedTrn.Size = New System.Drawing.Size(76, 16)
        Me.lblRelatedTrn.TabIndex = 58
        Me.lblRelatedTrn.Text = "lblRelatedTrn"
        '
        'PgTrnSelection
        '
        Me.PgTrnSelection.Controls.Add(Me.gcTransaction)
        Me.PgTrnSelection.DescriptionText = "PgTrnSelectionDesc"
        Me.PgTrnSelection.Name = "PgTrnSelection"
        Me.PgTrnSelection.Size = New System.Drawing.Size(980, 531)
        Me.PgTrnSelection.Text = "PgTrnSelection"
        '
        'CompletionWizardPage
        '
        Me.CompletionWizardPage.FinishText = "You have Successfully Completed the Bond Edit/Reverse Wizard."
        Me.CompletionWizardPage.Name = "CompletionWizardPage"
        Me.CompletionWizardPage.ProceedText = "To Save the Changes, Click Finish"
        Me.CompletionWizardPage.Size = New System.Drawing.Size(765, 545)
        '
        'PgTrnCriteria
        '
        Me.PgTrnCriteria.Controls.Add(Me.grpTrnCriteria)
        Me.PgTrnCriteria.DescriptionText = "PgTrnCriteriaDesc"
        Me.PgTrnCriteria.Name = "PgTrnCriteria"
        Me.PgTrnCriteria.Size = New System.Drawing.Size(980, 531)
        Me.PgTrnCriteria.Text = "PgTrnCriteriaTxt"
        '
        'grpTrnCriteria
        '
        Me.grpTrnCriteria.Controls.Add(Me.chkSettOnly)
        Me.grpTrnCriteria.Controls.Add(Me.lblStep3)
        Me.grpTrnCriteria.Controls.Add(Me.cmbOptions)
        Me.grpTrnCriteria.Controls.Add(Me.lblStep5)
        Me.grpTrnCriteria.Controls.Add(Me.LblStep4)
        Me.grpTrnCriteria.Controls.Add(Me.CmbStep3Fund)
        Me.grpTrnCriteria.Controls.Add(Me.CmbStep3Stock)
        Me.grpTrnCriteria.Controls.Add(Me.CmbStep2Action)
        Me.grpTrnCriteria.Controls.Add(Me.lblStep2)
        Me.grpTrnCriteria.Controls.Add(Me.CmbProduct)
        Me.grpTrnCriteria.Controls.Add(Me.lblStep1)
        Me.grpTrnCriteria.Controls.Add(Me.cmbTrnMode)
        Me.grpTrnCriteria.Controls.Add(Me.dtpTradeDate)
        Me.grpTrnCriteria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTrnCriteria.Location = New System.Drawing.Point(0, 0)
        Me.grpTrnCriteria.Name = "grpTrnCriteria"
        Me.grpTrnCriteria.Size = New System.Drawing.Size(980, 531)
        Me.grpTrnCriteria.TabIndex = 0
        Me.grpTrnCriteria.Text = "grpTrnCriteria"
        '
        'lblStep3
        '
        Me.lblStep3.Location = New System.Drawing.Point(40, 179)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.Size = New System.Drawing.Size(46, 16)
        Me.lblStep3.TabIndex = 17
        Me.lblStep3.Text = "lblStep3"
        '
        'lblStep5
        '
        Me.lblStep5.Location = New System.Drawing.Point(40, 307)
        Me.lblStep5.Name = "lblStep5"
        Me.lblStep5.Size = New System.Drawing.Size(46, 16)
        Me.lblStep5.TabIndex = 16
        Me.lblStep5.Text = "lblStep5"
        '
        'LblStep4
        '
        Me.LblStep4.Location = New System.Drawing.Point(40, 240)
        Me.LblStep4.Name = "LblStep4"
        Me.LblStep4.Size = New System.Drawing.Size(49, 16)
        Me.LblStep4.TabIndex = 9
        Me.LblStep4.Text = "LblStep4"
        '
        'lblStep2
        '
        Me.lblStep2.Location = New System.Drawing.Point(40, 111)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.Size = New System.Drawing.Size(46, 16)
        Me.lblStep2.TabIndex = 2
        Me.lblStep2.Text = "lblStep2"
        '
        'lblStep1
        '
        Me.lblStep1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Appearance.Options.UseFont = True
        Me.lblStep1.Location = New System.Drawing.Point(40, 43)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(48, 17)
        Me.lblStep1.TabIndex = 0
        Me.lblStep1.Text = "lblStep1"
        '
        'WizardStartPage
        '
        Me.WizardStartPage.IntroductionText = "WizardStartPageContent"
        Me.WizardStartPage.Name = "WizardStartPage"
        Me.WizardStartPage.Size = New System.Drawing.Size(765, 545)
        Me.WizardStartPage.Text = "WizardStartPage"
        '
        'WizardEditReversalTran
        '
        Me.WizardEditReversalTran.Controls.Add(Me.WizardStartPage)
        Me.WizardEditReversalTran.Controls.Add(Me.PgTrnCriteria)
        Me.WizardEditReversalTran.Controls.Add(Me.CompletionWizardPage)
        Me.WizardEditReversalTran.Controls.Add(Me.PgTrnSelection)
        Me.WizardEditReversalTran.Controls.Add(Me.PgRelatedTrn)
        Me.WizardEditReversalTran.Controls.Add(Me.PgStatus)
        Me.WizardEditReversalTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardEditReversalTran.ImageOptions.ImageWidth = 215
        Me.WizardEditReversalTran.MinimumSize = New System.Drawing.Size(117, 123)
        Me.WizardEditReversalTran.Name = "WizardEditReversalTran"
        Me.WizardEditReversalTran.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WizardStartPage, Me.PgTrnCriteria, Me.PgTrnSelection, Me.PgRelatedTrn, Me.PgStatus, Me.CompletionWizardPage})
        Me.WizardEditReversalTran.Size = New System.Drawing.Size(1020, 709)
        Me.WizardEditReversalTran.UseAcceptButton = False
        '
        'PgStatus
        '
        Me.PgStatus.Controls.Add(Me.GcProcessStatus)
        Me.PgStatus.DescriptionText = "PgStatusDesc"
        Me.PgStatus.Name = "PgStatus"
        Me.PgStatus.Size = New System.Drawing.Size(980, 531)
        Me.PgStatus.Text = "PgStatus"
        '
        'GcProcessStatus
        '
        Me.GcProcessStatus.Controls.Add(Me.btnRun)
        Me.GcProcessStatus.Controls.Add(Me.gcStatus)
        Me.GcProcessStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcProcessStatus.Location = New System.Drawing.Point(0, 0)
        Me.GcProcessStatus.Name = "GcProcessStatus"
        Me.GcProcessStatus.Size = New System.Drawing.Size(980, 531)
        Me.GcProcessStatus.TabIndex = 0
        Me.GcProcessStatus.Text = "GcProcessStatus"
        '
        'btnRun
        '
        Me.btnRun.ImageOptions.Image = CType(resources.GetObject("btnRun.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRun.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRun.Location = New System.Drawing.Point(848, 397)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(117, 69)
        Me.btnRun.TabIndex = 59
        Me.btnRun.Text = "btnRun"
        '
        'gcStatus
        '
        Me.gcStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcStatus.Location = New System.Drawing.Point(2, 28)
        Me.gcStatus.MainView = Me.gvStatus
        Me.gcStatus.Name = "gcStatus"
        Me.gcStatus.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit3, Me.RepositoryItemDateEdit4, Me.RepositoryItemDateEdit5, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit1, Me.RepositoryItemDateEdit3, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit5, Me.RepositoryItemCalcEdit4, Me.RPgBarStatus, Me.rpgMarpgrbarStatus})
        Me.gcStatus.Size = New System.Drawing.Size(976, 365)
        Me.gcStatus.TabIndex = 58
        Me.gcStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvStatus, Me.gvSettStatus})
        '
        'gvStatus
        '
        Me.gvStatus.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gvStatus.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvStatus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColEventTrxID, Me.gvColTran, Me.gvColProdTypeS, Me.gvColFundCodeS, Me.gvColStockCodeS, Me.gvColAccDateS, Me.gvColReversalDate, Me.gvColVDate, Me.gvColStatus})
        Me.gvStatus.DetailHeight = 349
        Me.gvStatus.GridControl = Me.gcStatus
        Me.gvStatus.IndicatorWidth = 30
        Me.gvStatus.Name = "gvStatus"
        Me.gvStatus.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvStatus.OptionsCustomization.AllowGroup = False
        Me.gvStatus.OptionsEditForm.PopupEditFormWidth = 622
        Me.gvStatus.OptionsFilter.AllowFilterEditor = False
        Me.gvStatus.OptionsPrint.ExpandAllDetails = True
        Me.gvStatus.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvStatus.OptionsView.ColumnAutoWidth = False
        Me.gvStatus.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvStatus.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvStatus.OptionsView.ShowChildrenInGroupPanel = True
        Me.gvStatus.OptionsView.ShowGroupPanel = False
        '
        'gvColEventTrxID
        '
        Me.gvColEventTrxID.Caption = "gvColEventTrxID"
        Me.gvColEventTrxID.FieldName = "qEventTrxID"
        Me.gvColEventTrxID.MinWidth = 19
        Me.gvColEventTrxID.Name = "gvColEventTrxID"
        Me.gvColEventTrxID.OptionsColumn.AllowEdit = False
        Me.gvColEventTrxID.Visible = True
        Me.gvColEventTrxID.VisibleIndex = 0
        Me.gvColEventTrxID.Width = 77
        '
        'gvColTran
        '
        Me.gvColTran.Caption = "gvColTran"
        Me.gvColTran.FieldName = "qTrnCode"
        Me.gvColTran.MinWidth = 19
        Me.gvColTran.Name = "gvColTran"
        Me.gvColTran.OptionsColumn.AllowEdit = False
        Me.gvColTran.Visible = True
        Me.gvColTran.VisibleIndex = 1
        Me.gvColTran.Width = 43
        '
        'gvColProdTypeS
        '
        Me.gvColProdTypeS.Caption = "gvColProdTypeS"
        Me.gvColProdTypeS.FieldName = "qProductType"
        Me.gvColProdTypeS.MinWidth = 19
        Me.gvColProdTypeS.Name = "gvColProdTypeS"
        Me.gvColProdTypeS.OptionsColumn.AllowEdit = False
        Me.gvColProdTypeS.Visible = True
        Me.gvColProdTypeS.VisibleIndex = 2
        Me.gvColProdTypeS.Width = 78
        '
        'gvColFundCodeS
        '
        Me.gvColFundCodeS.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColFundCodeS.AppearanceCell.Options.UseForeColor = True
        Me.gvColFundCodeS.Caption = "gvColFundCodeS"
        Me.gvColFundCodeS.FieldName = "qFundCode"
        Me.gvColFundCodeS.MinWidth = 19
        Me.gvColFundCodeS.Name = "gvColFundCodeS"
        Me.gvColFundCodeS.OptionsColumn.AllowEdit = False
        Me.gvColFundCodeS.Tag = ""
        Me.gvColFundCodeS.Visible = True
        Me.gvColFundCodeS.VisibleIndex = 3
        Me.gvColFundCodeS.Width = 79
        '
        'gvColStockCodeS
        '
        Me.gvColStockCodeS.Caption = "gvColStockCodeS"
        Me.gvColStockCodeS.FieldName = "qStockCode"
        Me.gvColStockCodeS.MinWidth = 19
        Me.gvColStockCodeS.Name = "gvColStockCodeS"
        Me.gvColStockCodeS.OptionsColumn.AllowEdit = False
        Me.gvColStockCodeS.Visible = True
        Me.gvColStockCodeS.VisibleIndex = 4
        Me.gvColStockCodeS.Width = 80
        '
        'gvColAccDateS
        '
        Me.gvColAccDateS.Caption = "gvColAccDateS"
        Me.gvColAccDateS.FieldName = "AccDate"
        Me.gvColAccDateS.MinWidth = 19
        Me.gvColAccDateS.Name = "gvColAccDateS"
        Me.gvColAccDateS.OptionsColumn.AllowEdit = False
        Me.gvColAccDateS.Visible = True
        Me.gvColAccDateS.VisibleIndex = 5
        Me.gvColAccDateS.Width = 84
        '
        'gvColReversalDate
        '
        Me.gvColReversalDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColReversalDate.AppearanceCell.Options.UseBackColor = True
        Me.gvColReversalDate.Caption = "gvColReversalDate"
        Me.gvColReversalDate.FieldName = "RevDate"
        Me.gvColReversalDate.MinWidth = 19
        Me.gvColReversalDate.Name = "gvColReversalDate"
        Me.gvColReversalDate.Visible = True
        Me.gvColReversalDate.VisibleIndex = 6
        Me.gvColReversalDate.Width = 89
        '
        'gvColVDate
        '
        Me.gvColVDate.Caption = "gvColVDate"
        Me.gvColVDate.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.gvColVDate.FieldName = "ValueDate"
        Me.gvColVDate.MinWidth = 19
        Me.gvColVDate.Name = "gvColVDate"
        Me.gvColVDate.OptionsColumn.AllowEdit = False
        Me.gvColVDate.Visible = True
        Me.gvColVDate.VisibleIndex = 7
        Me.gvColVDate.Width = 77
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "gvColStatus"
        Me.gvColStatus.ColumnEdit = Me.RPgBarStatus
        Me.gvColStatus.FieldName = "Status"
        Me.gvColStatus.MinWidth = 19
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.OptionsColumn.AllowEdit = False
        Me.gvColStatus.Visible = True
        Me.gvColStatus.VisibleIndex = 8
        Me.gvColStatus.Width = 194
        '
        'RPgBarStatus
        '
        Me.RPgBarStatus.Name = "RPgBarStatus"
        Me.RPgBarStatus.ShowTitle = True
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit3.DisplayMember = "FundName"
        Me.RepositoryItemLookUpEdit3.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = ""
        Me.RepositoryItemLookUpEdit3.PopupFormMinSize = New System.Drawing.Size(229, 80)
        Me.RepositoryItemLookUpEdit3.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit3.ValueMember = "qFundCode"
        '
        'RepositoryItemDateEdit4
        '
        Me.RepositoryItemDateEdit4.AutoHeight = False
        Me.RepositoryItemDateEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit4.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit4.Name = "RepositoryItemDateEdit4"
        '
        'RepositoryItemDateEdit5
        '
        Me.RepositoryItemDateEdit5.AutoHeight = False
        Me.RepositoryItemDateEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit5.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit5.Name = "RepositoryItemDateEdit5"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'RepositoryItemCalcEdit5
        '
        Me.RepositoryItemCalcEdit5.AutoHeight = False
        Me.RepositoryItemCalcEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit5.Name = "RepositoryItemCalcEdit5"
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'rpgMarpgrbarStatus
        '
        Me.rpgMarpgrbarStatus.Name = "rpgMarpgrbarStatus"
        '
        'gvSettStatus
        '
        Me.gvSettStatus.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gvSettStatus.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvSettStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvSettStatus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn39, Me.GridColumn40, Me.GridColumn63, Me.GridColumn37, Me.GridColumn41, Me.GridColumn66, Me.GridColumn42, Me.GridColumn71, Me.GridColumn73})
        Me.gvSettStatus.DetailHeight = 349
        Me.gvSettStatus.GridControl = Me.gcStatus
        Me.gvSettStatus.IndicatorWidth = 30
        Me.gvSettStatus.Name = "gvSettStatus"
        Me.gvSettStatus.OptionsCustomization.AllowGroup = False
        Me.gvSettStatus.OptionsEditForm.PopupEditFormWidth = 622
        Me.gvSettStatus.OptionsPrint.ExpandAllDetails = True
        Me.gvSettStatus.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvSettStatus.OptionsView.ColumnAutoWidth = False
        Me.gvSettStatus.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvSettStatus.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvSettStatus.OptionsView.ShowGroupPanel = False
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Settle ID"
        Me.GridColumn39.FieldName = "qSettleID"
        Me.GridColumn39.MinWidth = 19
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 0
        Me.GridColumn39.Width = 86
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Event Trn ID"
        Me.GridColumn40.FieldName = "qEventTrxID"
        Me.GridColumn40.MinWidth = 19
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 1
        Me.GridColumn40.Width = 120
        '
        'GridColumn63
        '
        Me.GridColumn63.Caption = "Fund Code"
        Me.GridColumn63.FieldName = "qFundCode"
        Me.GridColumn63.MinWidth = 19
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsColumn.AllowEdit = False
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 2
        Me.GridColumn63.Width = 94
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Acc Date"
        Me.GridColumn37.FieldName = "AccDate"
        Me.GridColumn37.MinWidth = 19
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 3
        Me.GridColumn37.Width = 113
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridColumn41.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn41.Caption = "Rev Date"
        Me.GridColumn41.FieldName = "RevDate"
        Me.GridColumn41.MinWidth = 19
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 4
        Me.GridColumn41.Width = 117
        '
        'GridColumn66
        '
        Me.GridColumn66.Caption = "Settle Amt"
        Me.GridColumn66.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn66.FieldName = "SettleAmt"
        Me.GridColumn66.MinWidth = 19
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.OptionsColumn.AllowEdit = False
        Me.GridColumn66.OptionsColumn.ReadOnly = True
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 5
        Me.GridColumn66.Width = 106
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "FX Gains Amt"
        Me.GridColumn42.FieldName = "FXGainsAmt"
        Me.GridColumn42.MinWidth = 19
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 6
        Me.GridColumn42.Width = 148
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "Currency"
        Me.GridColumn71.FieldName = "qCurrencyCode"
        Me.GridColumn71.MinWidth = 19
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.OptionsColumn.AllowEdit = False
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 7
        Me.GridColumn71.Width = 99
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "Remarks"
        Me.GridColumn73.FieldName = "Remarks"
        Me.GridColumn73.MinWidth = 19
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.OptionsColumn.AllowEdit = False
        '
        'FormEditReversalWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 709)
        Me.Controls.Add(Me.WizardEditReversalTran)
        Me.IconOptions.Icon = CType(resources.GetObject("FormEditReversalWizard.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FormEditReversalWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormEditReversalWizard"
        CType(Me.gvSettlementRev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpByFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProduct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStep2Action.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStep3Fund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOptions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStep3Stock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgpSelection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSettOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpByStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpByTradeDt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpbyTrnMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgRelatedTrn.ResumeLayout(False)
        Me.PgRelatedTrn.PerformLayout()
        CType(Me.GcRelatedTrans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcRelatedTrans.ResumeLayout(False)
        CType(Me.gcRelatedTrnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRelatedTrnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RchkSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpValueDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpValueDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdptAccDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdptAccDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcmbCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcWSPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcYield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcUnitFaceValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcAccruedInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpLCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpLCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpNCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpNCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcProceed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgTrnSelection.ResumeLayout(False)
        Me.PgTrnCriteria.ResumeLayout(False)
        CType(Me.grpTrnCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTrnCriteria.ResumeLayout(False)
        Me.grpTrnCriteria.PerformLayout()
        CType(Me.WizardEditReversalTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardEditReversalTran.ResumeLayout(False)
        Me.PgStatus.ResumeLayout(False)
        CType(Me.GcProcessStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcProcessStatus.ResumeLayout(False)
        CType(Me.gcStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPgBarStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpgMarpgrbarStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSettStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
