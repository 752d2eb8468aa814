<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRSFOEQTUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSFOEQTUpload))
        Me.GridStockMain = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColPCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColManager = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbManagerCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColTranType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbTranCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbStockCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCPCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColERate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrentPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTargetPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRulesMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtBrokerAmt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvColBroker2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCol1stVolBroker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCol1stVolPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCol2ndVolBroker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCol2ndVolPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpValizai = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GridStockMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbManagerCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBrokerAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dvpValizai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridStockMain
        '
        Me.GridStockMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridStockMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridStockMain.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridLevelNode1.RelationName = "Level1"
        Me.GridStockMain.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridStockMain.Location = New System.Drawing.Point(0, 98)
        Me.GridStockMain.MainView = Me.GridView
        Me.GridStockMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridStockMain.Name = "GridStockMain"
        Me.GridStockMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TxtBrokerAmt, Me.cmbFundCode, Me.cmbManagerCode, Me.cmbTranCode, Me.cmbStockCode, Me.cmbCPCode})
        Me.GridStockMain.Size = New System.Drawing.Size(1594, 489)
        Me.GridStockMain.TabIndex = 9
        Me.GridStockMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Appearance.FixedLine.BackColor = System.Drawing.Color.Transparent
        Me.GridView.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColPCM, Me.GvColManager, Me.GvColFundCode, Me.GvColTranType, Me.GvColStockCode, Me.GvColTranPrice, Me.GvColQuantity, Me.GvColCPCode, Me.GvColTradeDate, Me.GvColSettDate, Me.GvColFundName, Me.GvColFundValue, Me.GvColFundCurrency, Me.GvColERate, Me.GvColCurrentPerc, Me.GvColTargetPerc, Me.GvColVeto, Me.GvColCurrentHolding, Me.GvColRulesMax, Me.GvColBroker1, Me.GvColBroker2, Me.GvColBroker3, Me.GvColBroker4, Me.GvColBroker5, Me.GvColRemark, Me.GvCol1stVolBroker, Me.GvCol1stVolPerc, Me.GvCol2ndVolBroker, Me.GvCol2ndVolPerc})
        Me.GridView.GridControl = Me.GridStockMain
        Me.GridView.GroupRowHeight = 0
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.ImmediateUpdateRowPosition = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColManager, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColPCM
        '
        Me.GvColPCM.Caption = "GvColPCM"
        Me.GvColPCM.FieldName = "qRepresentativeID"
        Me.GvColPCM.Name = "GvColPCM"
        Me.GvColPCM.Width = 50
        '
        'GvColManager
        '
        Me.GvColManager.Caption = "GvColManager"
        Me.GvColManager.ColumnEdit = Me.cmbManagerCode
        Me.GvColManager.FieldName = "qManagerCode"
        Me.GvColManager.MinWidth = 100
        Me.GvColManager.Name = "GvColManager"
        Me.GvColManager.Visible = True
        Me.GvColManager.VisibleIndex = 0
        Me.GvColManager.Width = 100
        '
        'cmbManagerCode
        '
        Me.cmbManagerCode.AutoHeight = False
        Me.cmbManagerCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbManagerCode.Name = "cmbManagerCode"
        Me.cmbManagerCode.NullText = ""
        Me.cmbManagerCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.ColumnEdit = Me.cmbFundCode
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.MinWidth = 120
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 1
        Me.GvColFundCode.Width = 200
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        Me.cmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'GvColTranType
        '
        Me.GvColTranType.Caption = "GvColTranType"
        Me.GvColTranType.ColumnEdit = Me.cmbTranCode
        Me.GvColTranType.FieldName = "qTrnCode"
        Me.GvColTranType.MinWidth = 100
        Me.GvColTranType.Name = "GvColTranType"
        Me.GvColTranType.Visible = True
        Me.GvColTranType.VisibleIndex = 2
        Me.GvColTranType.Width = 100
        '
        'cmbTranCode
        '
        Me.cmbTranCode.AutoHeight = False
        Me.cmbTranCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranCode.Name = "cmbTranCode"
        Me.cmbTranCode.NullText = ""
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.ColumnEdit = Me.cmbStockCode
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.MinWidth = 150
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 3
        Me.GvColStockCode.Width = 150
        '
        'cmbStockCode
        '
        Me.cmbStockCode.AutoHeight = False
        Me.cmbStockCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.NullText = ""
        Me.cmbStockCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'GvColTranPrice
        '
        Me.GvColTranPrice.Caption = "GvColTranPrice"
        Me.GvColTranPrice.DisplayFormat.FormatString = "n4"
        Me.GvColTranPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTranPrice.FieldName = "OrderPrice"
        Me.GvColTranPrice.MinWidth = 100
        Me.GvColTranPrice.Name = "GvColTranPrice"
        Me.GvColTranPrice.Visible = True
        Me.GvColTranPrice.VisibleIndex = 4
        Me.GvColTranPrice.Width = 100
        '
        'GvColQuantity
        '
        Me.GvColQuantity.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColQuantity.AppearanceCell.Options.UseBackColor = True
        Me.GvColQuantity.Caption = "GvColQuantity"
        Me.GvColQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.GvColQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColQuantity.FieldName = "Quantity"
        Me.GvColQuantity.MinWidth = 150
        Me.GvColQuantity.Name = "GvColQuantity"
        Me.GvColQuantity.OptionsColumn.AllowMove = False
        Me.GvColQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "{0:n}")})
        Me.GvColQuantity.Visible = True
        Me.GvColQuantity.VisibleIndex = 5
        Me.GvColQuantity.Width = 150
        '
        'GvColCPCode
        '
        Me.GvColCPCode.Caption = "GvColCPCode"
        Me.GvColCPCode.ColumnEdit = Me.cmbCPCode
        Me.GvColCPCode.DisplayFormat.FormatString = "{0:n4}"
        Me.GvColCPCode.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCPCode.FieldName = "qCPCode"
        Me.GvColCPCode.MinWidth = 100
        Me.GvColCPCode.Name = "GvColCPCode"
        Me.GvColCPCode.Visible = True
        Me.GvColCPCode.VisibleIndex = 6
        Me.GvColCPCode.Width = 100
        '
        'cmbCPCode
        '
        Me.cmbCPCode.AutoHeight = False
        Me.cmbCPCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "GvColTradeDate"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.MinWidth = 100
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 7
        Me.GvColTradeDate.Width = 100
        '
        'GvColSettDate
        '
        Me.GvColSettDate.Caption = "GvColSettDate"
        Me.GvColSettDate.FieldName = "SettleDate"
        Me.GvColSettDate.MinWidth = 100
        Me.GvColSettDate.Name = "GvColSettDate"
        Me.GvColSettDate.Visible = True
        Me.GvColSettDate.VisibleIndex = 8
        Me.GvColSettDate.Width = 100
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "GvColFundName"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.MinWidth = 150
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.OptionsColumn.AllowEdit = False
        Me.GvColFundName.OptionsColumn.AllowMove = False
        Me.GvColFundName.Width = 150
        '
        'GvColFundValue
        '
        Me.GvColFundValue.Caption = "GvColFundValue"
        Me.GvColFundValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColFundValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColFundValue.FieldName = "FundValue"
        Me.GvColFundValue.MinWidth = 100
        Me.GvColFundValue.Name = "GvColFundValue"
        Me.GvColFundValue.OptionsColumn.AllowEdit = False
        Me.GvColFundValue.OptionsColumn.AllowMove = False
        Me.GvColFundValue.Width = 100
        '
        'GvColFundCurrency
        '
        Me.GvColFundCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.GvColFundCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColFundCurrency.Caption = "GvColFundCurrency"
        Me.GvColFundCurrency.FieldName = "FundCurrency"
        Me.GvColFundCurrency.Name = "GvColFundCurrency"
        Me.GvColFundCurrency.OptionsColumn.AllowEdit = False
        Me.GvColFundCurrency.OptionsColumn.AllowMove = False
        '
        'GvColERate
        '
        Me.GvColERate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColERate.AppearanceCell.Options.UseBackColor = True
        Me.GvColERate.Caption = "GvColERate"
        Me.GvColERate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColERate.FieldName = "ERate"
        Me.GvColERate.Name = "GvColERate"
        Me.GvColERate.OptionsColumn.AllowMove = False
        '
        'GvColCurrentPerc
        '
        Me.GvColCurrentPerc.Caption = "GvColCurrentPerc"
        Me.GvColCurrentPerc.DisplayFormat.FormatString = "n4"
        Me.GvColCurrentPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCurrentPerc.FieldName = "CPercent"
        Me.GvColCurrentPerc.MinWidth = 50
        Me.GvColCurrentPerc.Name = "GvColCurrentPerc"
        Me.GvColCurrentPerc.OptionsColumn.AllowEdit = False
        Me.GvColCurrentPerc.OptionsColumn.AllowMove = False
        Me.GvColCurrentPerc.Width = 50
        '
        'GvColTargetPerc
        '
        Me.GvColTargetPerc.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColTargetPerc.AppearanceCell.Options.UseBackColor = True
        Me.GvColTargetPerc.Caption = "GvColTargetPerc"
        Me.GvColTargetPerc.DisplayFormat.FormatString = "n4"
        Me.GvColTargetPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTargetPerc.FieldName = "TPercent"
        Me.GvColTargetPerc.MinWidth = 50
        Me.GvColTargetPerc.Name = "GvColTargetPerc"
        Me.GvColTargetPerc.OptionsColumn.AllowMove = False
        Me.GvColTargetPerc.Width = 78
        '
        'GvColVeto
        '
        Me.GvColVeto.Caption = "GvColVeto"
        Me.GvColVeto.FieldName = "Veto"
        Me.GvColVeto.MinWidth = 50
        Me.GvColVeto.Name = "GvColVeto"
        Me.GvColVeto.OptionsColumn.AllowEdit = False
        Me.GvColVeto.OptionsColumn.AllowMove = False
        Me.GvColVeto.Width = 50
        '
        'GvColCurrentHolding
        '
        Me.GvColCurrentHolding.Caption = "GvColCurrentHolding"
        Me.GvColCurrentHolding.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCurrentHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCurrentHolding.FieldName = "CurrentHolding"
        Me.GvColCurrentHolding.MinWidth = 100
        Me.GvColCurrentHolding.Name = "GvColCurrentHolding"
        Me.GvColCurrentHolding.OptionsColumn.AllowEdit = False
        Me.GvColCurrentHolding.OptionsColumn.AllowMove = False
        Me.GvColCurrentHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentHolding", "{0:n}")})
        Me.GvColCurrentHolding.Width = 100
        '
        'GvColRulesMax
        '
        Me.GvColRulesMax.Caption = "GvColRulesMax"
        Me.GvColRulesMax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRulesMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRulesMax.FieldName = "RuleMax"
        Me.GvColRulesMax.Image = CType(resources.GetObject("GvColRulesMax.Image"), System.Drawing.Image)
        Me.GvColRulesMax.ImageAlignment = System.Drawing.StringAlignment.Far
        Me.GvColRulesMax.MinWidth = 100
        Me.GvColRulesMax.Name = "GvColRulesMax"
        Me.GvColRulesMax.OptionsColumn.AllowEdit = False
        Me.GvColRulesMax.OptionsColumn.AllowMove = False
        Me.GvColRulesMax.Width = 125
        '
        'GvColBroker1
        '
        Me.GvColBroker1.Caption = "Broker1"
        Me.GvColBroker1.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker1.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker1.FieldName = "Broker1"
        Me.GvColBroker1.MinWidth = 100
        Me.GvColBroker1.Name = "GvColBroker1"
        Me.GvColBroker1.OptionsColumn.AllowMove = False
        Me.GvColBroker1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker1", "{0:n}")})
        Me.GvColBroker1.Width = 100
        '
        'TxtBrokerAmt
        '
        Me.TxtBrokerAmt.AutoHeight = False
        Me.TxtBrokerAmt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtBrokerAmt.Name = "TxtBrokerAmt"
        Me.TxtBrokerAmt.NullText = "0"
        Me.TxtBrokerAmt.NullValuePromptShowForEmptyValue = True
        '
        'GvColBroker2
        '
        Me.GvColBroker2.Caption = "Broker2"
        Me.GvColBroker2.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker2.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker2.FieldName = "Broker2"
        Me.GvColBroker2.MinWidth = 100
        Me.GvColBroker2.Name = "GvColBroker2"
        Me.GvColBroker2.OptionsColumn.AllowMove = False
        Me.GvColBroker2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker2", "{0:n}")})
        Me.GvColBroker2.Width = 100
        '
        'GvColBroker3
        '
        Me.GvColBroker3.Caption = "Broker3"
        Me.GvColBroker3.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker3.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker3.FieldName = "Broker3"
        Me.GvColBroker3.MinWidth = 100
        Me.GvColBroker3.Name = "GvColBroker3"
        Me.GvColBroker3.OptionsColumn.AllowMove = False
        Me.GvColBroker3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker3", "{0:n}")})
        Me.GvColBroker3.Width = 100
        '
        'GvColBroker4
        '
        Me.GvColBroker4.Caption = "Broker4"
        Me.GvColBroker4.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker4.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker4.FieldName = "Broker4"
        Me.GvColBroker4.MinWidth = 100
        Me.GvColBroker4.Name = "GvColBroker4"
        Me.GvColBroker4.OptionsColumn.AllowMove = False
        Me.GvColBroker4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker4", "{0:n}")})
        Me.GvColBroker4.Width = 100
        '
        'GvColBroker5
        '
        Me.GvColBroker5.Caption = "Broker5"
        Me.GvColBroker5.ColumnEdit = Me.TxtBrokerAmt
        Me.GvColBroker5.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBroker5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBroker5.FieldName = "Broker5"
        Me.GvColBroker5.MinWidth = 100
        Me.GvColBroker5.Name = "GvColBroker5"
        Me.GvColBroker5.OptionsColumn.AllowMove = False
        Me.GvColBroker5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker5", "{0:n}")})
        Me.GvColBroker5.Width = 100
        '
        'GvColRemark
        '
        Me.GvColRemark.Caption = "GvColRemark"
        Me.GvColRemark.FieldName = "Remark"
        Me.GvColRemark.MinWidth = 150
        Me.GvColRemark.Name = "GvColRemark"
        Me.GvColRemark.Width = 350
        '
        'GvCol1stVolBroker
        '
        Me.GvCol1stVolBroker.Caption = "GvCol1stVolBroker"
        Me.GvCol1stVolBroker.FieldName = "1stVolBroker"
        Me.GvCol1stVolBroker.Name = "GvCol1stVolBroker"
        Me.GvCol1stVolBroker.OptionsColumn.AllowEdit = False
        Me.GvCol1stVolBroker.OptionsColumn.AllowMove = False
        Me.GvCol1stVolBroker.Width = 50
        '
        'GvCol1stVolPerc
        '
        Me.GvCol1stVolPerc.Caption = "GvCol1stVolPerc"
        Me.GvCol1stVolPerc.FieldName = "1stVolPerc"
        Me.GvCol1stVolPerc.Name = "GvCol1stVolPerc"
        Me.GvCol1stVolPerc.OptionsColumn.AllowEdit = False
        Me.GvCol1stVolPerc.OptionsColumn.AllowMove = False
        Me.GvCol1stVolPerc.Width = 50
        '
        'GvCol2ndVolBroker
        '
        Me.GvCol2ndVolBroker.Caption = "GvCol2ndVolBroker"
        Me.GvCol2ndVolBroker.FieldName = "2ndVolBroker"
        Me.GvCol2ndVolBroker.Name = "GvCol2ndVolBroker"
        Me.GvCol2ndVolBroker.OptionsColumn.AllowEdit = False
        Me.GvCol2ndVolBroker.OptionsColumn.AllowMove = False
        Me.GvCol2ndVolBroker.Width = 50
        '
        'GvCol2ndVolPerc
        '
        Me.GvCol2ndVolPerc.Caption = "GvCol2ndVolPerc"
        Me.GvCol2ndVolPerc.FieldName = "2ndVolPerc"
        Me.GvCol2ndVolPerc.Name = "GvCol2ndVolPerc"
        Me.GvCol2ndVolPerc.OptionsColumn.AllowEdit = False
        Me.GvCol2ndVolPerc.OptionsColumn.AllowMove = False
        Me.GvCol2ndVolPerc.Width = 50
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1594, 98)
        Me.PanelControl1.TabIndex = 10
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnImport)
        Me.PanelControl2.Controls.Add(Me.btnClear)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1275, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(317, 94)
        Me.PanelControl2.TabIndex = 16
        '
        'btnImport
        '
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnImport.ImageOptions.Image = My.Resources.Resources.Download
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImport.Location = New System.Drawing.Point(3, 2)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(104, 90)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "btnImport"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(107, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 90)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "btnClear"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(211, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 90)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "btnSave"
        '
        'UcRSFOEQTUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridStockMain)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "UcRSFOEQTUpload"
        Me.Size = New System.Drawing.Size(1594, 587)
        CType(Me.GridStockMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbManagerCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBrokerAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dvpValizai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridStockMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColPCM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColManager As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColERate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCurrentPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTargetPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCurrentHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRulesMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBroker1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtBrokerAmt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GvColBroker2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBroker3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBroker4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBroker5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCol1stVolBroker As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCol1stVolPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCol2ndVolBroker As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCol2ndVolPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpValizai As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GvColTranType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbManagerCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbTranCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbStockCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbCPCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
