Partial Class UcRSOrderSingleFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSOrderSingleFund))
        Me.gvColBuySell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbBuySell = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GrpFundInformation = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TxtDailyTranLimit = New DevExpress.XtraEditors.TextEdit()
        Me.LblDailyTransactionLimit = New System.Windows.Forms.Label()
        Me.lblFundValue = New System.Windows.Forms.Label()
        Me.lblFundCurrency = New System.Windows.Forms.Label()
        Me.TxtFundCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFundValue = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFundName = New DevExpress.XtraEditors.TextEdit()
        Me.lblFundName = New System.Windows.Forms.Label()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.GridOrder = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOrderQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBroker1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBroker2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBroker3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBroker4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBroker5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRuleMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTPercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMarketValueSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColERate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.btnBreachLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnBroker = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpStockInformation = New DevExpress.XtraEditors.GroupControl()
        Me.TxtSectorName = New DevExpress.XtraEditors.TextEdit()
        Me.lblSectorName = New System.Windows.Forms.Label()
        Me.TxtSectorCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblSectorCode = New System.Windows.Forms.Label()
        Me.TxtIssuerGrp = New DevExpress.XtraEditors.TextEdit()
        Me.lblIssuerGrp = New System.Windows.Forms.Label()
        Me.TxtIssuerCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblIssuerCode = New System.Windows.Forms.Label()
        Me.TxtLastPrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblLastPrice = New System.Windows.Forms.Label()
        Me.TxtExchange = New DevExpress.XtraEditors.TextEdit()
        Me.lblExchange = New System.Windows.Forms.Label()
        Me.TxtSecCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecCurrency = New System.Windows.Forms.Label()
        Me.TxtSecName = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecName = New System.Windows.Forms.Label()
        Me.TxtSecCode = New DevExpress.XtraEditors.TextEdit()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.lblSecCode = New System.Windows.Forms.Label()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.dvpFundCode = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.CmbBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpFundInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFundInformation.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TxtDailyTranLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFundCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFundValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFundName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpStockInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStockInformation.SuspendLayout()
        CType(Me.TxtSectorName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSectorCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIssuerGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIssuerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColBuySell
        '
        Me.gvColBuySell.AppearanceCell.Options.UseTextOptions = True
        Me.gvColBuySell.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBuySell.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBuySell.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBuySell.Caption = "gvColBuySell"
        Me.gvColBuySell.ColumnEdit = Me.CmbBuySell
        Me.gvColBuySell.FieldName = "BuySell"
        Me.gvColBuySell.Name = "gvColBuySell"
        Me.gvColBuySell.Visible = True
        Me.gvColBuySell.VisibleIndex = 0
        '
        'CmbBuySell
        '
        Me.CmbBuySell.AutoHeight = False
        Me.CmbBuySell.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBuySell.Items.AddRange(New Object() {"", "BUY", "SELL"})
        Me.CmbBuySell.Name = "CmbBuySell"
        Me.CmbBuySell.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GrpFundInformation
        '
        Me.GrpFundInformation.Controls.Add(Me.PanelControl1)
        Me.GrpFundInformation.Controls.Add(Me.lblFundValue)
        Me.GrpFundInformation.Controls.Add(Me.lblFundCurrency)
        Me.GrpFundInformation.Controls.Add(Me.TxtFundCurrency)
        Me.GrpFundInformation.Controls.Add(Me.TxtFundValue)
        Me.GrpFundInformation.Controls.Add(Me.TxtFundName)
        Me.GrpFundInformation.Controls.Add(Me.lblFundName)
        Me.GrpFundInformation.Controls.Add(Me.CmbFundCode)
        Me.GrpFundInformation.Controls.Add(Me.lblFundCode)
        Me.GrpFundInformation.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFundInformation.Location = New System.Drawing.Point(0, 0)
        Me.GrpFundInformation.Name = "GrpFundInformation"
        Me.GrpFundInformation.Size = New System.Drawing.Size(1366, 144)
        Me.GrpFundInformation.TabIndex = 1
        Me.GrpFundInformation.Text = "GrpFundInformation"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TxtDailyTranLimit)
        Me.PanelControl1.Controls.Add(Me.LblDailyTransactionLimit)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(917, 23)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(447, 119)
        Me.PanelControl1.TabIndex = 115
        '
        'TxtDailyTranLimit
        '
        Me.TxtDailyTranLimit.EditValue = ""
        Me.TxtDailyTranLimit.Location = New System.Drawing.Point(213, 10)
        Me.TxtDailyTranLimit.Name = "TxtDailyTranLimit"
        Me.TxtDailyTranLimit.Properties.AllowFocused = False
        Me.TxtDailyTranLimit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtDailyTranLimit.Properties.Appearance.Options.UseFont = True
        Me.TxtDailyTranLimit.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtDailyTranLimit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtDailyTranLimit.Properties.ReadOnly = True
        Me.TxtDailyTranLimit.Size = New System.Drawing.Size(225, 32)
        Me.TxtDailyTranLimit.TabIndex = 113
        '
        'LblDailyTransactionLimit
        '
        Me.LblDailyTransactionLimit.AutoSize = True
        Me.LblDailyTransactionLimit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDailyTransactionLimit.ForeColor = System.Drawing.Color.Black
        Me.LblDailyTransactionLimit.Location = New System.Drawing.Point(90, 13)
        Me.LblDailyTransactionLimit.Name = "LblDailyTransactionLimit"
        Me.LblDailyTransactionLimit.Size = New System.Drawing.Size(120, 13)
        Me.LblDailyTransactionLimit.TabIndex = 114
        Me.LblDailyTransactionLimit.Text = "LblDailyTransactionLimit"
        '
        'lblFundValue
        '
        Me.lblFundValue.AutoSize = True
        Me.lblFundValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFundValue.ForeColor = System.Drawing.Color.Black
        Me.lblFundValue.Location = New System.Drawing.Point(39, 109)
        Me.lblFundValue.Name = "lblFundValue"
        Me.lblFundValue.Size = New System.Drawing.Size(80, 13)
        Me.lblFundValue.TabIndex = 112
        Me.lblFundValue.Text = "Portfolio Value:"
        '
        'lblFundCurrency
        '
        Me.lblFundCurrency.AutoSize = True
        Me.lblFundCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFundCurrency.ForeColor = System.Drawing.Color.Black
        Me.lblFundCurrency.Location = New System.Drawing.Point(39, 86)
        Me.lblFundCurrency.Name = "lblFundCurrency"
        Me.lblFundCurrency.Size = New System.Drawing.Size(55, 13)
        Me.lblFundCurrency.TabIndex = 111
        Me.lblFundCurrency.Text = "Currency:"
        '
        'TxtFundCurrency
        '
        Me.TxtFundCurrency.Location = New System.Drawing.Point(145, 83)
        Me.TxtFundCurrency.Name = "TxtFundCurrency"
        Me.TxtFundCurrency.Properties.AllowFocused = False
        Me.TxtFundCurrency.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFundCurrency.Properties.Appearance.Options.UseFont = True
        Me.TxtFundCurrency.Properties.ReadOnly = True
        Me.TxtFundCurrency.Size = New System.Drawing.Size(50, 20)
        Me.TxtFundCurrency.TabIndex = 2
        '
        'TxtFundValue
        '
        Me.TxtFundValue.EditValue = ""
        Me.TxtFundValue.Location = New System.Drawing.Point(145, 106)
        Me.TxtFundValue.Name = "TxtFundValue"
        Me.TxtFundValue.Properties.AllowFocused = False
        Me.TxtFundValue.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFundValue.Properties.Appearance.Options.UseFont = True
        Me.TxtFundValue.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtFundValue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtFundValue.Properties.ReadOnly = True
        Me.TxtFundValue.Size = New System.Drawing.Size(300, 28)
        Me.TxtFundValue.TabIndex = 3
        '
        'TxtFundName
        '
        Me.TxtFundName.Location = New System.Drawing.Point(145, 60)
        Me.TxtFundName.Name = "TxtFundName"
        Me.TxtFundName.Properties.AllowFocused = False
        Me.TxtFundName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFundName.Properties.Appearance.Options.UseFont = True
        Me.TxtFundName.Properties.ReadOnly = True
        Me.TxtFundName.Size = New System.Drawing.Size(300, 20)
        Me.TxtFundName.TabIndex = 1
        '
        'lblFundName
        '
        Me.lblFundName.AutoSize = True
        Me.lblFundName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFundName.ForeColor = System.Drawing.Color.Black
        Me.lblFundName.Location = New System.Drawing.Point(39, 63)
        Me.lblFundName.Name = "lblFundName"
        Me.lblFundName.Size = New System.Drawing.Size(81, 13)
        Me.lblFundName.TabIndex = 107
        Me.lblFundName.Text = "Portfolio Name:"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(145, 37)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 500
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpFundCode.SetValidationRule(Me.CmbFundCode, ConditionValidationRule1)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(42, 40)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(72, 13)
        Me.lblFundCode.TabIndex = 2
        Me.lblFundCode.Text = "Portfolio Code:"
        '
        'GridOrder
        '
        Me.GridOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder.Location = New System.Drawing.Point(0, 169)
        Me.GridOrder.MainView = Me.GridView
        Me.GridOrder.Name = "GridOrder"
        Me.GridOrder.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CmbBuySell})
        Me.GridOrder.Size = New System.Drawing.Size(1032, 471)
        Me.GridOrder.TabIndex = 4
        Me.GridOrder.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColBuySell, Me.gvColStockCode, Me.gvColStockName, Me.gvColStockCurrency, Me.gvColPrice, Me.gvColOrderQty, Me.gvColBroker1, Me.gvColBroker2, Me.gvColBroker3, Me.gvColBroker4, Me.gvColBroker5, Me.gvColRuleMax, Me.gvColCPercent, Me.gvColTPercent, Me.gvColCurrentHolding, Me.gvColMarketValueFC, Me.gvColMarketValueSC, Me.gvColERate, Me.gvColVeto, Me.gvColTradeDate, Me.gvColSettleDate})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Black
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gvColBuySell
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "BUY"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.Salmon
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Black
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gvColBuySell
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "SELL"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridView.GridControl = Me.GridOrder
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.RowHeight = 25
        '
        'gvColStockCode
        '
        Me.gvColStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        '
        'gvColStockName
        '
        Me.gvColStockName.Caption = "gvColStockName"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.MinWidth = 150
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.OptionsColumn.AllowEdit = False
        Me.gvColStockName.Visible = True
        Me.gvColStockName.VisibleIndex = 2
        Me.gvColStockName.Width = 150
        '
        'gvColStockCurrency
        '
        Me.gvColStockCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gvColStockCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColStockCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColStockCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColStockCurrency.Caption = "gvColStockCurrency"
        Me.gvColStockCurrency.FieldName = "StockCurrency"
        Me.gvColStockCurrency.Name = "gvColStockCurrency"
        Me.gvColStockCurrency.OptionsColumn.AllowEdit = False
        Me.gvColStockCurrency.Visible = True
        Me.gvColStockCurrency.VisibleIndex = 3
        '
        'gvColPrice
        '
        Me.gvColPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColPrice.Caption = "gvColPrice"
        Me.gvColPrice.FieldName = "Price"
        Me.gvColPrice.MinWidth = 100
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 4
        Me.gvColPrice.Width = 100
        '
        'gvColOrderQty
        '
        Me.gvColOrderQty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColOrderQty.AppearanceCell.Options.UseBackColor = True
        Me.gvColOrderQty.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColOrderQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColOrderQty.Caption = "gvColOrderQty"
        Me.gvColOrderQty.DisplayFormat.FormatString = "{0:n}"
        Me.gvColOrderQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOrderQty.FieldName = "OrderQty"
        Me.gvColOrderQty.MinWidth = 100
        Me.gvColOrderQty.Name = "gvColOrderQty"
        Me.gvColOrderQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderQty", "{0:n2}")})
        Me.gvColOrderQty.Visible = True
        Me.gvColOrderQty.VisibleIndex = 5
        Me.gvColOrderQty.Width = 100
        '
        'gvColBroker1
        '
        Me.gvColBroker1.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBroker1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBroker1.Caption = "gvColBroker1"
        Me.gvColBroker1.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBroker1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBroker1.FieldName = "Broker1"
        Me.gvColBroker1.Name = "gvColBroker1"
        Me.gvColBroker1.OptionsColumn.AllowEdit = False
        Me.gvColBroker1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker1", "{0:n2}")})
        Me.gvColBroker1.Visible = True
        Me.gvColBroker1.VisibleIndex = 6
        '
        'gvColBroker2
        '
        Me.gvColBroker2.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColBroker2.AppearanceCell.Options.UseBackColor = True
        Me.gvColBroker2.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBroker2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBroker2.Caption = "gvColBroker2"
        Me.gvColBroker2.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBroker2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBroker2.FieldName = "Broker2"
        Me.gvColBroker2.Name = "gvColBroker2"
        Me.gvColBroker2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker2", "{0:n2}")})
        Me.gvColBroker2.Visible = True
        Me.gvColBroker2.VisibleIndex = 7
        '
        'gvColBroker3
        '
        Me.gvColBroker3.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColBroker3.AppearanceCell.Options.UseBackColor = True
        Me.gvColBroker3.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBroker3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBroker3.Caption = "gvColBroker3"
        Me.gvColBroker3.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBroker3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBroker3.FieldName = "Broker3"
        Me.gvColBroker3.Name = "gvColBroker3"
        Me.gvColBroker3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker3", "{0:n2}")})
        Me.gvColBroker3.Visible = True
        Me.gvColBroker3.VisibleIndex = 8
        '
        'gvColBroker4
        '
        Me.gvColBroker4.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColBroker4.AppearanceCell.Options.UseBackColor = True
        Me.gvColBroker4.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBroker4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBroker4.Caption = "gvColBroker4"
        Me.gvColBroker4.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBroker4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBroker4.FieldName = "Broker4"
        Me.gvColBroker4.Name = "gvColBroker4"
        Me.gvColBroker4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker4", "{0:n2}")})
        Me.gvColBroker4.Visible = True
        Me.gvColBroker4.VisibleIndex = 9
        '
        'gvColBroker5
        '
        Me.gvColBroker5.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColBroker5.AppearanceCell.Options.UseBackColor = True
        Me.gvColBroker5.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBroker5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBroker5.Caption = "gvColBroker5"
        Me.gvColBroker5.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBroker5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBroker5.FieldName = "Broker5"
        Me.gvColBroker5.Name = "gvColBroker5"
        Me.gvColBroker5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Broker5", "{0:n2}")})
        Me.gvColBroker5.Visible = True
        Me.gvColBroker5.VisibleIndex = 10
        '
        'gvColRuleMax
        '
        Me.gvColRuleMax.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColRuleMax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColRuleMax.Caption = "gvColRuleMax"
        Me.gvColRuleMax.DisplayFormat.FormatString = "{0:n}"
        Me.gvColRuleMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColRuleMax.FieldName = "RuleMax"
        Me.gvColRuleMax.Name = "gvColRuleMax"
        Me.gvColRuleMax.OptionsColumn.AllowEdit = False
        Me.gvColRuleMax.Visible = True
        Me.gvColRuleMax.VisibleIndex = 11
        '
        'gvColCPercent
        '
        Me.gvColCPercent.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCPercent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCPercent.Caption = "gvColCPercent"
        Me.gvColCPercent.DisplayFormat.FormatString = "n4"
        Me.gvColCPercent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCPercent.FieldName = "CPercent"
        Me.gvColCPercent.Name = "gvColCPercent"
        Me.gvColCPercent.OptionsColumn.AllowEdit = False
        Me.gvColCPercent.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CPercent", "{0:n4}")})
        Me.gvColCPercent.Visible = True
        Me.gvColCPercent.VisibleIndex = 12
        '
        'gvColTPercent
        '
        Me.gvColTPercent.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTPercent.AppearanceCell.Options.UseBackColor = True
        Me.gvColTPercent.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTPercent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTPercent.Caption = "gvColTPercent"
        Me.gvColTPercent.DisplayFormat.FormatString = "n4"
        Me.gvColTPercent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTPercent.FieldName = "TPercent"
        Me.gvColTPercent.MinWidth = 40
        Me.gvColTPercent.Name = "gvColTPercent"
        Me.gvColTPercent.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TPercent", "{0:n4}")})
        Me.gvColTPercent.Visible = True
        Me.gvColTPercent.VisibleIndex = 13
        '
        'gvColCurrentHolding
        '
        Me.gvColCurrentHolding.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCurrentHolding.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCurrentHolding.Caption = "gvColCurrentHolding"
        Me.gvColCurrentHolding.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCurrentHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCurrentHolding.FieldName = "CurrentHolding"
        Me.gvColCurrentHolding.Name = "gvColCurrentHolding"
        Me.gvColCurrentHolding.OptionsColumn.AllowEdit = False
        Me.gvColCurrentHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentHolding", "{0:n2}")})
        Me.gvColCurrentHolding.Visible = True
        Me.gvColCurrentHolding.VisibleIndex = 14
        '
        'gvColMarketValueFC
        '
        Me.gvColMarketValueFC.Caption = "Market Value FC"
        Me.gvColMarketValueFC.DisplayFormat.FormatString = "{0:n2}"
        Me.gvColMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMarketValueFC.FieldName = "MarketValueFC"
        Me.gvColMarketValueFC.Name = "gvColMarketValueFC"
        Me.gvColMarketValueFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", "{0:n2}")})
        Me.gvColMarketValueFC.Visible = True
        Me.gvColMarketValueFC.VisibleIndex = 15
        '
        'gvColMarketValueSC
        '
        Me.gvColMarketValueSC.Caption = "Market Value SC"
        Me.gvColMarketValueSC.DisplayFormat.FormatString = "{0:n2}"
        Me.gvColMarketValueSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMarketValueSC.FieldName = "MarketValueSC"
        Me.gvColMarketValueSC.Name = "gvColMarketValueSC"
        Me.gvColMarketValueSC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueSC", "{0:n2}")})
        Me.gvColMarketValueSC.Visible = True
        Me.gvColMarketValueSC.VisibleIndex = 16
        '
        'gvColERate
        '
        Me.gvColERate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColERate.AppearanceCell.Options.UseBackColor = True
        Me.gvColERate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColERate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColERate.Caption = "gvColERate"
        Me.gvColERate.FieldName = "ERate"
        Me.gvColERate.Name = "gvColERate"
        Me.gvColERate.Visible = True
        Me.gvColERate.VisibleIndex = 17
        '
        'gvColVeto
        '
        Me.gvColVeto.AppearanceCell.Options.UseTextOptions = True
        Me.gvColVeto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColVeto.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColVeto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColVeto.Caption = "gvColVeto"
        Me.gvColVeto.FieldName = "Veto"
        Me.gvColVeto.Name = "gvColVeto"
        Me.gvColVeto.OptionsColumn.AllowEdit = False
        Me.gvColVeto.Visible = True
        Me.gvColVeto.VisibleIndex = 18
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTradeDate.AppearanceCell.Options.UseBackColor = True
        Me.gvColTradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvColTradeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTradeDate.Caption = "gvColTradeDate"
        Me.gvColTradeDate.DisplayFormat.FormatString = "d"
        Me.gvColTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.MinWidth = 85
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 19
        Me.gvColTradeDate.Width = 85
        '
        'gvColSettleDate
        '
        Me.gvColSettleDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColSettleDate.AppearanceCell.Options.UseBackColor = True
        Me.gvColSettleDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvColSettleDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColSettleDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColSettleDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColSettleDate.Caption = "gvColSettleDate"
        Me.gvColSettleDate.DisplayFormat.FormatString = "d"
        Me.gvColSettleDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColSettleDate.FieldName = "SettleDate"
        Me.gvColSettleDate.MinWidth = 85
        Me.gvColSettleDate.Name = "gvColSettleDate"
        Me.gvColSettleDate.Visible = True
        Me.gvColSettleDate.VisibleIndex = 20
        Me.gvColSettleDate.Width = 85
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 144)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1032, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnNew.Text = "New"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.btnBreachLimit)
        Me.pFooter.Controls.Add(Me.btnSave)
        Me.pFooter.Controls.Add(Me.BtnBroker)
        Me.pFooter.Controls.Add(Me.btnBatchUpload)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 640)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(1042, 60)
        Me.pFooter.TabIndex = 2
        '
        'btnBreachLimit
        '
        Me.btnBreachLimit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBreachLimit.ImageOptions.Image = CType(resources.GetObject("btnBreachLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBreachLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBreachLimit.Location = New System.Drawing.Point(840, 2)
        Me.btnBreachLimit.Name = "btnBreachLimit"
        Me.btnBreachLimit.Size = New System.Drawing.Size(100, 56)
        Me.btnBreachLimit.TabIndex = 8
        Me.btnBreachLimit.Text = "btnBreachLimit"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(940, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 56)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "btnRsOrdSave"
        '
        'BtnBroker
        '
        Me.BtnBroker.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnBroker.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBroker.ImageOptions.Image = CType(resources.GetObject("BtnBroker.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBroker.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnBroker.Location = New System.Drawing.Point(102, 2)
        Me.BtnBroker.Name = "BtnBroker"
        Me.BtnBroker.Size = New System.Drawing.Size(100, 56)
        Me.BtnBroker.TabIndex = 6
        Me.BtnBroker.Text = "btnRsOrdSelectBroker"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(2, 2)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(100, 56)
        Me.btnBatchUpload.TabIndex = 5
        Me.btnBatchUpload.Text = "btnBatchUpload"
        Me.btnBatchUpload.Visible = False
        '
        'GrpStockInformation
        '
        Me.GrpStockInformation.Controls.Add(Me.TxtSectorName)
        Me.GrpStockInformation.Controls.Add(Me.lblSectorName)
        Me.GrpStockInformation.Controls.Add(Me.TxtSectorCode)
        Me.GrpStockInformation.Controls.Add(Me.lblSectorCode)
        Me.GrpStockInformation.Controls.Add(Me.TxtIssuerGrp)
        Me.GrpStockInformation.Controls.Add(Me.lblIssuerGrp)
        Me.GrpStockInformation.Controls.Add(Me.TxtIssuerCode)
        Me.GrpStockInformation.Controls.Add(Me.lblIssuerCode)
        Me.GrpStockInformation.Controls.Add(Me.TxtLastPrice)
        Me.GrpStockInformation.Controls.Add(Me.lblLastPrice)
        Me.GrpStockInformation.Controls.Add(Me.TxtExchange)
        Me.GrpStockInformation.Controls.Add(Me.lblExchange)
        Me.GrpStockInformation.Controls.Add(Me.TxtSecCurrency)
        Me.GrpStockInformation.Controls.Add(Me.lblSecCurrency)
        Me.GrpStockInformation.Controls.Add(Me.TxtSecName)
        Me.GrpStockInformation.Controls.Add(Me.lblSecName)
        Me.GrpStockInformation.Controls.Add(Me.TxtSecCode)
        Me.GrpStockInformation.Controls.Add(Me.picBuySell)
        Me.GrpStockInformation.Controls.Add(Me.lblSecCode)
        Me.GrpStockInformation.Dock = System.Windows.Forms.DockStyle.Right
        Me.GrpStockInformation.Location = New System.Drawing.Point(1042, 144)
        Me.GrpStockInformation.Name = "GrpStockInformation"
        Me.GrpStockInformation.Size = New System.Drawing.Size(324, 556)
        Me.GrpStockInformation.TabIndex = 3
        Me.GrpStockInformation.Text = "GrpStockInformation"
        '
        'TxtSectorName
        '
        Me.TxtSectorName.Location = New System.Drawing.Point(103, 307)
        Me.TxtSectorName.Name = "TxtSectorName"
        Me.TxtSectorName.Properties.AllowFocused = False
        Me.TxtSectorName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSectorName.Properties.Appearance.Options.UseFont = True
        Me.TxtSectorName.Properties.ReadOnly = True
        Me.TxtSectorName.Size = New System.Drawing.Size(208, 20)
        Me.TxtSectorName.TabIndex = 108
        '
        'lblSectorName
        '
        Me.lblSectorName.AutoSize = True
        Me.lblSectorName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSectorName.ForeColor = System.Drawing.Color.Black
        Me.lblSectorName.Location = New System.Drawing.Point(17, 310)
        Me.lblSectorName.Name = "lblSectorName"
        Me.lblSectorName.Size = New System.Drawing.Size(75, 13)
        Me.lblSectorName.TabIndex = 129
        Me.lblSectorName.Text = "lblSectorName"
        '
        'TxtSectorCode
        '
        Me.TxtSectorCode.Location = New System.Drawing.Point(103, 284)
        Me.TxtSectorCode.Name = "TxtSectorCode"
        Me.TxtSectorCode.Properties.AllowFocused = False
        Me.TxtSectorCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSectorCode.Properties.Appearance.Options.UseFont = True
        Me.TxtSectorCode.Properties.ReadOnly = True
        Me.TxtSectorCode.Size = New System.Drawing.Size(125, 20)
        Me.TxtSectorCode.TabIndex = 107
        '
        'lblSectorCode
        '
        Me.lblSectorCode.AutoSize = True
        Me.lblSectorCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSectorCode.ForeColor = System.Drawing.Color.Black
        Me.lblSectorCode.Location = New System.Drawing.Point(17, 287)
        Me.lblSectorCode.Name = "lblSectorCode"
        Me.lblSectorCode.Size = New System.Drawing.Size(73, 13)
        Me.lblSectorCode.TabIndex = 127
        Me.lblSectorCode.Text = "lblSectorCode"
        '
        'TxtIssuerGrp
        '
        Me.TxtIssuerGrp.Location = New System.Drawing.Point(103, 261)
        Me.TxtIssuerGrp.Name = "TxtIssuerGrp"
        Me.TxtIssuerGrp.Properties.AllowFocused = False
        Me.TxtIssuerGrp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIssuerGrp.Properties.Appearance.Options.UseFont = True
        Me.TxtIssuerGrp.Properties.ReadOnly = True
        Me.TxtIssuerGrp.Size = New System.Drawing.Size(125, 20)
        Me.TxtIssuerGrp.TabIndex = 106
        '
        'lblIssuerGrp
        '
        Me.lblIssuerGrp.AutoSize = True
        Me.lblIssuerGrp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIssuerGrp.ForeColor = System.Drawing.Color.Black
        Me.lblIssuerGrp.Location = New System.Drawing.Point(17, 264)
        Me.lblIssuerGrp.Name = "lblIssuerGrp"
        Me.lblIssuerGrp.Size = New System.Drawing.Size(64, 13)
        Me.lblIssuerGrp.TabIndex = 125
        Me.lblIssuerGrp.Text = "lblIssuerGrp"
        '
        'TxtIssuerCode
        '
        Me.TxtIssuerCode.Location = New System.Drawing.Point(103, 238)
        Me.TxtIssuerCode.Name = "TxtIssuerCode"
        Me.TxtIssuerCode.Properties.AllowFocused = False
        Me.TxtIssuerCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIssuerCode.Properties.Appearance.Options.UseFont = True
        Me.TxtIssuerCode.Properties.ReadOnly = True
        Me.TxtIssuerCode.Size = New System.Drawing.Size(125, 20)
        Me.TxtIssuerCode.TabIndex = 105
        '
        'lblIssuerCode
        '
        Me.lblIssuerCode.AutoSize = True
        Me.lblIssuerCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIssuerCode.ForeColor = System.Drawing.Color.Black
        Me.lblIssuerCode.Location = New System.Drawing.Point(17, 241)
        Me.lblIssuerCode.Name = "lblIssuerCode"
        Me.lblIssuerCode.Size = New System.Drawing.Size(72, 13)
        Me.lblIssuerCode.TabIndex = 123
        Me.lblIssuerCode.Text = "lblIssuerCode"
        '
        'TxtLastPrice
        '
        Me.TxtLastPrice.Location = New System.Drawing.Point(103, 215)
        Me.TxtLastPrice.Name = "TxtLastPrice"
        Me.TxtLastPrice.Properties.AllowFocused = False
        Me.TxtLastPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLastPrice.Properties.Appearance.Options.UseFont = True
        Me.TxtLastPrice.Properties.ReadOnly = True
        Me.TxtLastPrice.Size = New System.Drawing.Size(125, 20)
        Me.TxtLastPrice.TabIndex = 104
        '
        'lblLastPrice
        '
        Me.lblLastPrice.AutoSize = True
        Me.lblLastPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastPrice.ForeColor = System.Drawing.Color.Black
        Me.lblLastPrice.Location = New System.Drawing.Point(17, 218)
        Me.lblLastPrice.Name = "lblLastPrice"
        Me.lblLastPrice.Size = New System.Drawing.Size(60, 13)
        Me.lblLastPrice.TabIndex = 121
        Me.lblLastPrice.Text = "lblLastPrice"
        '
        'TxtExchange
        '
        Me.TxtExchange.Location = New System.Drawing.Point(103, 192)
        Me.TxtExchange.Name = "TxtExchange"
        Me.TxtExchange.Properties.AllowFocused = False
        Me.TxtExchange.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExchange.Properties.Appearance.Options.UseFont = True
        Me.TxtExchange.Properties.ReadOnly = True
        Me.TxtExchange.Size = New System.Drawing.Size(125, 20)
        Me.TxtExchange.TabIndex = 103
        '
        'lblExchange
        '
        Me.lblExchange.AutoSize = True
        Me.lblExchange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExchange.ForeColor = System.Drawing.Color.Black
        Me.lblExchange.Location = New System.Drawing.Point(17, 195)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(64, 13)
        Me.lblExchange.TabIndex = 119
        Me.lblExchange.Text = "lblExchange"
        '
        'TxtSecCurrency
        '
        Me.TxtSecCurrency.Location = New System.Drawing.Point(103, 169)
        Me.TxtSecCurrency.Name = "TxtSecCurrency"
        Me.TxtSecCurrency.Properties.AllowFocused = False
        Me.TxtSecCurrency.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecCurrency.Properties.Appearance.Options.UseFont = True
        Me.TxtSecCurrency.Properties.ReadOnly = True
        Me.TxtSecCurrency.Size = New System.Drawing.Size(125, 20)
        Me.TxtSecCurrency.TabIndex = 102
        '
        'lblSecCurrency
        '
        Me.lblSecCurrency.AutoSize = True
        Me.lblSecCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecCurrency.ForeColor = System.Drawing.Color.Black
        Me.lblSecCurrency.Location = New System.Drawing.Point(17, 172)
        Me.lblSecCurrency.Name = "lblSecCurrency"
        Me.lblSecCurrency.Size = New System.Drawing.Size(78, 13)
        Me.lblSecCurrency.TabIndex = 117
        Me.lblSecCurrency.Text = "lblSecCurrency"
        '
        'TxtSecName
        '
        Me.TxtSecName.Location = New System.Drawing.Point(103, 145)
        Me.TxtSecName.Name = "TxtSecName"
        Me.TxtSecName.Properties.AllowFocused = False
        Me.TxtSecName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecName.Properties.Appearance.Options.UseFont = True
        Me.TxtSecName.Properties.ReadOnly = True
        Me.TxtSecName.Size = New System.Drawing.Size(208, 20)
        Me.TxtSecName.TabIndex = 101
        '
        'lblSecName
        '
        Me.lblSecName.AutoSize = True
        Me.lblSecName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecName.ForeColor = System.Drawing.Color.Black
        Me.lblSecName.Location = New System.Drawing.Point(17, 148)
        Me.lblSecName.Name = "lblSecName"
        Me.lblSecName.Size = New System.Drawing.Size(61, 13)
        Me.lblSecName.TabIndex = 115
        Me.lblSecName.Text = "lblSecName"
        '
        'TxtSecCode
        '
        Me.TxtSecCode.Location = New System.Drawing.Point(103, 121)
        Me.TxtSecCode.Name = "TxtSecCode"
        Me.TxtSecCode.Properties.AllowFocused = False
        Me.TxtSecCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecCode.Properties.Appearance.Options.UseFont = True
        Me.TxtSecCode.Properties.ReadOnly = True
        Me.TxtSecCode.Size = New System.Drawing.Size(125, 20)
        Me.TxtSecCode.TabIndex = 100
        '
        'picBuySell
        '
        Me.picBuySell.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Char_Default
        Me.picBuySell.Location = New System.Drawing.Point(20, 34)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(75, 75)
        Me.picBuySell.TabIndex = 113
        Me.picBuySell.TabStop = False
        '
        'lblSecCode
        '
        Me.lblSecCode.AutoSize = True
        Me.lblSecCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecCode.ForeColor = System.Drawing.Color.Black
        Me.lblSecCode.Location = New System.Drawing.Point(17, 124)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(59, 13)
        Me.lblSecCode.TabIndex = 112
        Me.lblSecCode.Text = "lblSecCode"
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SplitterControl1.Location = New System.Drawing.Point(1032, 144)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(10, 496)
        Me.SplitterControl1.TabIndex = 4
        Me.SplitterControl1.TabStop = False
        '
        'dvpFundCode
        '
        Me.dvpFundCode.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRSOrderSingleFund
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridOrder)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.GrpStockInformation)
        Me.Controls.Add(Me.GrpFundInformation)
        Me.Name = "UcRSOrderSingleFund"
        Me.Size = New System.Drawing.Size(1366, 700)
        CType(Me.CmbBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFundInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFundInformation.ResumeLayout(False)
        Me.GrpFundInformation.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TxtDailyTranLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFundCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFundValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFundName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpStockInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStockInformation.ResumeLayout(False)
        Me.GrpStockInformation.PerformLayout()
        CType(Me.TxtSectorName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSectorCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIssuerGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIssuerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
