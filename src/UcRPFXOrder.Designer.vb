Partial Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    '<summary> 
    ' Required method for Designer support - do not modify 
    ' the contents of this method with the code editor.
    '</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GcProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcHeaderFX = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GcFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GcRetailAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcRetailSettledAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcRetailExRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcClientRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcClientType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbRepresentative = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GcInstructionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCurOrdID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.gcRelatedInfo = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.txtTreasuryDealer = New DevExpress.XtraEditors.TextEdit()
        Me.lblTreasuryDealer = New DevExpress.XtraEditors.LabelControl()
        Me.txtGroupID = New DevExpress.XtraEditors.TextEdit()
        Me.lblDealNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtDealer = New DevExpress.XtraEditors.TextEdit()
        Me.lblDealer = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtCshCP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCurr = New DevExpress.XtraEditors.TextEdit()
        Me.txtCurr1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurr2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.gcOrderInfo = New DevExpress.XtraEditors.GroupControl()
        Me.pcExRate = New DevExpress.XtraEditors.PanelControl()
        Me.lblExchRate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcWSRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbSettCurr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSettleType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCurr2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCurr1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblBankBuySell = New DevExpress.XtraEditors.LabelControl()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSpotDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrPair = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTranType2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTranType1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pcWSAmt = New DevExpress.XtraEditors.PanelControl()
        Me.CalcWSAmt1 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcWSAmt2 = New DevExpress.XtraEditors.CalcEdit()
        Me.lblWSAmt = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInstruction = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpFXOrder = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFXOrderWS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GcHeaderFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcHeaderFX.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcRelatedInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcRelatedInfo.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.txtTreasuryDealer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDealer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtCshCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOrderInfo.SuspendLayout()
        CType(Me.pcExRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcExRate.SuspendLayout()
        CType(Me.CalcWSRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettleType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcWSAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcWSAmt.SuspendLayout()
        CType(Me.CalcWSAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.dvpFXOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFXOrderWS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcProfit
        '
        Me.GcProfit.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcProfit.AppearanceCell.Options.UseBackColor = True
        Me.GcProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcProfit.AppearanceHeader.Options.UseFont = True
        Me.GcProfit.Caption = "GcProfit"
        Me.GcProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcProfit.FieldName = "WSProfit"
        Me.GcProfit.MinWidth = 100
        Me.GcProfit.Name = "GcProfit"
        Me.GcProfit.OptionsColumn.AllowEdit = False
        Me.GcProfit.OptionsColumn.FixedWidth = True
        Me.GcProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n}")})
        Me.GcProfit.Visible = True
        Me.GcProfit.VisibleIndex = 5
        '
        'GcHeaderFX
        '
        Me.GcHeaderFX.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcHeaderFX.AppearanceCaption.Options.UseFont = True
        Me.GcHeaderFX.Controls.Add(Me.XtraScrollableControl1)
        Me.GcHeaderFX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcHeaderFX.Location = New System.Drawing.Point(0, 0)
        Me.GcHeaderFX.Name = "GcHeaderFX"
        Me.GcHeaderFX.Size = New System.Drawing.Size(1176, 557)
        Me.GcHeaderFX.TabIndex = 49
        Me.GcHeaderFX.Text = "GcHeaderFX"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl8)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl4)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1172, 532)
        Me.XtraScrollableControl1.TabIndex = 53
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.GridControl1)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl8.Location = New System.Drawing.Point(0, 267)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1172, 265)
        Me.PanelControl8.TabIndex = 54
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.cmbRepresentative, Me.cmbFundCode, Me.RepositoryItemCalcEdit3})
        Me.GridControl1.Size = New System.Drawing.Size(1172, 265)
        Me.GridControl1.TabIndex = 15
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.LightCyan
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcFund, Me.GcRetailAmt, Me.GcRetailSettledAmt, Me.GcRetailExRate, Me.GcProfit, Me.GcRemarks, Me.GcClientRegion, Me.GcClientType, Me.GcPCM, Me.GcInstructionID, Me.GcCurOrdID})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.White
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BuyAmt", Me.GcRetailAmt, "")})
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsBehavior.ImmediateUpdateRowPosition = False
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = CType(2, DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode)
        Me.GridView1.OptionsView.BestFitMaxRowCount = 1
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.GroupFooterShowMode = CType(0, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GcFund, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GcFund
        '
        Me.GcFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcFund.AppearanceHeader.Options.UseFont = True
        Me.GcFund.Caption = "GcFund"
        Me.GcFund.ColumnEdit = Me.cmbFundCode
        Me.GcFund.FieldName = "qFundCode"
        Me.GcFund.MinWidth = 100
        Me.GcFund.Name = "GcFund"
        Me.GcFund.OptionsColumn.FixedWidth = True
        Me.GcFund.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GcFund.Visible = True
        Me.GcFund.VisibleIndex = 1
        Me.GcFund.Width = 100
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        '
        'GcRetailAmt
        '
        Me.GcRetailAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcRetailAmt.AppearanceCell.Options.UseBackColor = True
        Me.GcRetailAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRetailAmt.AppearanceHeader.Options.UseFont = True
        Me.GcRetailAmt.Caption = "GcRetailAmt"
        Me.GcRetailAmt.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.GcRetailAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcRetailAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcRetailAmt.FieldName = "BuyAmt"
        Me.GcRetailAmt.MinWidth = 120
        Me.GcRetailAmt.Name = "GcRetailAmt"
        Me.GcRetailAmt.OptionsColumn.FixedWidth = True
        Me.GcRetailAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BuyAmt", "Total = {0:n}")})
        Me.GcRetailAmt.Visible = True
        Me.GcRetailAmt.VisibleIndex = 2
        Me.GcRetailAmt.Width = 125
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GcRetailSettledAmt
        '
        Me.GcRetailSettledAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRetailSettledAmt.AppearanceHeader.Options.UseFont = True
        Me.GcRetailSettledAmt.Caption = "GcRetailSettledAmt"
        Me.GcRetailSettledAmt.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.GcRetailSettledAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcRetailSettledAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcRetailSettledAmt.FieldName = "SellAmt"
        Me.GcRetailSettledAmt.MinWidth = 120
        Me.GcRetailSettledAmt.Name = "GcRetailSettledAmt"
        Me.GcRetailSettledAmt.OptionsColumn.FixedWidth = True
        Me.GcRetailSettledAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SellAmt", "Total = {0:n}")})
        Me.GcRetailSettledAmt.Visible = True
        Me.GcRetailSettledAmt.VisibleIndex = 4
        Me.GcRetailSettledAmt.Width = 140
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'GcRetailExRate
        '
        Me.GcRetailExRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcRetailExRate.AppearanceCell.Options.UseBackColor = True
        Me.GcRetailExRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRetailExRate.AppearanceHeader.Options.UseFont = True
        Me.GcRetailExRate.Caption = "GcRetailExRate"
        Me.GcRetailExRate.ColumnEdit = Me.RepositoryItemCalcEdit3
        Me.GcRetailExRate.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);-"
        Me.GcRetailExRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcRetailExRate.FieldName = "OrderExchgRateRetail"
        Me.GcRetailExRate.MinWidth = 100
        Me.GcRetailExRate.Name = "GcRetailExRate"
        Me.GcRetailExRate.OptionsColumn.FixedWidth = True
        Me.GcRetailExRate.Visible = True
        Me.GcRetailExRate.VisibleIndex = 3
        Me.GcRetailExRate.Width = 80
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'GcRemarks
        '
        Me.GcRemarks.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcRemarks.AppearanceCell.Options.UseBackColor = True
        Me.GcRemarks.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRemarks.AppearanceHeader.Options.UseFont = True
        Me.GcRemarks.Caption = "GcRemarks"
        Me.GcRemarks.FieldName = "Remarks"
        Me.GcRemarks.MinWidth = 80
        Me.GcRemarks.Name = "GcRemarks"
        Me.GcRemarks.OptionsColumn.FixedWidth = True
        Me.GcRemarks.Visible = True
        Me.GcRemarks.VisibleIndex = 6
        Me.GcRemarks.Width = 100
        '
        'GcClientRegion
        '
        Me.GcClientRegion.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcClientRegion.AppearanceCell.Options.UseBackColor = True
        Me.GcClientRegion.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcClientRegion.AppearanceHeader.Options.UseFont = True
        Me.GcClientRegion.Caption = "GcClientRegion"
        Me.GcClientRegion.FieldName = "ClientRegion"
        Me.GcClientRegion.MinWidth = 100
        Me.GcClientRegion.Name = "GcClientRegion"
        Me.GcClientRegion.OptionsColumn.AllowEdit = False
        Me.GcClientRegion.OptionsColumn.FixedWidth = True
        Me.GcClientRegion.OptionsColumn.ReadOnly = True
        Me.GcClientRegion.Visible = True
        Me.GcClientRegion.VisibleIndex = 7
        Me.GcClientRegion.Width = 100
        '
        'GcClientType
        '
        Me.GcClientType.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcClientType.AppearanceCell.Options.UseBackColor = True
        Me.GcClientType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcClientType.AppearanceHeader.Options.UseFont = True
        Me.GcClientType.Caption = "GcClientType"
        Me.GcClientType.FieldName = "ClientType"
        Me.GcClientType.MinWidth = 100
        Me.GcClientType.Name = "GcClientType"
        Me.GcClientType.OptionsColumn.AllowEdit = False
        Me.GcClientType.OptionsColumn.FixedWidth = True
        Me.GcClientType.OptionsColumn.ReadOnly = True
        Me.GcClientType.Visible = True
        Me.GcClientType.VisibleIndex = 8
        Me.GcClientType.Width = 100
        '
        'GcPCM
        '
        Me.GcPCM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcPCM.AppearanceHeader.Options.UseFont = True
        Me.GcPCM.Caption = "GcPCM"
        Me.GcPCM.ColumnEdit = Me.cmbRepresentative
        Me.GcPCM.FieldName = "qRepresentativeID"
        Me.GcPCM.MinWidth = 80
        Me.GcPCM.Name = "GcPCM"
        Me.GcPCM.OptionsColumn.FixedWidth = True
        Me.GcPCM.Visible = True
        Me.GcPCM.VisibleIndex = 0
        '
        'cmbRepresentative
        '
        Me.cmbRepresentative.AutoHeight = False
        Me.cmbRepresentative.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRepresentative.Name = "cmbRepresentative"
        Me.cmbRepresentative.NullText = ""
        '
        'GcInstructionID
        '
        Me.GcInstructionID.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcInstructionID.AppearanceCell.Options.UseBackColor = True
        Me.GcInstructionID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcInstructionID.AppearanceHeader.Options.UseFont = True
        Me.GcInstructionID.Caption = "GcInstructionID"
        Me.GcInstructionID.FieldName = "qInstructionID"
        Me.GcInstructionID.Name = "GcInstructionID"
        Me.GcInstructionID.OptionsColumn.AllowEdit = False
        Me.GcInstructionID.OptionsColumn.ReadOnly = True
        Me.GcInstructionID.Visible = True
        Me.GcInstructionID.VisibleIndex = 9
        Me.GcInstructionID.Width = 100
        '
        'GcCurOrdID
        '
        Me.GcCurOrdID.Caption = "GcCurOrdID"
        Me.GcCurOrdID.FieldName = "qCurTrnID"
        Me.GcCurOrdID.Name = "GcCurOrdID"
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Fund"
        Me.GridColumn14.FieldName = "qFundCode"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "TB Date"
        Me.GridColumn15.FieldName = "TBDate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Total Cash Available"
        Me.GridColumn16.FieldName = "TotalCashAvailable"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.gcRelatedInfo)
        Me.PanelControl4.Controls.Add(Me.gcOrderInfo)
        Me.PanelControl4.Controls.Add(Me.PanelControl6)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1172, 267)
        Me.PanelControl4.TabIndex = 50
        '
        'gcRelatedInfo
        '
        Me.gcRelatedInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcRelatedInfo.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.gcRelatedInfo.AppearanceCaption.Options.UseFont = True
        Me.gcRelatedInfo.AppearanceCaption.Options.UseForeColor = True
        Me.gcRelatedInfo.Controls.Add(Me.PanelControl7)
        Me.gcRelatedInfo.Controls.Add(Me.PanelControl3)
        Me.gcRelatedInfo.Controls.Add(Me.PanelControl5)
        Me.gcRelatedInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRelatedInfo.Location = New System.Drawing.Point(602, 0)
        Me.gcRelatedInfo.Name = "gcRelatedInfo"
        Me.gcRelatedInfo.Size = New System.Drawing.Size(570, 200)
        Me.gcRelatedInfo.TabIndex = 1333238
        Me.gcRelatedInfo.Text = "gcRelatedInfo"
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.txtTreasuryDealer)
        Me.PanelControl7.Controls.Add(Me.lblTreasuryDealer)
        Me.PanelControl7.Controls.Add(Me.txtGroupID)
        Me.PanelControl7.Controls.Add(Me.lblDealNo)
        Me.PanelControl7.Controls.Add(Me.txtDealer)
        Me.PanelControl7.Controls.Add(Me.lblDealer)
        Me.PanelControl7.Location = New System.Drawing.Point(11, 24)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(397, 91)
        Me.PanelControl7.TabIndex = 53
        '
        'txtTreasuryDealer
        '
        Me.txtTreasuryDealer.Location = New System.Drawing.Point(110, 55)
        Me.txtTreasuryDealer.Name = "txtTreasuryDealer"
        Me.txtTreasuryDealer.Size = New System.Drawing.Size(135, 20)
        Me.txtTreasuryDealer.TabIndex = 206
        '
        'lblTreasuryDealer
        '
        Me.lblTreasuryDealer.Location = New System.Drawing.Point(16, 58)
        Me.lblTreasuryDealer.Name = "lblTreasuryDealer"
        Me.lblTreasuryDealer.Size = New System.Drawing.Size(84, 13)
        Me.lblTreasuryDealer.TabIndex = 1333225
        Me.lblTreasuryDealer.Text = "lblTreasuryDealer"
        '
        'txtGroupID
        '
        Me.txtGroupID.Location = New System.Drawing.Point(110, 32)
        Me.txtGroupID.Name = "txtGroupID"
        Me.txtGroupID.Properties.ReadOnly = True
        Me.txtGroupID.Size = New System.Drawing.Size(135, 20)
        Me.txtGroupID.TabIndex = 205
        '
        'lblDealNo
        '
        Me.lblDealNo.Location = New System.Drawing.Point(16, 35)
        Me.lblDealNo.Name = "lblDealNo"
        Me.lblDealNo.Size = New System.Drawing.Size(44, 13)
        Me.lblDealNo.TabIndex = 1333222
        Me.lblDealNo.Text = "lblDealNo"
        '
        'txtDealer
        '
        Me.txtDealer.Location = New System.Drawing.Point(110, 9)
        Me.txtDealer.Name = "txtDealer"
        Me.txtDealer.Properties.ReadOnly = True
        Me.txtDealer.Size = New System.Drawing.Size(134, 20)
        Me.txtDealer.TabIndex = 204
        '
        'lblDealer
        '
        Me.lblDealer.Location = New System.Drawing.Point(16, 12)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(41, 13)
        Me.lblDealer.TabIndex = 203
        Me.lblDealer.Text = "lblDealer"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.txtCshCP)
        Me.PanelControl3.Controls.Add(Me.txtCurr)
        Me.PanelControl3.Controls.Add(Me.txtCurr1)
        Me.PanelControl3.Controls.Add(Me.lblStockCode)
        Me.PanelControl3.Controls.Add(Me.txtCurr2)
        Me.PanelControl3.Controls.Add(Me.Label3)
        Me.PanelControl3.Controls.Add(Me.Label1)
        Me.PanelControl3.Controls.Add(Me.Label2)
        Me.PanelControl3.Location = New System.Drawing.Point(11, 140)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(460, 33)
        Me.PanelControl3.TabIndex = 13333
        '
        'txtCshCP
        '
        Me.txtCshCP.Enabled = False
        Me.txtCshCP.Location = New System.Drawing.Point(295, 6)
        Me.txtCshCP.Name = "txtCshCP"
        Me.txtCshCP.Size = New System.Drawing.Size(160, 20)
        Me.txtCshCP.TabIndex = 133204
        '
        'txtCurr
        '
        Me.txtCurr.Enabled = False
        Me.txtCurr.Location = New System.Drawing.Point(93, 6)
        Me.txtCurr.Name = "txtCurr"
        Me.txtCurr.Size = New System.Drawing.Size(50, 20)
        Me.txtCurr.TabIndex = 133204
        '
        'txtCurr1
        '
        Me.txtCurr1.Enabled = False
        Me.txtCurr1.Location = New System.Drawing.Point(160, 6)
        Me.txtCurr1.Name = "txtCurr1"
        Me.txtCurr1.Size = New System.Drawing.Size(50, 20)
        Me.txtCurr1.TabIndex = 133205
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(16, 9)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 107
        Me.lblStockCode.Text = "lblStockCode"
        '
        'txtCurr2
        '
        Me.txtCurr2.Enabled = False
        Me.txtCurr2.Location = New System.Drawing.Point(229, 6)
        Me.txtCurr2.Name = "txtCurr2"
        Me.txtCurr2.Size = New System.Drawing.Size(50, 20)
        Me.txtCurr2.TabIndex = 133206
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(138, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 20)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(205, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 20)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(274, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 20)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "*"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(566, 178)
        Me.PanelControl5.TabIndex = 1333236
        '
        'gcOrderInfo
        '
        Me.gcOrderInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcOrderInfo.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.gcOrderInfo.AppearanceCaption.Options.UseFont = True
        Me.gcOrderInfo.AppearanceCaption.Options.UseForeColor = True
        Me.gcOrderInfo.Controls.Add(Me.pcWSAmt)
        Me.gcOrderInfo.Controls.Add(Me.pcExRate)
        Me.gcOrderInfo.Controls.Add(Me.cmbSettCurr)
        Me.gcOrderInfo.Controls.Add(Me.cmbSettleType)
        Me.gcOrderInfo.Controls.Add(Me.cmbCurr2)
        Me.gcOrderInfo.Controls.Add(Me.cmbCurr1)
        Me.gcOrderInfo.Controls.Add(Me.cmbFI)
        Me.gcOrderInfo.Controls.Add(Me.lblBankBuySell)
        Me.gcOrderInfo.Controls.Add(Me.LblTradeDate)
        Me.gcOrderInfo.Controls.Add(Me.lblSettleDate)
        Me.gcOrderInfo.Controls.Add(Me.dtpSpotDate)
        Me.gcOrderInfo.Controls.Add(Me.dtpTradeDate)
        Me.gcOrderInfo.Controls.Add(Me.lblCounterParty)
        Me.gcOrderInfo.Controls.Add(Me.cmbCurrPair)
        Me.gcOrderInfo.Controls.Add(Me.cmbTranType2)
        Me.gcOrderInfo.Controls.Add(Me.lblCurrencyPair)
        Me.gcOrderInfo.Controls.Add(Me.cmbTranType1)
        Me.gcOrderInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcOrderInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcOrderInfo.Name = "gcOrderInfo"
        Me.gcOrderInfo.Size = New System.Drawing.Size(602, 200)
        Me.gcOrderInfo.TabIndex = 1333233
        Me.gcOrderInfo.Text = "gcOrderInfo"
        '
        'pcExRate
        '
        Me.pcExRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcExRate.Controls.Add(Me.lblExchRate)
        Me.pcExRate.Controls.Add(Me.CalcWSRate)
        Me.pcExRate.Location = New System.Drawing.Point(5, 140)
        Me.pcExRate.Name = "pcExRate"
        Me.pcExRate.Size = New System.Drawing.Size(591, 27)
        Me.pcExRate.TabIndex = 13
        '
        'lblExchRate
        '
        Me.lblExchRate.Location = New System.Drawing.Point(10, 5)
        Me.lblExchRate.Name = "lblExchRate"
        Me.lblExchRate.Size = New System.Drawing.Size(56, 13)
        Me.lblExchRate.TabIndex = 133213
        Me.lblExchRate.Text = "lblExchRate"
        '
        'CalcWSRate
        '
        Me.CalcWSRate.Location = New System.Drawing.Point(122, 2)
        Me.CalcWSRate.Name = "CalcWSRate"
        Me.CalcWSRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSRate.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000)"
        Me.CalcWSRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSRate.Properties.Mask.EditMask = "n12"
        Me.CalcWSRate.Size = New System.Drawing.Size(214, 20)
        Me.CalcWSRate.TabIndex = 11
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFXOrder.SetValidationRule(Me.CalcWSRate, ConditionValidationRule1)
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(463, 77)
        Me.cmbSettCurr.Name = "cmbSettCurr"
        Me.cmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSettCurr.Properties.ReadOnly = True
        Me.cmbSettCurr.Size = New System.Drawing.Size(110, 20)
        Me.cmbSettCurr.TabIndex = 9
        Me.cmbSettCurr.Visible = False
        '
        'cmbSettleType
        '
        Me.cmbSettleType.Location = New System.Drawing.Point(127, 51)
        Me.cmbSettleType.Name = "cmbSettleType"
        Me.cmbSettleType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbSettleType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettleType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSettleType.Size = New System.Drawing.Size(69, 20)
        Me.cmbSettleType.TabIndex = 2
        '
        'cmbCurr2
        '
        Me.cmbCurr2.Location = New System.Drawing.Point(463, 51)
        Me.cmbCurr2.Name = "cmbCurr2"
        Me.cmbCurr2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCurr2.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurr2.Properties.ReadOnly = True
        Me.cmbCurr2.Size = New System.Drawing.Size(110, 20)
        Me.cmbCurr2.TabIndex = 8
        Me.cmbCurr2.Visible = False
        '
        'cmbCurr1
        '
        Me.cmbCurr1.Location = New System.Drawing.Point(347, 51)
        Me.cmbCurr1.Name = "cmbCurr1"
        Me.cmbCurr1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurr1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurr1.Size = New System.Drawing.Size(110, 20)
        Me.cmbCurr1.TabIndex = 7
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpFXOrder.SetValidationRule(Me.cmbCurr1, ConditionValidationRule2)
        Me.cmbCurr1.Visible = False
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(127, 74)
        Me.cmbFI.Name = "cmbFI"
        Me.cmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFI.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem1.Text = "Bank/Financial Institution"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select Bank/Financial Institution."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFI.SuperTip = SuperToolTip1
        Me.cmbFI.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpFXOrder.SetValidationRule(Me.cmbFI, ConditionValidationRule3)
        '
        'lblBankBuySell
        '
        Me.lblBankBuySell.Location = New System.Drawing.Point(15, 122)
        Me.lblBankBuySell.Name = "lblBankBuySell"
        Me.lblBankBuySell.Size = New System.Drawing.Size(67, 13)
        Me.lblBankBuySell.TabIndex = 204
        Me.lblBankBuySell.Text = "lblBankBuySell"
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(15, 31)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 1333336
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(15, 53)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 1333369
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtpSpotDate
        '
        Me.dtpSpotDate.EditValue = Nothing
        Me.dtpSpotDate.Location = New System.Drawing.Point(200, 51)
        Me.dtpSpotDate.Name = "dtpSpotDate"
        Me.dtpSpotDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSpotDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSpotDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSpotDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSpotDate.Size = New System.Drawing.Size(141, 20)
        ToolTipTitleItem2.Text = "Spot Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select Spot Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpSpotDate.SuperTip = SuperToolTip2
        Me.dtpSpotDate.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpFXOrder.SetValidationRule(Me.dtpSpotDate, ConditionValidationRule4)
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(127, 28)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem3.Text = "Trade Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please select Trade Date."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpTradeDate.SuperTip = SuperToolTip3
        Me.dtpTradeDate.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpFXOrder.SetValidationRule(Me.dtpTradeDate, ConditionValidationRule5)
        '
        'lblCounterParty
        '
        Me.lblCounterParty.Location = New System.Drawing.Point(15, 77)
        Me.lblCounterParty.Name = "lblCounterParty"
        Me.lblCounterParty.Size = New System.Drawing.Size(75, 13)
        Me.lblCounterParty.TabIndex = 133203
        Me.lblCounterParty.Text = "lblCounterParty"
        '
        'cmbCurrPair
        '
        Me.cmbCurrPair.Location = New System.Drawing.Point(127, 96)
        Me.cmbCurrPair.Name = "cmbCurrPair"
        Me.cmbCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbCurrPair.Properties.DropDownRows = 8
        Me.cmbCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrPair.Properties.HotTrackItems = False
        Me.cmbCurrPair.Properties.NullText = ""
        Me.cmbCurrPair.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        Me.cmbCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrPair.Size = New System.Drawing.Size(214, 20)
        Me.cmbCurrPair.TabIndex = 4
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpFXOrder.SetValidationRule(Me.cmbCurrPair, ConditionValidationRule6)
        '
        'cmbTranType2
        '
        Me.cmbTranType2.Location = New System.Drawing.Point(243, 119)
        Me.cmbTranType2.Name = "cmbTranType2"
        Me.cmbTranType2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType2.Properties.ReadOnly = True
        Me.cmbTranType2.Size = New System.Drawing.Size(110, 20)
        Me.cmbTranType2.TabIndex = 6
        Me.cmbTranType2.Visible = False
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(15, 99)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 1333217
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'cmbTranType1
        '
        Me.cmbTranType1.Location = New System.Drawing.Point(127, 119)
        Me.cmbTranType1.Name = "cmbTranType1"
        Me.cmbTranType1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTranType1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranType1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType1.Size = New System.Drawing.Size(110, 20)
        Me.cmbTranType1.TabIndex = 5
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFXOrder.SetValidationRule(Me.cmbTranType1, ConditionValidationRule7)
        '
        'pcWSAmt
        '
        Me.pcWSAmt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcWSAmt.Appearance.Options.UseBackColor = True
        Me.pcWSAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcWSAmt.Controls.Add(Me.CalcWSAmt1)
        Me.pcWSAmt.Controls.Add(Me.CalcWSAmt2)
        Me.pcWSAmt.Controls.Add(Me.lblWSAmt)
        Me.pcWSAmt.Location = New System.Drawing.Point(5, 165)
        Me.pcWSAmt.Name = "pcWSAmt"
        Me.pcWSAmt.Size = New System.Drawing.Size(591, 27)
        Me.pcWSAmt.TabIndex = 10
        '
        'CalcWSAmt1
        '
        Me.CalcWSAmt1.Location = New System.Drawing.Point(122, 1)
        Me.CalcWSAmt1.Name = "CalcWSAmt1"
        Me.CalcWSAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSAmt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSAmt1.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSAmt1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSAmt1.Properties.Mask.EditMask = "n2"
        Me.CalcWSAmt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSAmt1.Size = New System.Drawing.Size(214, 20)
        Me.CalcWSAmt1.TabIndex = 12
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule8.ErrorText = "This value is not valid"
        ConditionValidationRule8.Value1 = 0R
        Me.dvpFXOrderWS.SetValidationRule(Me.CalcWSAmt1, ConditionValidationRule8)
        '
        'CalcWSAmt2
        '
        Me.CalcWSAmt2.Location = New System.Drawing.Point(342, 1)
        Me.CalcWSAmt2.Name = "CalcWSAmt2"
        Me.CalcWSAmt2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSAmt2.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSAmt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSAmt2.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSAmt2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSAmt2.Properties.Mask.EditMask = "n2"
        Me.CalcWSAmt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSAmt2.Size = New System.Drawing.Size(214, 20)
        Me.CalcWSAmt2.TabIndex = 13
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule9.ErrorText = "This value is not valid"
        ConditionValidationRule9.Value1 = 0R
        Me.dvpFXOrderWS.SetValidationRule(Me.CalcWSAmt2, ConditionValidationRule9)
        '
        'lblWSAmt
        '
        Me.lblWSAmt.Location = New System.Drawing.Point(10, 4)
        Me.lblWSAmt.Name = "lblWSAmt"
        Me.lblWSAmt.Size = New System.Drawing.Size(45, 13)
        Me.lblWSAmt.TabIndex = 90
        Me.lblWSAmt.Text = "lblWSAmt"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.PanelControl6.Controls.Add(Me.btnList)
        Me.PanelControl6.Controls.Add(Me.btnSave)
        Me.PanelControl6.Controls.Add(Me.btnClear)
        Me.PanelControl6.Controls.Add(Me.btnCancel)
        Me.PanelControl6.Controls.Add(Me.btnInstruction)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 200)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1172, 67)
        Me.PanelControl6.TabIndex = 15
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnList.Location = New System.Drawing.Point(814, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(89, 63)
        Me.btnList.TabIndex = 19
        Me.btnList.Text = "btnList"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnSave.Location = New System.Drawing.Point(903, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 63)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "btnSave"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnClear.Location = New System.Drawing.Point(992, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(89, 63)
        Me.btnClear.TabIndex = 17
        Me.btnClear.Text = "btnClear"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.btnCancel.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnCancel.Location = New System.Drawing.Point(1081, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 63)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "btnCancel"
        '
        'btnInstruction
        '
        Me.btnInstruction.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnInstruction.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnInstruction.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Instruction
        Me.btnInstruction.Location = New System.Drawing.Point(2, 2)
        Me.btnInstruction.Name = "btnInstruction"
        Me.btnInstruction.Size = New System.Drawing.Size(131, 63)
        Me.btnInstruction.TabIndex = 20
        Me.btnInstruction.Text = "btnInstruction"
        '
        'UcRPFXOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.GcHeaderFX)
        Me.Name = "UcRPFXOrder"
        Me.Size = New System.Drawing.Size(1176, 557)
        CType(Me.GcHeaderFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcHeaderFX.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcRelatedInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcRelatedInfo.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.txtTreasuryDealer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDealer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtCshCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOrderInfo.ResumeLayout(False)
        Me.gcOrderInfo.PerformLayout()
        CType(Me.pcExRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcExRate.ResumeLayout(False)
        Me.pcExRate.PerformLayout()
        CType(Me.CalcWSRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettleType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSpotDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSpotDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcWSAmt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcWSAmt.ResumeLayout(False)
        Me.pcWSAmt.PerformLayout()
        CType(Me.CalcWSAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.dvpFXOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFXOrderWS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
