Partial Class FormVetoWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVetoWizard))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition9 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition10 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition11 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition12 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition13 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition14 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition15 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition16 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition17 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition18 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.WizardVetoControl = New DevExpress.XtraWizard.WizardControl()
        Me.VetoPage = New DevExpress.XtraWizard.WizardPage()
        Me.grpVeto = New DevExpress.XtraEditors.GroupControl()
        Me.CmbStep3Veto = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStep3Fund = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStep3Stock = New FendarenControls.FendarenLookUpEdit()
        Me.CmbVetoStp2 = New FendarenControls.FendarenLookUpEdit()
        Me.lblStep3 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStep2Edit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblStep2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbVetoMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblStep1 = New DevExpress.XtraEditors.LabelControl()
        Me.CompletionWizardPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PgVetoFund = New DevExpress.XtraWizard.WizardPage()
        Me.grpFundVeto = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.gcFundListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GVFundSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColVetoAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundVetoValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RICheckActive = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RPChkCboFundVetoValue = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnVetoFundRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVetoFundAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcFundList = New DevExpress.XtraGrid.GridControl()
        Me.GVFund = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LblAvailableFund = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrentSelectedFund = New DevExpress.XtraEditors.LabelControl()
        Me.PgVetoStock = New DevExpress.XtraWizard.WizardPage()
        Me.grpStockVeto = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.gcStockListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GVStockSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColStockCodeAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColVetoStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVetoValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnVetoStockRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVetoStockAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcStockList = New DevExpress.XtraGrid.GridControl()
        Me.GVStock = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LblAvailableStock = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrentSelectedStock = New DevExpress.XtraEditors.LabelControl()
        Me.pgVetoSetting = New DevExpress.XtraWizard.WizardPage()
        Me.grpVetoList = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.gcVetoListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GVVetoForFund = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcKeyCol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVetoCol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVetoValueCol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.RepositoryItemCalcEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GVVetoForStock = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnVetoRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVetoAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcVetoList = New DevExpress.XtraGrid.GridControl()
        Me.GVVeto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColVetoDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColVetoType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LblAvailableVeto = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrentSelectedVeto = New DevExpress.XtraEditors.LabelControl()
        Me.dvpCreateNew = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpVetoEditbyFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpVetoEditbyStock = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpVetoEditbyVeto = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl6 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.WizardVetoControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardVetoControl.SuspendLayout()
        Me.VetoPage.SuspendLayout()
        CType(Me.grpVeto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVeto.SuspendLayout()
        CType(Me.CmbStep3Veto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStep3Fund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStep3Stock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbVetoStp2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStep2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbVetoMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgVetoFund.SuspendLayout()
        CType(Me.grpFundVeto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundVeto.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVFundSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPChkCboFundVetoValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.PgVetoStock.SuspendLayout()
        CType(Me.grpStockVeto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStockVeto.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.gcStockListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVStockSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcStockList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.pgVetoSetting.SuspendLayout()
        CType(Me.grpVetoList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVetoList.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.gcVetoListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVVetoForFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVVetoForStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcVetoList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVVeto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.dvpCreateNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpVetoEditbyFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpVetoEditbyStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpVetoEditbyVeto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl6.SuspendLayout()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardVetoControl
        '
        Me.WizardVetoControl.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardVetoControl.Appearance.PageTitle.Options.UseFont = True
        Me.WizardVetoControl.Controls.Add(Me.VetoPage)
        Me.WizardVetoControl.Controls.Add(Me.CompletionWizardPage)
        Me.WizardVetoControl.Controls.Add(Me.PgVetoFund)
        Me.WizardVetoControl.Controls.Add(Me.PgVetoStock)
        Me.WizardVetoControl.Controls.Add(Me.pgVetoSetting)
        Me.WizardVetoControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardVetoControl.HeaderImage = My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.WizardVetoControl.Location = New System.Drawing.Point(0, 0)
        Me.WizardVetoControl.Name = "WizardVetoControl"
        Me.WizardVetoControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.VetoPage, Me.PgVetoFund, Me.PgVetoStock, Me.pgVetoSetting, Me.CompletionWizardPage})
        Me.WizardVetoControl.Size = New System.Drawing.Size(675, 572)
        Me.WizardVetoControl.UseAcceptButton = False
        '
        'VetoPage
        '
        Me.VetoPage.Controls.Add(Me.grpVeto)
        Me.VetoPage.DescriptionText = ""
        Me.VetoPage.Name = "VetoPage"
        Me.VetoPage.Size = New System.Drawing.Size(643, 427)
        Me.VetoPage.Text = "Veto Wizard"
        '
        'grpVeto
        '
        Me.grpVeto.Controls.Add(Me.CmbStep3Veto)
        Me.grpVeto.Controls.Add(Me.CmbStep3Fund)
        Me.grpVeto.Controls.Add(Me.CmbStep3Stock)
        Me.grpVeto.Controls.Add(Me.CmbVetoStp2)
        Me.grpVeto.Controls.Add(Me.lblStep3)
        Me.grpVeto.Controls.Add(Me.CmbStep2Edit)
        Me.grpVeto.Controls.Add(Me.lblStep2)
        Me.grpVeto.Controls.Add(Me.CmbVetoMode)
        Me.grpVeto.Controls.Add(Me.lblStep1)
        Me.grpVeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpVeto.Location = New System.Drawing.Point(0, 0)
        Me.grpVeto.Name = "grpVeto"
        Me.grpVeto.Size = New System.Drawing.Size(643, 427)
        Me.grpVeto.TabIndex = 0
        Me.grpVeto.Text = "grpVeto"
        '
        'CmbStep3Veto
        '
        Me.CmbStep3Veto.Location = New System.Drawing.Point(107, 156)
        Me.CmbStep3Veto.Name = "CmbStep3Veto"
        Me.CmbStep3Veto.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStep3Veto.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStep3Veto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CmbStep3Veto.Properties.DropDownRows = 8
        Me.CmbStep3Veto.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStep3Veto.Properties.HotTrackItems = False
        Me.CmbStep3Veto.Properties.NullText = ""
        Me.CmbStep3Veto.Properties.PopupWidth = 350
        Me.CmbStep3Veto.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStep3Veto.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStep3Veto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStep3Veto.Size = New System.Drawing.Size(200, 20)
        ToolTipTitleItem13.Text = "Veto Type"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Select Veto Type"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem17)
        Me.CmbStep3Veto.SuperTip = SuperToolTip13
        Me.CmbStep3Veto.TabIndex = 8
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyVeto.SetValidationRule(Me.CmbStep3Veto, ConditionValidationRule10)
        '
        'CmbStep3Fund
        '
        Me.CmbStep3Fund.Location = New System.Drawing.Point(107, 156)
        Me.CmbStep3Fund.Name = "CmbStep3Fund"
        Me.CmbStep3Fund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStep3Fund.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStep3Fund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStep3Fund.Properties.DropDownRows = 8
        Me.CmbStep3Fund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStep3Fund.Properties.HotTrackItems = False
        Me.CmbStep3Fund.Properties.NullText = ""
        Me.CmbStep3Fund.Properties.PopupWidth = 350
        Me.CmbStep3Fund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStep3Fund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStep3Fund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStep3Fund.Size = New System.Drawing.Size(200, 20)
        ToolTipTitleItem16.Text = "Fund"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Select Fund"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem20)
        Me.CmbStep3Fund.SuperTip = SuperToolTip16
        Me.CmbStep3Fund.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyFund.SetValidationRule(Me.CmbStep3Fund, ConditionValidationRule4)
        '
        'CmbStep3Stock
        '
        Me.CmbStep3Stock.Location = New System.Drawing.Point(107, 156)
        Me.CmbStep3Stock.Name = "CmbStep3Stock"
        Me.CmbStep3Stock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStep3Stock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStep3Stock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStep3Stock.Properties.DropDownRows = 8
        Me.CmbStep3Stock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStep3Stock.Properties.HotTrackItems = False
        Me.CmbStep3Stock.Properties.NullText = ""
        Me.CmbStep3Stock.Properties.PopupWidth = 350
        Me.CmbStep3Stock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStep3Stock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStep3Stock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStep3Stock.Size = New System.Drawing.Size(200, 20)
        ToolTipTitleItem19.Text = "Stock"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Select Stock"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem23)
        Me.CmbStep3Stock.SuperTip = SuperToolTip19
        Me.CmbStep3Stock.TabIndex = 6
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyStock.SetValidationRule(Me.CmbStep3Stock, ConditionValidationRule16)
        '
        'CmbVetoStp2
        '
        Me.CmbVetoStp2.Location = New System.Drawing.Point(107, 111)
        Me.CmbVetoStp2.Name = "CmbVetoStp2"
        Me.CmbVetoStp2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbVetoStp2.Properties.Appearance.Options.UseBackColor = True
        Me.CmbVetoStp2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CmbVetoStp2.Properties.DropDownRows = 8
        Me.CmbVetoStp2.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbVetoStp2.Properties.HotTrackItems = False
        Me.CmbVetoStp2.Properties.NullText = ""
        Me.CmbVetoStp2.Properties.PopupWidth = 350
        Me.CmbVetoStp2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbVetoStp2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbVetoStp2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbVetoStp2.Size = New System.Drawing.Size(200, 20)
        ToolTipTitleItem22.Text = "Veto"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Select Veto"
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem6)
        Me.CmbVetoStp2.SuperTip = SuperToolTip22
        Me.CmbVetoStp2.TabIndex = 2
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpCreateNew.SetValidationRule(Me.CmbVetoStp2, ConditionValidationRule13)
        '
        'lblStep3
        '
        Me.lblStep3.Location = New System.Drawing.Point(55, 137)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.Size = New System.Drawing.Size(81, 13)
        Me.lblStep3.TabIndex = 5
        Me.lblStep3.Text = "Step 3 :    Please"
        '
        'CmbStep2Edit
        '
        Me.CmbStep2Edit.Location = New System.Drawing.Point(107, 111)
        Me.CmbStep2Edit.Name = "CmbStep2Edit"
        Me.CmbStep2Edit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStep2Edit.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStep2Edit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbStep2Edit.Properties.Items.AddRange(New Object() {"By Fund", "By Stock", "By Veto"})
        Me.CmbStep2Edit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbStep2Edit.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem3.Text = "Edit Mode"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Select Edit Mode"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.CmbStep2Edit.SuperTip = SuperToolTip3
        Me.CmbStep2Edit.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyFund.SetValidationRule(Me.CmbStep2Edit, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyVeto.SetValidationRule(Me.CmbStep2Edit, ConditionValidationRule2)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyStock.SetValidationRule(Me.CmbStep2Edit, ConditionValidationRule3)
        '
        'lblStep2
        '
        Me.lblStep2.Location = New System.Drawing.Point(55, 92)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.Size = New System.Drawing.Size(87, 13)
        Me.lblStep2.TabIndex = 2
        Me.lblStep2.Text = "Step 2 :     Please "
        '
        'CmbVetoMode
        '
        Me.CmbVetoMode.Location = New System.Drawing.Point(107, 66)
        Me.CmbVetoMode.Name = "CmbVetoMode"
        Me.CmbVetoMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbVetoMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbVetoMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbVetoMode.Properties.Items.AddRange(New Object() {"Create New Veto", "Edit Existing Veto"})
        Me.CmbVetoMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbVetoMode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem8.Text = "Transaction Mode"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Select Transaction Mode"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.CmbVetoMode.SuperTip = SuperToolTip8
        Me.CmbVetoMode.TabIndex = 0
        Me.CmbVetoMode.TabStop = False
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyFund.SetValidationRule(Me.CmbVetoMode, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCreateNew.SetValidationRule(Me.CmbVetoMode, ConditionValidationRule6)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyVeto.SetValidationRule(Me.CmbVetoMode, ConditionValidationRule7)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpVetoEditbyStock.SetValidationRule(Me.CmbVetoMode, ConditionValidationRule8)
        '
        'lblStep1
        '
        Me.lblStep1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Appearance.Options.UseFont = True
        Me.lblStep1.Location = New System.Drawing.Point(55, 46)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(38, 13)
        Me.lblStep1.TabIndex = 0
        Me.lblStep1.Text = "lblStep1"
        '
        'CompletionWizardPage
        '
        Me.CompletionWizardPage.FinishText = "You have successfully completed the Veto Setup Wizard."
        Me.CompletionWizardPage.Name = "CompletionWizardPage"
        Me.CompletionWizardPage.ProceedText = "To Save the Changes, Click Finish"
        Me.CompletionWizardPage.Size = New System.Drawing.Size(458, 439)
        '
        'PgVetoFund
        '
        Me.PgVetoFund.Controls.Add(Me.grpFundVeto)
        Me.PgVetoFund.DescriptionText = ""
        Me.PgVetoFund.Name = "PgVetoFund"
        Me.PgVetoFund.Size = New System.Drawing.Size(643, 427)
        Me.PgVetoFund.Text = "Please Select Fund(s)"
        '
        'grpFundVeto
        '
        Me.grpFundVeto.Controls.Add(Me.LayoutControl1)
        Me.grpFundVeto.Controls.Add(Me.PanelControl2)
        Me.grpFundVeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundVeto.Location = New System.Drawing.Point(0, 0)
        Me.grpFundVeto.Name = "grpFundVeto"
        Me.grpFundVeto.Size = New System.Drawing.Size(643, 427)
        Me.grpFundVeto.TabIndex = 0
        Me.grpFundVeto.Text = "-"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.gcFundListSelected)
        Me.LayoutControl1.Controls.Add(Me.PanelControl5)
        Me.LayoutControl1.Controls.Add(Me.gcFundList)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 48)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(313, 126, 450, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(639, 377)
        Me.LayoutControl1.TabIndex = 23
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'gcFundListSelected
        '
        Me.gcFundListSelected.Location = New System.Drawing.Point(346, 12)
        Me.gcFundListSelected.MainView = Me.GVFundSelected
        Me.gcFundListSelected.Name = "gcFundListSelected"
        Me.gcFundListSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RICheckActive, Me.RepositoryItemComboBox1, Me.RPChkCboFundVetoValue, Me.RepositoryItemTextEdit1})
        Me.gcFundListSelected.Size = New System.Drawing.Size(281, 353)
        Me.gcFundListSelected.TabIndex = 22
        Me.gcFundListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVFundSelected})
        '
        'GVFundSelected
        '
        Me.GVFundSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundAdded, Me.gvColVetoAdded, Me.gcFundVetoValue})
        Me.GVFundSelected.GridControl = Me.gcFundListSelected
        Me.GVFundSelected.Name = "GVFundSelected"
        Me.GVFundSelected.OptionsFind.AlwaysVisible = True
        Me.GVFundSelected.OptionsView.ColumnAutoWidth = False
        Me.GVFundSelected.OptionsView.ShowGroupPanel = False
        Me.GVFundSelected.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColFundAdded, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColFundAdded
        '
        Me.gvColFundAdded.Caption = "gvColFundAdded"
        Me.gvColFundAdded.FieldName = "VF_FundCode"
        Me.gvColFundAdded.Name = "gvColFundAdded"
        Me.gvColFundAdded.OptionsColumn.AllowEdit = False
        Me.gvColFundAdded.Visible = True
        Me.gvColFundAdded.VisibleIndex = 0
        Me.gvColFundAdded.Width = 123
        '
        'gvColVetoAdded
        '
        Me.gvColVetoAdded.Caption = "gvColVetoAdded"
        Me.gvColVetoAdded.FieldName = "VF_Veto"
        Me.gvColVetoAdded.Name = "gvColVetoAdded"
        Me.gvColVetoAdded.OptionsColumn.AllowEdit = False
        Me.gvColVetoAdded.Visible = True
        Me.gvColVetoAdded.VisibleIndex = 1
        '
        'gcFundVetoValue
        '
        Me.gcFundVetoValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcFundVetoValue.AppearanceCell.Options.UseBackColor = True
        Me.gcFundVetoValue.Caption = "gcFundVetoValue"
        Me.gcFundVetoValue.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.gcFundVetoValue.FieldName = "VF_Value"
        Me.gcFundVetoValue.Name = "gcFundVetoValue"
        Me.gcFundVetoValue.Visible = True
        Me.gcFundVetoValue.VisibleIndex = 2
        Me.gcFundVetoValue.Width = 115
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RICheckActive
        '
        Me.RICheckActive.AutoHeight = False
        Me.RICheckActive.Name = "RICheckActive"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RPChkCboFundVetoValue
        '
        Me.RPChkCboFundVetoValue.AutoHeight = False
        Me.RPChkCboFundVetoValue.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RPChkCboFundVetoValue.Name = "RPChkCboFundVetoValue"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnVetoFundRemove)
        Me.PanelControl5.Controls.Add(Me.btnVetoFundAdd)
        Me.PanelControl5.Location = New System.Drawing.Point(296, 12)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(46, 353)
        Me.PanelControl5.TabIndex = 21
        '
        'btnVetoFundRemove
        '
        Me.btnVetoFundRemove.ImageOptions.Image = CType(resources.GetObject("btnVetoFundRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVetoFundRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVetoFundRemove.Location = New System.Drawing.Point(4, 122)
        Me.btnVetoFundRemove.Name = "btnVetoFundRemove"
        Me.btnVetoFundRemove.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem4.Text = "Remove"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Remove Stock from List"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnVetoFundRemove.SuperTip = SuperToolTip4
        Me.btnVetoFundRemove.TabIndex = 1
        Me.btnVetoFundRemove.Text = "ight"
        '
        'btnVetoFundAdd
        '
        Me.btnVetoFundAdd.ImageOptions.Image = CType(resources.GetObject("btnVetoFundAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVetoFundAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVetoFundAdd.Location = New System.Drawing.Point(4, 76)
        Me.btnVetoFundAdd.Name = "btnVetoFundAdd"
        Me.btnVetoFundAdd.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem5.Text = "Add"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Add Stock to List"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnVetoFundAdd.SuperTip = SuperToolTip5
        Me.btnVetoFundAdd.TabIndex = 0
        Me.btnVetoFundAdd.Text = "ight"
        '
        'gcFundList
        '
        Me.gcFundList.Location = New System.Drawing.Point(12, 12)
        Me.gcFundList.MainView = Me.GVFund
        Me.gcFundList.Name = "gcFundList"
        Me.gcFundList.Size = New System.Drawing.Size(280, 353)
        Me.gcFundList.TabIndex = 20
        Me.gcFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVFund, Me.GridView2})
        '
        'GVFund
        '
        Me.GVFund.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColFundName})
        Me.GVFund.GridControl = Me.gcFundList
        Me.GVFund.Name = "GVFund"
        Me.GVFund.OptionsBehavior.Editable = False
        Me.GVFund.OptionsCustomization.AllowGroup = False
        Me.GVFund.OptionsFind.AlwaysVisible = True
        Me.GVFund.OptionsView.ColumnAutoWidth = False
        Me.GVFund.OptionsView.ShowGroupPanel = False
        Me.GVFund.OptionsView.ShowIndicator = False
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "gvColFundName"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.AllowFocus = False
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 1
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gcFundList
        Me.GridView2.Name = "GridView2"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 46.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 8.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 46.0R
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3})
        RowDefinition1.Height = 357.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(639, 377)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gcFundList
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(284, 357)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelControl5
        Me.LayoutControlItem2.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem2.Size = New System.Drawing.Size(50, 357)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.gcFundListSelected
        Me.LayoutControlItem3.Location = New System.Drawing.Point(334, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem3.Size = New System.Drawing.Size(285, 357)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LayoutControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(639, 28)
        Me.PanelControl2.TabIndex = 19
        '
        'LblAvailableFund
        '
        Me.LblAvailableFund.Location = New System.Drawing.Point(12, 12)
        Me.LblAvailableFund.Name = "LblAvailableFund"
        Me.LblAvailableFund.Size = New System.Drawing.Size(80, 13)
        Me.LblAvailableFund.StyleController = Me.LayoutControl4
        Me.LblAvailableFund.TabIndex = 2
        Me.LblAvailableFund.Text = "LblAvailableFund"
        '
        'LblCurrentSelectedFund
        '
        Me.LblCurrentSelectedFund.Location = New System.Drawing.Point(344, 12)
        Me.LblCurrentSelectedFund.Name = "LblCurrentSelectedFund"
        Me.LblCurrentSelectedFund.Size = New System.Drawing.Size(115, 13)
        Me.LblCurrentSelectedFund.StyleController = Me.LayoutControl4
        Me.LblCurrentSelectedFund.TabIndex = 1
        Me.LblCurrentSelectedFund.Text = "LblCurrentSelectedFund"
        '
        'PgVetoStock
        '
        Me.PgVetoStock.Controls.Add(Me.grpStockVeto)
        Me.PgVetoStock.DescriptionText = ""
        Me.PgVetoStock.Name = "PgVetoStock"
        Me.PgVetoStock.Size = New System.Drawing.Size(643, 427)
        Me.PgVetoStock.Text = "Please Select Stock(s)"
        '
        'grpStockVeto
        '
        Me.grpStockVeto.Controls.Add(Me.LayoutControl2)
        Me.grpStockVeto.Controls.Add(Me.PanelControl3)
        Me.grpStockVeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpStockVeto.Location = New System.Drawing.Point(0, 0)
        Me.grpStockVeto.Name = "grpStockVeto"
        Me.grpStockVeto.Size = New System.Drawing.Size(643, 427)
        Me.grpStockVeto.TabIndex = 0
        Me.grpStockVeto.Text = "-"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.gcStockListSelected)
        Me.LayoutControl2.Controls.Add(Me.PanelControl4)
        Me.LayoutControl2.Controls.Add(Me.gcStockList)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 48)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(639, 377)
        Me.LayoutControl2.TabIndex = 4
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'gcStockListSelected
        '
        GridLevelNode1.RelationName = "Level1"
        Me.gcStockListSelected.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcStockListSelected.Location = New System.Drawing.Point(346, 12)
        Me.gcStockListSelected.MainView = Me.GVStockSelected
        Me.gcStockListSelected.Name = "gcStockListSelected"
        Me.gcStockListSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit4, Me.RepositoryItemCalcEdit9, Me.RepositoryItemCheckedComboBoxEdit2})
        Me.gcStockListSelected.Size = New System.Drawing.Size(281, 353)
        Me.gcStockListSelected.TabIndex = 3
        Me.gcStockListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVStockSelected})
        '
        'GVStockSelected
        '
        Me.GVStockSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColStockCodeAdded, Me.gvColVetoStock, Me.gcVetoValue})
        Me.GVStockSelected.GridControl = Me.gcStockListSelected
        Me.GVStockSelected.Name = "GVStockSelected"
        Me.GVStockSelected.OptionsFind.AlwaysVisible = True
        Me.GVStockSelected.OptionsView.ColumnAutoWidth = False
        Me.GVStockSelected.OptionsView.ShowGroupPanel = False
        '
        'gvColStockCodeAdded
        '
        Me.gvColStockCodeAdded.Caption = "gvColStockCodeAdded"
        Me.gvColStockCodeAdded.FieldName = "VS_StockCode"
        Me.gvColStockCodeAdded.Name = "gvColStockCodeAdded"
        Me.gvColStockCodeAdded.OptionsColumn.AllowEdit = False
        Me.gvColStockCodeAdded.Visible = True
        Me.gvColStockCodeAdded.VisibleIndex = 0
        Me.gvColStockCodeAdded.Width = 80
        '
        'gvColVetoStock
        '
        Me.gvColVetoStock.Caption = "gvColVetoStock"
        Me.gvColVetoStock.FieldName = "VS_Veto"
        Me.gvColVetoStock.Name = "gvColVetoStock"
        Me.gvColVetoStock.OptionsColumn.AllowEdit = False
        Me.gvColVetoStock.Visible = True
        Me.gvColVetoStock.VisibleIndex = 1
        '
        'gcVetoValue
        '
        Me.gcVetoValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcVetoValue.AppearanceCell.Options.UseBackColor = True
        Me.gcVetoValue.Caption = "gcVetoValue"
        Me.gcVetoValue.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit2
        Me.gcVetoValue.FieldName = "VS_Value"
        Me.gcVetoValue.Name = "gcVetoValue"
        Me.gcVetoValue.Visible = True
        Me.gcVetoValue.VisibleIndex = 2
        '
        'RepositoryItemCheckedComboBoxEdit2
        '
        Me.RepositoryItemCheckedComboBoxEdit2.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit2.Name = "RepositoryItemCheckedComboBoxEdit2"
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
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'RepositoryItemCalcEdit9
        '
        Me.RepositoryItemCalcEdit9.AutoHeight = False
        Me.RepositoryItemCalcEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit9.Name = "RepositoryItemCalcEdit9"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.btnVetoStockRemove)
        Me.PanelControl4.Controls.Add(Me.btnVetoStockAdd)
        Me.PanelControl4.Location = New System.Drawing.Point(296, 12)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(46, 353)
        Me.PanelControl4.TabIndex = 2
        '
        'btnVetoStockRemove
        '
        Me.btnVetoStockRemove.ImageOptions.Image = CType(resources.GetObject("btnVetoStockRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVetoStockRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVetoStockRemove.Location = New System.Drawing.Point(4, 122)
        Me.btnVetoStockRemove.Name = "btnVetoStockRemove"
        Me.btnVetoStockRemove.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem1.Text = "Remove"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Remove Fund from List"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem3)
        Me.btnVetoStockRemove.SuperTip = SuperToolTip1
        Me.btnVetoStockRemove.TabIndex = 1
        Me.btnVetoStockRemove.Text = "ight"
        '
        'btnVetoStockAdd
        '
        Me.btnVetoStockAdd.ImageOptions.Image = CType(resources.GetObject("btnVetoStockAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVetoStockAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVetoStockAdd.Location = New System.Drawing.Point(4, 76)
        Me.btnVetoStockAdd.Name = "btnVetoStockAdd"
        Me.btnVetoStockAdd.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem2.Text = "Add"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Add Fund to List"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.btnVetoStockAdd.SuperTip = SuperToolTip2
        Me.btnVetoStockAdd.TabIndex = 0
        Me.btnVetoStockAdd.Text = "ight"
        '
        'gcStockList
        '
        Me.gcStockList.Location = New System.Drawing.Point(12, 12)
        Me.gcStockList.MainView = Me.GVStock
        Me.gcStockList.Name = "gcStockList"
        Me.gcStockList.Size = New System.Drawing.Size(280, 353)
        Me.gcStockList.TabIndex = 1
        Me.gcStockList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVStock})
        '
        'GVStock
        '
        Me.GVStock.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColStockCode, Me.gvColStockName})
        Me.GVStock.GridControl = Me.gcStockList
        Me.GVStock.Name = "GVStock"
        Me.GVStock.OptionsFind.AlwaysVisible = True
        Me.GVStock.OptionsView.ColumnAutoWidth = False
        Me.GVStock.OptionsView.ShowGroupPanel = False
        Me.GVStock.OptionsView.ShowIndicator = False
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 0
        Me.gvColStockCode.Width = 100
        '
        'gvColStockName
        '
        Me.gvColStockName.Caption = "gvColStockName"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.OptionsColumn.AllowEdit = False
        Me.gvColStockName.OptionsColumn.AllowFocus = False
        Me.gvColStockName.Visible = True
        Me.gvColStockName.VisibleIndex = 1
        Me.gvColStockName.Width = 150
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup2.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 46.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 8.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition6.Width = 46.0R
        Me.LayoutControlGroup2.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition4, ColumnDefinition5, ColumnDefinition6})
        RowDefinition2.Height = 357.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup2.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition2})
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(639, 377)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.gcStockList
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(284, 357)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PanelControl4
        Me.LayoutControlItem5.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem5.Size = New System.Drawing.Size(50, 357)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.gcStockListSelected
        Me.LayoutControlItem6.Location = New System.Drawing.Point(334, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem6.Size = New System.Drawing.Size(285, 357)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LayoutControl5)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(639, 28)
        Me.PanelControl3.TabIndex = 0
        '
        'LblAvailableStock
        '
        Me.LblAvailableStock.Location = New System.Drawing.Point(12, 12)
        Me.LblAvailableStock.Name = "LblAvailableStock"
        Me.LblAvailableStock.Size = New System.Drawing.Size(82, 13)
        Me.LblAvailableStock.StyleController = Me.LayoutControl5
        Me.LblAvailableStock.TabIndex = 1
        Me.LblAvailableStock.Text = "LblAvailableStock"
        '
        'LblCurrentSelectedStock
        '
        Me.LblCurrentSelectedStock.Location = New System.Drawing.Point(344, 12)
        Me.LblCurrentSelectedStock.Name = "LblCurrentSelectedStock"
        Me.LblCurrentSelectedStock.Size = New System.Drawing.Size(117, 13)
        Me.LblCurrentSelectedStock.StyleController = Me.LayoutControl5
        Me.LblCurrentSelectedStock.TabIndex = 0
        Me.LblCurrentSelectedStock.Text = "LblCurrentSelectedStock"
        '
        'pgVetoSetting
        '
        Me.pgVetoSetting.Controls.Add(Me.grpVetoList)
        Me.pgVetoSetting.DescriptionText = ""
        Me.pgVetoSetting.Name = "pgVetoSetting"
        Me.pgVetoSetting.Size = New System.Drawing.Size(643, 427)
        Me.pgVetoSetting.Text = "Please Select Veto"
        '
        'grpVetoList
        '
        Me.grpVetoList.Controls.Add(Me.LayoutControl3)
        Me.grpVetoList.Controls.Add(Me.PanelControl6)
        Me.grpVetoList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpVetoList.Location = New System.Drawing.Point(0, 0)
        Me.grpVetoList.Name = "grpVetoList"
        Me.grpVetoList.Size = New System.Drawing.Size(643, 427)
        Me.grpVetoList.TabIndex = 1
        Me.grpVetoList.Text = "-"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.gcVetoListSelected)
        Me.LayoutControl3.Controls.Add(Me.PanelControl1)
        Me.LayoutControl3.Controls.Add(Me.gcVetoList)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(2, 48)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(639, 377)
        Me.LayoutControl3.TabIndex = 4
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'gcVetoListSelected
        '
        Me.gcVetoListSelected.Location = New System.Drawing.Point(346, 12)
        Me.gcVetoListSelected.MainView = Me.GVVetoForFund
        Me.gcVetoListSelected.Name = "gcVetoListSelected"
        Me.gcVetoListSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit5, Me.RepositoryItemCalcEdit6, Me.RepositoryItemCalcEdit7, Me.RepositoryItemCalcEdit8, Me.RepositoryItemCheckedComboBoxEdit1})
        Me.gcVetoListSelected.Size = New System.Drawing.Size(281, 353)
        Me.gcVetoListSelected.TabIndex = 3
        Me.gcVetoListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVVetoForFund, Me.GVVetoForStock})
        '
        'GVVetoForFund
        '
        Me.GVVetoForFund.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcKeyCol, Me.gcVetoCol, Me.gcVetoValueCol})
        Me.GVVetoForFund.GridControl = Me.gcVetoListSelected
        Me.GVVetoForFund.Name = "GVVetoForFund"
        Me.GVVetoForFund.OptionsFind.AlwaysVisible = True
        Me.GVVetoForFund.OptionsView.ColumnAutoWidth = False
        Me.GVVetoForFund.OptionsView.ShowGroupPanel = False
        '
        'gcKeyCol
        '
        Me.gcKeyCol.Caption = "gcKeyCol"
        Me.gcKeyCol.FieldName = "VF_FundCode"
        Me.gcKeyCol.Name = "gcKeyCol"
        Me.gcKeyCol.OptionsColumn.AllowEdit = False
        Me.gcKeyCol.Visible = True
        Me.gcKeyCol.VisibleIndex = 0
        '
        'gcVetoCol
        '
        Me.gcVetoCol.Caption = "gcVetoCol"
        Me.gcVetoCol.FieldName = "VF_Veto"
        Me.gcVetoCol.Name = "gcVetoCol"
        Me.gcVetoCol.OptionsColumn.AllowEdit = False
        Me.gcVetoCol.Visible = True
        Me.gcVetoCol.VisibleIndex = 1
        '
        'gcVetoValueCol
        '
        Me.gcVetoValueCol.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcVetoValueCol.AppearanceCell.Options.UseBackColor = True
        Me.gcVetoValueCol.Caption = "gcVetoValueCol"
        Me.gcVetoValueCol.ColumnEdit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.gcVetoValueCol.FieldName = "VF_Value"
        Me.gcVetoValueCol.Name = "gcVetoValueCol"
        Me.gcVetoValueCol.Visible = True
        Me.gcVetoValueCol.VisibleIndex = 2
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'RepositoryItemCalcEdit5
        '
        Me.RepositoryItemCalcEdit5.AutoHeight = False
        Me.RepositoryItemCalcEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit5.Name = "RepositoryItemCalcEdit5"
        '
        'RepositoryItemCalcEdit6
        '
        Me.RepositoryItemCalcEdit6.AutoHeight = False
        Me.RepositoryItemCalcEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit6.Name = "RepositoryItemCalcEdit6"
        '
        'RepositoryItemCalcEdit7
        '
        Me.RepositoryItemCalcEdit7.AutoHeight = False
        Me.RepositoryItemCalcEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit7.Name = "RepositoryItemCalcEdit7"
        '
        'RepositoryItemCalcEdit8
        '
        Me.RepositoryItemCalcEdit8.AutoHeight = False
        Me.RepositoryItemCalcEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit8.Name = "RepositoryItemCalcEdit8"
        '
        'GVVetoForStock
        '
        Me.GVVetoForStock.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn9})
        Me.GVVetoForStock.GridControl = Me.gcVetoListSelected
        Me.GVVetoForStock.Name = "GVVetoForStock"
        Me.GVVetoForStock.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stock Code"
        Me.GridColumn1.FieldName = "VS_StockCode"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Veto"
        Me.GridColumn2.FieldName = "VS_Veto"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Value"
        Me.GridColumn9.FieldName = "VS_Value"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnVetoRemove)
        Me.PanelControl1.Controls.Add(Me.btnVetoAdd)
        Me.PanelControl1.Location = New System.Drawing.Point(296, 12)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(46, 353)
        Me.PanelControl1.TabIndex = 2
        '
        'btnVetoRemove
        '
        Me.btnVetoRemove.ImageOptions.Image = CType(resources.GetObject("btnVetoRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVetoRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVetoRemove.Location = New System.Drawing.Point(4, 122)
        Me.btnVetoRemove.Name = "btnVetoRemove"
        Me.btnVetoRemove.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem6.Text = "Remove"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Remove LimitType from List"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem7)
        Me.btnVetoRemove.SuperTip = SuperToolTip6
        Me.btnVetoRemove.TabIndex = 1
        Me.btnVetoRemove.Text = "ight"
        '
        'btnVetoAdd
        '
        Me.btnVetoAdd.ImageOptions.Image = CType(resources.GetObject("btnVetoAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVetoAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVetoAdd.Location = New System.Drawing.Point(4, 76)
        Me.btnVetoAdd.Name = "btnVetoAdd"
        Me.btnVetoAdd.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem7.Text = "Add"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Add LimitType to List"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem9)
        Me.btnVetoAdd.SuperTip = SuperToolTip7
        Me.btnVetoAdd.TabIndex = 0
        Me.btnVetoAdd.Text = "ight"
        '
        'gcVetoList
        '
        Me.gcVetoList.Location = New System.Drawing.Point(12, 12)
        Me.gcVetoList.MainView = Me.GVVeto
        Me.gcVetoList.Name = "gcVetoList"
        Me.gcVetoList.Size = New System.Drawing.Size(280, 353)
        Me.gcVetoList.TabIndex = 1
        Me.gcVetoList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVVeto})
        '
        'GVVeto
        '
        Me.GVVeto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColVeto, Me.gvColVetoDescription, Me.gvColVetoType})
        Me.GVVeto.GridControl = Me.gcVetoList
        Me.GVVeto.Name = "GVVeto"
        Me.GVVeto.OptionsFind.AlwaysVisible = True
        Me.GVVeto.OptionsView.ColumnAutoWidth = False
        Me.GVVeto.OptionsView.ShowGroupPanel = False
        Me.GVVeto.OptionsView.ShowIndicator = False
        '
        'gvColVeto
        '
        Me.gvColVeto.Caption = "gvColVeto"
        Me.gvColVeto.FieldName = "Ve_Veto"
        Me.gvColVeto.Name = "gvColVeto"
        Me.gvColVeto.OptionsColumn.AllowEdit = False
        Me.gvColVeto.Visible = True
        Me.gvColVeto.VisibleIndex = 0
        Me.gvColVeto.Width = 79
        '
        'gvColVetoDescription
        '
        Me.gvColVetoDescription.Caption = "gvColVetoDescription"
        Me.gvColVetoDescription.FieldName = "Ve_Description"
        Me.gvColVetoDescription.Name = "gvColVetoDescription"
        Me.gvColVetoDescription.OptionsColumn.AllowEdit = False
        Me.gvColVetoDescription.OptionsColumn.AllowFocus = False
        Me.gvColVetoDescription.Visible = True
        Me.gvColVetoDescription.VisibleIndex = 1
        Me.gvColVetoDescription.Width = 108
        '
        'gvColVetoType
        '
        Me.gvColVetoType.Caption = "gvColVetoType"
        Me.gvColVetoType.FieldName = "Ve_VetoType"
        Me.gvColVetoType.Name = "gvColVetoType"
        Me.gvColVetoType.OptionsColumn.AllowEdit = False
        Me.gvColVetoType.Visible = True
        Me.gvColVetoType.VisibleIndex = 2
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup3.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition7.Width = 46.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition8.Width = 8.0R
        ColumnDefinition9.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition9.Width = 46.0R
        Me.LayoutControlGroup3.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition7, ColumnDefinition8, ColumnDefinition9})
        RowDefinition3.Height = 357.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup3.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition3})
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(639, 377)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.gcVetoList
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(284, 357)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.PanelControl1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem8.Size = New System.Drawing.Size(50, 357)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.gcVetoListSelected
        Me.LayoutControlItem9.Location = New System.Drawing.Point(334, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem9.Size = New System.Drawing.Size(285, 357)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LayoutControl6)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(639, 28)
        Me.PanelControl6.TabIndex = 0
        '
        'LblAvailableVeto
        '
        Me.LblAvailableVeto.Location = New System.Drawing.Point(12, 12)
        Me.LblAvailableVeto.Name = "LblAvailableVeto"
        Me.LblAvailableVeto.Size = New System.Drawing.Size(78, 13)
        Me.LblAvailableVeto.StyleController = Me.LayoutControl6
        Me.LblAvailableVeto.TabIndex = 1
        Me.LblAvailableVeto.Text = "LblAvailableVeto"
        '
        'LblCurrentSelectedVeto
        '
        Me.LblCurrentSelectedVeto.Location = New System.Drawing.Point(344, 12)
        Me.LblCurrentSelectedVeto.Name = "LblCurrentSelectedVeto"
        Me.LblCurrentSelectedVeto.Size = New System.Drawing.Size(113, 13)
        Me.LblCurrentSelectedVeto.StyleController = Me.LayoutControl6
        Me.LblCurrentSelectedVeto.TabIndex = 0
        Me.LblCurrentSelectedVeto.Text = "LblCurrentSelectedVeto"
        '
        'dvpCreateNew
        '
        Me.dvpCreateNew.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpVetoEditbyFund
        '
        Me.dvpVetoEditbyFund.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpVetoEditbyStock
        '
        Me.dvpVetoEditbyStock.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpVetoEditbyVeto
        '
        Me.dvpVetoEditbyVeto.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.LblAvailableFund)
        Me.LayoutControl4.Controls.Add(Me.LblCurrentSelectedFund)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl4.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup4
        Me.LayoutControl4.Size = New System.Drawing.Size(635, 120)
        Me.LayoutControl4.TabIndex = 3
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup4.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        ColumnDefinition10.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition10.Width = 46.0R
        ColumnDefinition11.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition11.Width = 8.0R
        ColumnDefinition12.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition12.Width = 46.0R
        Me.LayoutControlGroup4.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition10, ColumnDefinition11, ColumnDefinition12})
        RowDefinition4.Height = 100.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup4.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition4})
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(635, 120)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.LblCurrentSelectedFund
        Me.LayoutControlItem10.Location = New System.Drawing.Point(332, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem10.Size = New System.Drawing.Size(283, 100)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.LblAvailableFund
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(283, 100)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControl5
        '
        Me.LayoutControl5.Controls.Add(Me.LblAvailableStock)
        Me.LayoutControl5.Controls.Add(Me.LblCurrentSelectedStock)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl5.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.Root = Me.LayoutControlGroup5
        Me.LayoutControl5.Size = New System.Drawing.Size(635, 92)
        Me.LayoutControl5.TabIndex = 2
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup5.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        ColumnDefinition13.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition13.Width = 46.0R
        ColumnDefinition14.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition14.Width = 8.0R
        ColumnDefinition15.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition15.Width = 46.0R
        Me.LayoutControlGroup5.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition13, ColumnDefinition14, ColumnDefinition15})
        RowDefinition5.Height = 72.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup5.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition5})
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(635, 92)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.LblCurrentSelectedStock
        Me.LayoutControlItem12.Location = New System.Drawing.Point(332, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem12.Size = New System.Drawing.Size(283, 72)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.LblAvailableStock
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(283, 72)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControl6
        '
        Me.LayoutControl6.Controls.Add(Me.LblAvailableVeto)
        Me.LayoutControl6.Controls.Add(Me.LblCurrentSelectedVeto)
        Me.LayoutControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl6.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl6.Name = "LayoutControl6"
        Me.LayoutControl6.Root = Me.LayoutControlGroup6
        Me.LayoutControl6.Size = New System.Drawing.Size(635, 136)
        Me.LayoutControl6.TabIndex = 2
        Me.LayoutControl6.Text = "LayoutControl6"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem15})
        Me.LayoutControlGroup6.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        ColumnDefinition16.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition16.Width = 46.0R
        ColumnDefinition17.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition17.Width = 8.0R
        ColumnDefinition18.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition18.Width = 46.0R
        Me.LayoutControlGroup6.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition16, ColumnDefinition17, ColumnDefinition18})
        RowDefinition6.Height = 50.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition7.Height = 50.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup6.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(635, 136)
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.LblCurrentSelectedVeto
        Me.LayoutControlItem14.Location = New System.Drawing.Point(332, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem14.Size = New System.Drawing.Size(283, 58)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.LblAvailableVeto
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(283, 58)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'FormVetoWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(675, 572)
        Me.Controls.Add(Me.WizardVetoControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormVetoWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormVetoWizard"
        CType(Me.WizardVetoControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardVetoControl.ResumeLayout(False)
        Me.VetoPage.ResumeLayout(False)
        CType(Me.grpVeto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVeto.ResumeLayout(False)
        Me.grpVeto.PerformLayout()
        CType(Me.CmbStep3Veto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStep3Fund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStep3Stock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbVetoStp2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStep2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbVetoMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PgVetoFund.ResumeLayout(False)
        CType(Me.grpFundVeto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundVeto.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVFundSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPChkCboFundVetoValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PgVetoStock.ResumeLayout(False)
        CType(Me.grpStockVeto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStockVeto.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.gcStockListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVStockSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcStockList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.pgVetoSetting.ResumeLayout(False)
        CType(Me.grpVetoList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVetoList.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.gcVetoListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVVetoForFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVVetoForStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcVetoList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVVeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.dvpCreateNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpVetoEditbyFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpVetoEditbyStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpVetoEditbyVeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl6.ResumeLayout(False)
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
