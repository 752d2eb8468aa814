Partial Class UcRSOrderData
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSOrderData))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpStock = New DevExpress.XtraEditors.GroupControl()
        Me.PnDailyPurchaseThreshold = New DevExpress.XtraEditors.PanelControl()
        Me.LblNPTAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPLAmt = New DevExpress.XtraEditors.LabelControl()
        Me.LblNPT = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPL = New DevExpress.XtraEditors.LabelControl()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnIncreaseLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnToBloomberg = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbStock = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.GridOrder = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUpdatedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBuySell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtOrderPrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvColOrderQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtOrderQty = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvColOrderQtyDisplay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtAlloPrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvColAlloQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TxtAlloQty = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GvColAlloQtyDisplay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColERate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderBreachID = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStock.SuspendLayout()
        CType(Me.PnDailyPurchaseThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnDailyPurchaseThreshold.SuspendLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOrderPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOrderQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAlloPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAlloQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColUploaded
        '
        Me.GvColUploaded.Caption = "GvColUploaded"
        Me.GvColUploaded.FieldName = "Uploaded"
        Me.GvColUploaded.Name = "GvColUploaded"
        '
        'GvColStatus
        '
        Me.GvColStatus.Caption = "GvColStatus"
        Me.GvColStatus.FieldName = "Status"
        Me.GvColStatus.ImageOptions.Alignment = System.Drawing.StringAlignment.Far
        Me.GvColStatus.ImageOptions.Image = CType(resources.GetObject("GvColStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.GvColStatus.Name = "GvColStatus"
        Me.GvColStatus.OptionsColumn.AllowEdit = False
        Me.GvColStatus.Visible = True
        Me.GvColStatus.VisibleIndex = 19
        Me.GvColStatus.Width = 200
        '
        'GrpStock
        '
        Me.GrpStock.Controls.Add(Me.PnDailyPurchaseThreshold)
        Me.GrpStock.Controls.Add(Me.PnButton)
        Me.GrpStock.Controls.Add(Me.CmbStock)
        Me.GrpStock.Controls.Add(Me.LblStockName)
        Me.GrpStock.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpStock.Location = New System.Drawing.Point(0, 0)
        Me.GrpStock.Name = "GrpStock"
        Me.GrpStock.Size = New System.Drawing.Size(1080, 80)
        Me.GrpStock.TabIndex = 0
        Me.GrpStock.Text = "GrpStock"
        '
        'PnDailyPurchaseThreshold
        '
        Me.PnDailyPurchaseThreshold.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblNPTAmt)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblCPLAmt)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblNPT)
        Me.PnDailyPurchaseThreshold.Controls.Add(Me.LblCPL)
        Me.PnDailyPurchaseThreshold.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnDailyPurchaseThreshold.Location = New System.Drawing.Point(385, 23)
        Me.PnDailyPurchaseThreshold.Name = "PnDailyPurchaseThreshold"
        Me.PnDailyPurchaseThreshold.Size = New System.Drawing.Size(369, 55)
        Me.PnDailyPurchaseThreshold.TabIndex = 108
        '
        'LblNPTAmt
        '
        Me.LblNPTAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblNPTAmt.Appearance.Options.UseForeColor = True
        Me.LblNPTAmt.Location = New System.Drawing.Point(167, 32)
        Me.LblNPTAmt.Name = "LblNPTAmt"
        Me.LblNPTAmt.Size = New System.Drawing.Size(51, 13)
        Me.LblNPTAmt.TabIndex = 17
        Me.LblNPTAmt.Text = "LblNPTAmt"
        Me.LblNPTAmt.Visible = False
        '
        'LblCPLAmt
        '
        Me.LblCPLAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblCPLAmt.Appearance.Options.UseForeColor = True
        Me.LblCPLAmt.Location = New System.Drawing.Point(167, 11)
        Me.LblCPLAmt.Name = "LblCPLAmt"
        Me.LblCPLAmt.Size = New System.Drawing.Size(50, 13)
        Me.LblCPLAmt.TabIndex = 16
        Me.LblCPLAmt.Text = "LblCPLAmt"
        Me.LblCPLAmt.Visible = False
        '
        'LblNPT
        '
        Me.LblNPT.Location = New System.Drawing.Point(18, 32)
        Me.LblNPT.Name = "LblNPT"
        Me.LblNPT.Size = New System.Drawing.Size(32, 13)
        Me.LblNPT.TabIndex = 15
        Me.LblNPT.Text = "LblNPT"
        Me.LblNPT.Visible = False
        '
        'LblCPL
        '
        Me.LblCPL.Location = New System.Drawing.Point(18, 11)
        Me.LblCPL.Name = "LblCPL"
        Me.LblCPL.Size = New System.Drawing.Size(31, 13)
        Me.LblCPL.TabIndex = 14
        Me.LblCPL.Text = "LblCPL"
        Me.LblCPL.Visible = False
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnRefresh)
        Me.PnButton.Controls.Add(Me.BtnIncreaseLimit)
        Me.PnButton.Controls.Add(Me.BtnExcel)
        Me.PnButton.Controls.Add(Me.BtnToBloomberg)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(754, 23)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(324, 55)
        Me.PnButton.TabIndex = 21
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("BtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnRefresh.Location = New System.Drawing.Point(4, 0)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(40, 55)
        Me.BtnRefresh.TabIndex = 1
        '
        'BtnIncreaseLimit
        '
        Me.BtnIncreaseLimit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnIncreaseLimit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnIncreaseLimit.ImageOptions.Image = CType(resources.GetObject("BtnIncreaseLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIncreaseLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnIncreaseLimit.Location = New System.Drawing.Point(44, 0)
        Me.BtnIncreaseLimit.Name = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Size = New System.Drawing.Size(80, 55)
        Me.BtnIncreaseLimit.TabIndex = 2
        Me.BtnIncreaseLimit.Text = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Visible = False
        '
        'BtnExcel
        '
        Me.BtnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnExcel.ImageOptions.Image = CType(resources.GetObject("BtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnExcel.Location = New System.Drawing.Point(124, 0)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(100, 55)
        Me.BtnExcel.TabIndex = 2
        Me.BtnExcel.Text = "BtnExcel"
        '
        'BtnToBloomberg
        '
        Me.BtnToBloomberg.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnToBloomberg.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnToBloomberg.ImageOptions.SvgImage = CType(resources.GetObject("BtnToBloomberg.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnToBloomberg.Location = New System.Drawing.Point(224, 0)
        Me.BtnToBloomberg.Name = "BtnToBloomberg"
        Me.BtnToBloomberg.Size = New System.Drawing.Size(100, 55)
        Me.BtnToBloomberg.TabIndex = 3
        Me.BtnToBloomberg.Text = "BtnToBloomberg"
        Me.BtnToBloomberg.Visible = False
        '
        'CmbStock
        '
        Me.CmbStock.Location = New System.Drawing.Point(105, 33)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "List All"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbStock.Properties.DropDownRows = 8
        Me.CmbStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStock.Properties.HotTrackItems = False
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.PopupFormMinSize = New System.Drawing.Size(300, 0)
        Me.CmbStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStock.Size = New System.Drawing.Size(150, 20)
        Me.CmbStock.TabIndex = 0
        '
        'LblStockName
        '
        Me.LblStockName.Location = New System.Drawing.Point(21, 36)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(66, 13)
        Me.LblStockName.TabIndex = 10
        Me.LblStockName.Text = "LblStockName"
        '
        'GridOrder
        '
        Me.GridOrder.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder.Location = New System.Drawing.Point(0, 80)
        Me.GridOrder.MainView = Me.GridView
        Me.GridOrder.Name = "GridOrder"
        Me.GridOrder.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TxtOrderPrice, Me.TxtOrderQty, Me.TxtAlloPrice, Me.TxtAlloQty})
        Me.GridOrder.Size = New System.Drawing.Size(1080, 560)
        Me.GridOrder.TabIndex = 1
        Me.GridOrder.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColDealer, Me.GvColUpdatedBy, Me.GvColFundCode, Me.GvColFundName, Me.GvColStockCode, Me.GvColStockName, Me.GvColBroker, Me.GvColTrnCode, Me.GvColBuySell, Me.GvColTradeDate, Me.GvColSettleDate, Me.GvColOrderPrice, Me.GvColOrderQty, Me.GvColOrderQtyDisplay, Me.GvColAlloPrice, Me.GvColAlloQty, Me.GvColAlloQtyDisplay, Me.GvColNetProceed, Me.GvColRemark, Me.GvColOrderID, Me.GvColCPCode, Me.GvColERate, Me.GvColCurrentHolding, Me.GvColOrderBreachID, Me.GvColStatus, Me.GvColUploaded})
        GridFormatRule1.Column = Me.GvColUploaded
        GridFormatRule1.ColumnApplyTo = Me.GvColStatus
        GridFormatRule1.Name = "StatusBackColorGreen"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "F"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColUploaded
        GridFormatRule2.ColumnApplyTo = Me.GvColStatus
        GridFormatRule2.Name = "StatusBackColorYellow1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.Yellow
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "OB"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.GvColUploaded
        GridFormatRule3.ColumnApplyTo = Me.GvColStatus
        GridFormatRule3.Name = "StatusBackColorYellow2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Yellow
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "AB"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.GvColUploaded
        GridFormatRule4.ColumnApplyTo = Me.GvColStatus
        GridFormatRule4.Name = "StatusBackColorYellow3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.Yellow
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "OK"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.GridView.FormatRules.Add(GridFormatRule1)
        Me.GridView.FormatRules.Add(GridFormatRule2)
        Me.GridView.FormatRules.Add(GridFormatRule3)
        Me.GridView.FormatRules.Add(GridFormatRule4)
        Me.GridView.GridControl = Me.GridOrder
        Me.GridView.GroupCount = 1
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderQty", Me.GvColOrderQty, "{0:N2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AlloQty", Me.GvColAlloQty, "{0:N2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", Me.GvColNetProceed, "{0:N2}")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColBroker, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColDealer
        '
        Me.GvColDealer.Caption = "GvColDealer"
        Me.GvColDealer.FieldName = "DealerKeyInBy"
        Me.GvColDealer.Name = "GvColDealer"
        Me.GvColDealer.OptionsColumn.AllowEdit = False
        Me.GvColDealer.Visible = True
        Me.GvColDealer.VisibleIndex = 0
        '
        'GvColUpdatedBy
        '
        Me.GvColUpdatedBy.Caption = "GvColUpdatedBy"
        Me.GvColUpdatedBy.FieldName = "KeyInBy"
        Me.GvColUpdatedBy.Name = "GvColUpdatedBy"
        Me.GvColUpdatedBy.OptionsColumn.AllowEdit = False
        Me.GvColUpdatedBy.Visible = True
        Me.GvColUpdatedBy.VisibleIndex = 1
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 2
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "GvColFundName"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.MinWidth = 150
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.OptionsColumn.AllowEdit = False
        Me.GvColFundName.Visible = True
        Me.GvColFundName.VisibleIndex = 3
        Me.GvColFundName.Width = 150
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.OptionsColumn.AllowEdit = False
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 4
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "GvColStockName"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.OptionsColumn.AllowEdit = False
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 5
        '
        'GvColBroker
        '
        Me.GvColBroker.Caption = "GvColBroker"
        Me.GvColBroker.FieldName = "CPName"
        Me.GvColBroker.Name = "GvColBroker"
        Me.GvColBroker.OptionsColumn.AllowEdit = False
        Me.GvColBroker.Visible = True
        Me.GvColBroker.VisibleIndex = 6
        Me.GvColBroker.Width = 77
        '
        'GvColTrnCode
        '
        Me.GvColTrnCode.AppearanceCell.Options.UseTextOptions = True
        Me.GvColTrnCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColTrnCode.Caption = "GvColTrnCode"
        Me.GvColTrnCode.FieldName = "qTrnCode"
        Me.GvColTrnCode.Name = "GvColTrnCode"
        Me.GvColTrnCode.OptionsColumn.AllowEdit = False
        Me.GvColTrnCode.Visible = True
        Me.GvColTrnCode.VisibleIndex = 13
        '
        'GvColBuySell
        '
        Me.GvColBuySell.AppearanceCell.Options.UseTextOptions = True
        Me.GvColBuySell.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColBuySell.Caption = "GvColBuySell"
        Me.GvColBuySell.FieldName = "BuySell"
        Me.GvColBuySell.Name = "GvColBuySell"
        Me.GvColBuySell.OptionsColumn.AllowEdit = False
        Me.GvColBuySell.Visible = True
        Me.GvColBuySell.VisibleIndex = 12
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "GvColTradeDate"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.OptionsColumn.AllowEdit = False
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 7
        '
        'GvColSettleDate
        '
        Me.GvColSettleDate.Caption = "GvColSettleDate"
        Me.GvColSettleDate.FieldName = "SettleDate"
        Me.GvColSettleDate.Name = "GvColSettleDate"
        Me.GvColSettleDate.OptionsColumn.AllowEdit = False
        Me.GvColSettleDate.Visible = True
        Me.GvColSettleDate.VisibleIndex = 8
        '
        'GvColOrderPrice
        '
        Me.GvColOrderPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColOrderPrice.AppearanceCell.Options.UseBackColor = True
        Me.GvColOrderPrice.Caption = "GvColOrderPrice"
        Me.GvColOrderPrice.ColumnEdit = Me.TxtOrderPrice
        Me.GvColOrderPrice.DisplayFormat.FormatString = "f6"
        Me.GvColOrderPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderPrice.FieldName = "OrderPrice"
        Me.GvColOrderPrice.MinWidth = 75
        Me.GvColOrderPrice.Name = "GvColOrderPrice"
        Me.GvColOrderPrice.Visible = True
        Me.GvColOrderPrice.VisibleIndex = 9
        '
        'TxtOrderPrice
        '
        Me.TxtOrderPrice.AutoHeight = False
        Me.TxtOrderPrice.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOrderPrice.Name = "TxtOrderPrice"
        '
        'GvColOrderQty
        '
        Me.GvColOrderQty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColOrderQty.AppearanceCell.Options.UseBackColor = True
        Me.GvColOrderQty.Caption = "GvColOrderQty"
        Me.GvColOrderQty.ColumnEdit = Me.TxtOrderQty
        Me.GvColOrderQty.DisplayFormat.FormatString = "n"
        Me.GvColOrderQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderQty.FieldName = "OrderQty"
        Me.GvColOrderQty.MinWidth = 100
        Me.GvColOrderQty.Name = "GvColOrderQty"
        Me.GvColOrderQty.Visible = True
        Me.GvColOrderQty.VisibleIndex = 11
        Me.GvColOrderQty.Width = 100
        '
        'TxtOrderQty
        '
        Me.TxtOrderQty.AutoHeight = False
        Me.TxtOrderQty.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOrderQty.Name = "TxtOrderQty"
        '
        'GvColOrderQtyDisplay
        '
        Me.GvColOrderQtyDisplay.Caption = "GvColOrderQtyDisplay"
        Me.GvColOrderQtyDisplay.DisplayFormat.FormatString = "n"
        Me.GvColOrderQtyDisplay.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderQtyDisplay.FieldName = "OrderQtyDisplay"
        Me.GvColOrderQtyDisplay.Name = "GvColOrderQtyDisplay"
        Me.GvColOrderQtyDisplay.OptionsColumn.AllowEdit = False
        Me.GvColOrderQtyDisplay.Visible = True
        Me.GvColOrderQtyDisplay.VisibleIndex = 10
        Me.GvColOrderQtyDisplay.Width = 100
        '
        'GvColAlloPrice
        '
        Me.GvColAlloPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColAlloPrice.AppearanceCell.Options.UseBackColor = True
        Me.GvColAlloPrice.Caption = "GvColAlloPrice"
        Me.GvColAlloPrice.ColumnEdit = Me.TxtAlloPrice
        Me.GvColAlloPrice.DisplayFormat.FormatString = "f6"
        Me.GvColAlloPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloPrice.FieldName = "AlloPrice"
        Me.GvColAlloPrice.MinWidth = 75
        Me.GvColAlloPrice.Name = "GvColAlloPrice"
        Me.GvColAlloPrice.Visible = True
        Me.GvColAlloPrice.VisibleIndex = 14
        '
        'TxtAlloPrice
        '
        Me.TxtAlloPrice.AutoHeight = False
        Me.TxtAlloPrice.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAlloPrice.Name = "TxtAlloPrice"
        '
        'GvColAlloQty
        '
        Me.GvColAlloQty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColAlloQty.AppearanceCell.Options.UseBackColor = True
        Me.GvColAlloQty.Caption = "GvColAlloQty"
        Me.GvColAlloQty.ColumnEdit = Me.TxtAlloQty
        Me.GvColAlloQty.DisplayFormat.FormatString = "n"
        Me.GvColAlloQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloQty.FieldName = "AlloQty"
        Me.GvColAlloQty.MinWidth = 100
        Me.GvColAlloQty.Name = "GvColAlloQty"
        Me.GvColAlloQty.Visible = True
        Me.GvColAlloQty.VisibleIndex = 16
        Me.GvColAlloQty.Width = 100
        '
        'TxtAlloQty
        '
        Me.TxtAlloQty.AutoHeight = False
        Me.TxtAlloQty.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAlloQty.Name = "TxtAlloQty"
        '
        'GvColAlloQtyDisplay
        '
        Me.GvColAlloQtyDisplay.Caption = "GvColAlloQtyDisplay"
        Me.GvColAlloQtyDisplay.DisplayFormat.FormatString = "n"
        Me.GvColAlloQtyDisplay.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloQtyDisplay.FieldName = "AlloQtyDisplay"
        Me.GvColAlloQtyDisplay.Name = "GvColAlloQtyDisplay"
        Me.GvColAlloQtyDisplay.OptionsColumn.AllowEdit = False
        Me.GvColAlloQtyDisplay.Visible = True
        Me.GvColAlloQtyDisplay.VisibleIndex = 15
        Me.GvColAlloQtyDisplay.Width = 100
        '
        'GvColNetProceed
        '
        Me.GvColNetProceed.Caption = "GvColNetProceed"
        Me.GvColNetProceed.DisplayFormat.FormatString = "n"
        Me.GvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceed.FieldName = "NetProceed"
        Me.GvColNetProceed.MinWidth = 100
        Me.GvColNetProceed.Name = "GvColNetProceed"
        Me.GvColNetProceed.OptionsColumn.AllowEdit = False
        Me.GvColNetProceed.Visible = True
        Me.GvColNetProceed.VisibleIndex = 17
        Me.GvColNetProceed.Width = 100
        '
        'GvColRemark
        '
        Me.GvColRemark.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColRemark.AppearanceCell.Options.UseBackColor = True
        Me.GvColRemark.Caption = "GvColRemark"
        Me.GvColRemark.FieldName = "Remark"
        Me.GvColRemark.MinWidth = 100
        Me.GvColRemark.Name = "GvColRemark"
        Me.GvColRemark.Visible = True
        Me.GvColRemark.VisibleIndex = 18
        Me.GvColRemark.Width = 150
        '
        'GvColOrderID
        '
        Me.GvColOrderID.Caption = "GvColOrderID"
        Me.GvColOrderID.FieldName = "qOrderID"
        Me.GvColOrderID.Name = "GvColOrderID"
        '
        'GvColCPCode
        '
        Me.GvColCPCode.Caption = "GvColCPCode"
        Me.GvColCPCode.FieldName = "qCPCode"
        Me.GvColCPCode.Name = "GvColCPCode"
        '
        'GvColERate
        '
        Me.GvColERate.Caption = "GvColERate"
        Me.GvColERate.FieldName = "ExchgRateSF"
        Me.GvColERate.Name = "GvColERate"
        '
        'GvColCurrentHolding
        '
        Me.GvColCurrentHolding.Caption = "GvColCurrentHolding"
        Me.GvColCurrentHolding.FieldName = "CurrentHolding"
        Me.GvColCurrentHolding.Name = "GvColCurrentHolding"
        '
        'GvColOrderBreachID
        '
        Me.GvColOrderBreachID.Caption = "GvColOrderBreachID"
        Me.GvColOrderBreachID.FieldName = "qOrderBreachID"
        Me.GvColOrderBreachID.Name = "GvColOrderBreachID"
        '
        'UcRSOrderData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridOrder)
        Me.Controls.Add(Me.GrpStock)
        Me.Name = "UcRSOrderData"
        Me.Size = New System.Drawing.Size(1080, 640)
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStock.ResumeLayout(False)
        Me.GrpStock.PerformLayout()
        CType(Me.PnDailyPurchaseThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnDailyPurchaseThreshold.ResumeLayout(False)
        Me.PnDailyPurchaseThreshold.PerformLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOrderPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOrderQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAlloPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAlloQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
