Partial Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPFXDealEntryMIDENO))
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GcHeaderFX = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.gcFxTrn = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GcFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GcRetailAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcRetailExRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcRetailSettledAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcAdvisorAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcClientRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcClientType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcPCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbRepresentative = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GcInstructionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCurOrdID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCPCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GcCurrencyPair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCurrencyPair = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GcTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbTrnCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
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
        Me.gcOrderInfo = New DevExpress.XtraEditors.GroupControl()
        Me.chkManualEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAutoDistribute = New DevExpress.XtraEditors.CheckEdit()
        Me.lblFOBOIndicator = New DevExpress.XtraEditors.LabelControl()
        Me.chkAutoSettle = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundGrp = New DevExpress.XtraEditors.LabelControl()
        Me.pcAmt = New DevExpress.XtraEditors.PanelControl()
        Me.CalcAmt1 = New DevExpress.XtraEditors.CalcEdit()
        Me.lblAmt = New DevExpress.XtraEditors.LabelControl()
        Me.pcExRate = New DevExpress.XtraEditors.PanelControl()
        Me.lblExchRate2 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcRate2 = New DevExpress.XtraEditors.CalcEdit()
        Me.lblExchRate1 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcRate1 = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbSettCurr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCurr2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCurr1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblBuySell = New DevExpress.XtraEditors.LabelControl()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSpotDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrPair = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTranType2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTranType1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.dvpFXDeal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFXDealWS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GcHeaderFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcHeaderFX.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcFxTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyPair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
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
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOrderInfo.SuspendLayout()
        CType(Me.chkManualEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoDistribute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcAmt.SuspendLayout()
        CType(Me.CalcAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcExRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcExRate.SuspendLayout()
        CType(Me.CalcRate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFXDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFXDealWS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcHeaderFX
        '
        Me.GcHeaderFX.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcHeaderFX.AppearanceCaption.Options.UseFont = True
        Me.GcHeaderFX.Controls.Add(Me.XtraScrollableControl1)
        Me.GcHeaderFX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcHeaderFX.Location = New System.Drawing.Point(0, 0)
        Me.GcHeaderFX.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GcHeaderFX.Name = "GcHeaderFX"
        Me.GcHeaderFX.Size = New System.Drawing.Size(1540, 683)
        Me.GcHeaderFX.TabIndex = 50
        Me.GcHeaderFX.Text = "GcHeaderFX"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl4)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl2)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 28)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1536, 653)
        Me.XtraScrollableControl1.TabIndex = 53
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.gcFxTrn)
        Me.PanelControl4.Controls.Add(Me.PanelControl6)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 276)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1536, 377)
        Me.PanelControl4.TabIndex = 54
        '
        'gcFxTrn
        '
        Me.gcFxTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFxTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        GridLevelNode1.RelationName = "Level1"
        GridLevelNode2.RelationName = "Level2"
        GridLevelNode3.RelationName = "Level3"
        Me.gcFxTrn.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3})
        Me.gcFxTrn.Location = New System.Drawing.Point(0, 90)
        Me.gcFxTrn.MainView = Me.GridView1
        Me.gcFxTrn.Margin = New System.Windows.Forms.Padding(2)
        Me.gcFxTrn.Name = "gcFxTrn"
        Me.gcFxTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.cmbRepresentative, Me.cmbFundCode, Me.RepositoryItemCalcEdit3, Me.cmbCurrencyPair, Me.cmbCPCode, Me.cmbTrnCode, Me.RepositoryItemCalcEdit4})
        Me.gcFxTrn.Size = New System.Drawing.Size(1536, 287)
        Me.gcFxTrn.TabIndex = 12
        Me.gcFxTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.LightCyan
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcFund, Me.GcRetailAmt, Me.GcRetailExRate, Me.GcRetailSettledAmt, Me.GcAdvisorAmt, Me.GcProfit, Me.GcRemarks, Me.GcClientRegion, Me.GcClientType, Me.GcPCM, Me.GcInstructionID, Me.GcCurOrdID, Me.GcEventID, Me.GcCPCode, Me.GcCurrencyPair, Me.GcTrnCode, Me.GcTradeDate, Me.GcSettleDate})
        Me.GridView1.DetailHeight = 431
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.White
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.gcFxTrn
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BuyRetailAmt", Me.GcRetailAmt, "")})
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsBehavior.ImmediateUpdateRowPosition = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.GridView1.OptionsView.BestFitMaxRowCount = 1
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GcCurOrdID, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GcFund
        '
        Me.GcFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcFund.AppearanceHeader.Options.UseFont = True
        Me.GcFund.Caption = "GcFund"
        Me.GcFund.ColumnEdit = Me.cmbFundCode
        Me.GcFund.FieldName = "qFundCode"
        Me.GcFund.MinWidth = 117
        Me.GcFund.Name = "GcFund"
        Me.GcFund.OptionsColumn.AllowEdit = False
        Me.GcFund.OptionsColumn.FixedWidth = True
        Me.GcFund.Visible = True
        Me.GcFund.VisibleIndex = 0
        Me.GcFund.Width = 117
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        Me.cmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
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
        Me.GcRetailAmt.MinWidth = 140
        Me.GcRetailAmt.Name = "GcRetailAmt"
        Me.GcRetailAmt.OptionsColumn.FixedWidth = True
        Me.GcRetailAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BuyAmt", "{0:n}")})
        Me.GcRetailAmt.Visible = True
        Me.GcRetailAmt.VisibleIndex = 1
        Me.GcRetailAmt.Width = 146
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GcRetailExRate
        '
        Me.GcRetailExRate.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcRetailExRate.AppearanceCell.Options.UseBackColor = True
        Me.GcRetailExRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRetailExRate.AppearanceHeader.Options.UseFont = True
        Me.GcRetailExRate.Caption = "GcRetailExRate"
        Me.GcRetailExRate.ColumnEdit = Me.RepositoryItemCalcEdit3
        Me.GcRetailExRate.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);-"
        Me.GcRetailExRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcRetailExRate.FieldName = "ExchgRateRetail"
        Me.GcRetailExRate.MinWidth = 117
        Me.GcRetailExRate.Name = "GcRetailExRate"
        Me.GcRetailExRate.OptionsColumn.AllowEdit = False
        Me.GcRetailExRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GcRetailExRate.OptionsColumn.FixedWidth = True
        Me.GcRetailExRate.Visible = True
        Me.GcRetailExRate.VisibleIndex = 2
        Me.GcRetailExRate.Width = 93
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'GcRetailSettledAmt
        '
        Me.GcRetailSettledAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcRetailSettledAmt.AppearanceCell.Options.UseBackColor = True
        Me.GcRetailSettledAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRetailSettledAmt.AppearanceHeader.Options.UseFont = True
        Me.GcRetailSettledAmt.Caption = "GcRetailSettledAmt"
        Me.GcRetailSettledAmt.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.GcRetailSettledAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcRetailSettledAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcRetailSettledAmt.FieldName = "SellAmt"
        Me.GcRetailSettledAmt.MinWidth = 140
        Me.GcRetailSettledAmt.Name = "GcRetailSettledAmt"
        Me.GcRetailSettledAmt.OptionsColumn.FixedWidth = True
        Me.GcRetailSettledAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SellAmt", "{0:n}")})
        Me.GcRetailSettledAmt.Visible = True
        Me.GcRetailSettledAmt.VisibleIndex = 4
        Me.GcRetailSettledAmt.Width = 171
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'GcAdvisorAmt
        '
        Me.GcAdvisorAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcAdvisorAmt.AppearanceCell.Options.UseBackColor = True
        Me.GcAdvisorAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GcAdvisorAmt.AppearanceHeader.Options.UseFont = True
        Me.GcAdvisorAmt.Caption = "GcAdvisorAmt"
        Me.GcAdvisorAmt.ColumnEdit = Me.RepositoryItemCalcEdit4
        Me.GcAdvisorAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcAdvisorAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcAdvisorAmt.FieldName = "AdvisorAmt"
        Me.GcAdvisorAmt.MinWidth = 140
        Me.GcAdvisorAmt.Name = "GcAdvisorAmt"
        Me.GcAdvisorAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AdvisorAmt", "{0:n}")})
        Me.GcAdvisorAmt.Visible = True
        Me.GcAdvisorAmt.VisibleIndex = 3
        Me.GcAdvisorAmt.Width = 171
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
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
        Me.GcProfit.MinWidth = 140
        Me.GcProfit.Name = "GcProfit"
        Me.GcProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GcProfit.OptionsColumn.FixedWidth = True
        Me.GcProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n}")})
        Me.GcProfit.Visible = True
        Me.GcProfit.VisibleIndex = 5
        Me.GcProfit.Width = 176
        '
        'GcRemarks
        '
        Me.GcRemarks.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcRemarks.AppearanceCell.Options.UseBackColor = True
        Me.GcRemarks.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcRemarks.AppearanceHeader.Options.UseFont = True
        Me.GcRemarks.Caption = "GcRemarks"
        Me.GcRemarks.FieldName = "Remarks"
        Me.GcRemarks.MinWidth = 93
        Me.GcRemarks.Name = "GcRemarks"
        Me.GcRemarks.OptionsColumn.FixedWidth = True
        Me.GcRemarks.Visible = True
        Me.GcRemarks.VisibleIndex = 6
        Me.GcRemarks.Width = 192
        '
        'GcClientRegion
        '
        Me.GcClientRegion.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcClientRegion.AppearanceCell.Options.UseBackColor = True
        Me.GcClientRegion.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcClientRegion.AppearanceHeader.Options.UseFont = True
        Me.GcClientRegion.Caption = "GcClientRegion"
        Me.GcClientRegion.FieldName = "ClientRegion"
        Me.GcClientRegion.MinWidth = 93
        Me.GcClientRegion.Name = "GcClientRegion"
        Me.GcClientRegion.OptionsColumn.AllowEdit = False
        Me.GcClientRegion.OptionsColumn.FixedWidth = True
        Me.GcClientRegion.OptionsColumn.ReadOnly = True
        Me.GcClientRegion.Visible = True
        Me.GcClientRegion.VisibleIndex = 7
        Me.GcClientRegion.Width = 197
        '
        'GcClientType
        '
        Me.GcClientType.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcClientType.AppearanceCell.Options.UseBackColor = True
        Me.GcClientType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcClientType.AppearanceHeader.Options.UseFont = True
        Me.GcClientType.Caption = "GcClientType"
        Me.GcClientType.FieldName = "ClientType"
        Me.GcClientType.MinWidth = 93
        Me.GcClientType.Name = "GcClientType"
        Me.GcClientType.OptionsColumn.AllowEdit = False
        Me.GcClientType.OptionsColumn.FixedWidth = True
        Me.GcClientType.OptionsColumn.ReadOnly = True
        Me.GcClientType.Visible = True
        Me.GcClientType.VisibleIndex = 8
        Me.GcClientType.Width = 191
        '
        'GcPCM
        '
        Me.GcPCM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcPCM.AppearanceHeader.Options.UseFont = True
        Me.GcPCM.Caption = "GcPCM"
        Me.GcPCM.ColumnEdit = Me.cmbRepresentative
        Me.GcPCM.FieldName = "qRepresentativeID"
        Me.GcPCM.MinWidth = 93
        Me.GcPCM.Name = "GcPCM"
        Me.GcPCM.OptionsColumn.FixedWidth = True
        Me.GcPCM.Width = 87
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
        Me.GcInstructionID.MinWidth = 23
        Me.GcInstructionID.Name = "GcInstructionID"
        Me.GcInstructionID.OptionsColumn.AllowEdit = False
        Me.GcInstructionID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GcInstructionID.OptionsColumn.ReadOnly = True
        Me.GcInstructionID.Width = 117
        '
        'GcCurOrdID
        '
        Me.GcCurOrdID.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GcCurOrdID.AppearanceHeader.Options.UseFont = True
        Me.GcCurOrdID.Caption = "GcCurOrdID"
        Me.GcCurOrdID.FieldName = "qCurTrnID"
        Me.GcCurOrdID.MinWidth = 23
        Me.GcCurOrdID.Name = "GcCurOrdID"
        Me.GcCurOrdID.OptionsColumn.AllowEdit = False
        Me.GcCurOrdID.Width = 192
        '
        'GcEventID
        '
        Me.GcEventID.Caption = "GcEventID"
        Me.GcEventID.FieldName = "qEventTrxID"
        Me.GcEventID.MinWidth = 23
        Me.GcEventID.Name = "GcEventID"
        Me.GcEventID.Width = 87
        '
        'GcCPCode
        '
        Me.GcCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcCPCode.AppearanceHeader.Options.UseFont = True
        Me.GcCPCode.Caption = "GcCPCode"
        Me.GcCPCode.ColumnEdit = Me.cmbCPCode
        Me.GcCPCode.FieldName = "qCPCode"
        Me.GcCPCode.MinWidth = 117
        Me.GcCPCode.Name = "GcCPCode"
        Me.GcCPCode.OptionsColumn.FixedWidth = True
        Me.GcCPCode.Width = 87
        '
        'cmbCPCode
        '
        Me.cmbCPCode.AutoHeight = False
        Me.cmbCPCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.NullText = ""
        Me.cmbCPCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'GcCurrencyPair
        '
        Me.GcCurrencyPair.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GcCurrencyPair.AppearanceHeader.Options.UseFont = True
        Me.GcCurrencyPair.Caption = "GcCurrencyPair"
        Me.GcCurrencyPair.ColumnEdit = Me.cmbCurrencyPair
        Me.GcCurrencyPair.FieldName = "CurrencyPair"
        Me.GcCurrencyPair.MinWidth = 117
        Me.GcCurrencyPair.Name = "GcCurrencyPair"
        Me.GcCurrencyPair.OptionsColumn.FixedWidth = True
        Me.GcCurrencyPair.Width = 87
        '
        'cmbCurrencyPair
        '
        Me.cmbCurrencyPair.AutoHeight = False
        Me.cmbCurrencyPair.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurrencyPair.Name = "cmbCurrencyPair"
        Me.cmbCurrencyPair.NullText = ""
        Me.cmbCurrencyPair.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'GcTrnCode
        '
        Me.GcTrnCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GcTrnCode.AppearanceHeader.Options.UseFont = True
        Me.GcTrnCode.Caption = "GcTrnCode"
        Me.GcTrnCode.ColumnEdit = Me.cmbTrnCode
        Me.GcTrnCode.FieldName = "qTrnCode"
        Me.GcTrnCode.MinWidth = 105
        Me.GcTrnCode.Name = "GcTrnCode"
        Me.GcTrnCode.OptionsColumn.FixedWidth = True
        Me.GcTrnCode.Width = 87
        '
        'cmbTrnCode
        '
        Me.cmbTrnCode.AutoHeight = False
        Me.cmbTrnCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTrnCode.Name = "cmbTrnCode"
        Me.cmbTrnCode.NullText = ""
        '
        'GcTradeDate
        '
        Me.GcTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GcTradeDate.AppearanceHeader.Options.UseFont = True
        Me.GcTradeDate.Caption = "GcTradeDate"
        Me.GcTradeDate.FieldName = "TradeDate"
        Me.GcTradeDate.MinWidth = 23
        Me.GcTradeDate.Name = "GcTradeDate"
        Me.GcTradeDate.OptionsColumn.FixedWidth = True
        Me.GcTradeDate.Width = 87
        '
        'GcSettleDate
        '
        Me.GcSettleDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GcSettleDate.AppearanceHeader.Options.UseFont = True
        Me.GcSettleDate.Caption = "GcSettleDate"
        Me.GcSettleDate.FieldName = "SettleDate"
        Me.GcSettleDate.MinWidth = 23
        Me.GcSettleDate.Name = "GcSettleDate"
        Me.GcSettleDate.OptionsColumn.FixedWidth = True
        Me.GcSettleDate.Width = 87
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.DetailHeight = 431
        Me.GridView3.GridControl = Me.gcFxTrn
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Fund"
        Me.GridColumn14.FieldName = "qFundCode"
        Me.GridColumn14.MinWidth = 23
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        Me.GridColumn14.Width = 87
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "TB Date"
        Me.GridColumn15.FieldName = "TBDate"
        Me.GridColumn15.MinWidth = 23
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        Me.GridColumn15.Width = 87
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Total Cash Available"
        Me.GridColumn16.FieldName = "TotalCashAvailable"
        Me.GridColumn16.MinWidth = 23
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn16.Width = 87
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnReverse)
        Me.PanelControl6.Controls.Add(Me.btnList)
        Me.PanelControl6.Controls.Add(Me.btnSave)
        Me.PanelControl6.Controls.Add(Me.btnCancel)
        Me.PanelControl6.Controls.Add(Me.btnClear)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1536, 90)
        Me.PanelControl6.TabIndex = 53
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnReverse.ImageOptions.Image = CType(resources.GetObject("btnReverse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReverse.Location = New System.Drawing.Point(104, 0)
        Me.btnReverse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(104, 90)
        Me.btnReverse.TabIndex = 28
        Me.btnReverse.Text = "btnReverse"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnList.ImageOptions.Image = CType(resources.GetObject("btnList.ImageOptions.Image"), System.Drawing.Image)
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(0, 0)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(104, 90)
        Me.btnList.TabIndex = 13
        Me.btnList.Text = "btnList"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(1224, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 90)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(1328, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(104, 90)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "btnCancel"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(1432, 0)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 90)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "btnClear"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gcRelatedInfo)
        Me.PanelControl1.Controls.Add(Me.gcOrderInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1536, 276)
        Me.PanelControl1.TabIndex = 53
        '
        'gcRelatedInfo
        '
        Me.gcRelatedInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcRelatedInfo.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.gcRelatedInfo.AppearanceCaption.Options.UseFont = True
        Me.gcRelatedInfo.AppearanceCaption.Options.UseForeColor = True
        Me.gcRelatedInfo.Controls.Add(Me.PanelControl7)
        Me.gcRelatedInfo.Controls.Add(Me.PanelControl3)
        Me.gcRelatedInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRelatedInfo.Location = New System.Drawing.Point(957, 0)
        Me.gcRelatedInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcRelatedInfo.Name = "gcRelatedInfo"
        Me.gcRelatedInfo.Size = New System.Drawing.Size(579, 276)
        Me.gcRelatedInfo.TabIndex = 1333236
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
        Me.PanelControl7.Location = New System.Drawing.Point(18, 38)
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(546, 112)
        Me.PanelControl7.TabIndex = 53
        '
        'txtTreasuryDealer
        '
        Me.txtTreasuryDealer.Location = New System.Drawing.Point(140, 68)
        Me.txtTreasuryDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTreasuryDealer.Name = "txtTreasuryDealer"
        Me.txtTreasuryDealer.Size = New System.Drawing.Size(174, 22)
        Me.txtTreasuryDealer.TabIndex = 206
        '
        'lblTreasuryDealer
        '
        Me.lblTreasuryDealer.Location = New System.Drawing.Point(19, 71)
        Me.lblTreasuryDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTreasuryDealer.Name = "lblTreasuryDealer"
        Me.lblTreasuryDealer.Size = New System.Drawing.Size(101, 16)
        Me.lblTreasuryDealer.TabIndex = 1333225
        Me.lblTreasuryDealer.Text = "lblTreasuryDealer"
        '
        'txtGroupID
        '
        Me.txtGroupID.Location = New System.Drawing.Point(140, 39)
        Me.txtGroupID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGroupID.Name = "txtGroupID"
        Me.txtGroupID.Properties.ReadOnly = True
        Me.txtGroupID.Size = New System.Drawing.Size(174, 22)
        Me.txtGroupID.TabIndex = 205
        '
        'lblDealNo
        '
        Me.lblDealNo.Location = New System.Drawing.Point(19, 43)
        Me.lblDealNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDealNo.Name = "lblDealNo"
        Me.lblDealNo.Size = New System.Drawing.Size(53, 16)
        Me.lblDealNo.TabIndex = 1333222
        Me.lblDealNo.Text = "lblDealNo"
        '
        'txtDealer
        '
        Me.txtDealer.Location = New System.Drawing.Point(140, 11)
        Me.txtDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDealer.Name = "txtDealer"
        Me.txtDealer.Properties.ReadOnly = True
        Me.txtDealer.Size = New System.Drawing.Size(174, 22)
        Me.txtDealer.TabIndex = 204
        '
        'lblDealer
        '
        Me.lblDealer.Location = New System.Drawing.Point(19, 15)
        Me.lblDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(50, 16)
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
        Me.PanelControl3.Location = New System.Drawing.Point(18, 157)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(546, 41)
        Me.PanelControl3.TabIndex = 13333
        '
        'txtCshCP
        '
        Me.txtCshCP.Enabled = False
        Me.txtCshCP.Location = New System.Drawing.Point(344, 7)
        Me.txtCshCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCshCP.Name = "txtCshCP"
        Me.txtCshCP.Size = New System.Drawing.Size(187, 22)
        Me.txtCshCP.TabIndex = 133204
        '
        'txtCurr
        '
        Me.txtCurr.Enabled = False
        Me.txtCurr.Location = New System.Drawing.Point(108, 7)
        Me.txtCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCurr.Name = "txtCurr"
        Me.txtCurr.Size = New System.Drawing.Size(58, 22)
        Me.txtCurr.TabIndex = 133204
        '
        'txtCurr1
        '
        Me.txtCurr1.Enabled = False
        Me.txtCurr1.Location = New System.Drawing.Point(187, 7)
        Me.txtCurr1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCurr1.Name = "txtCurr1"
        Me.txtCurr1.Size = New System.Drawing.Size(58, 22)
        Me.txtCurr1.TabIndex = 133205
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(19, 11)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 107
        Me.lblStockCode.Text = "lblStockCode"
        '
        'txtCurr2
        '
        Me.txtCurr2.Enabled = False
        Me.txtCurr2.Location = New System.Drawing.Point(267, 7)
        Me.txtCurr2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCurr2.Name = "txtCurr2"
        Me.txtCurr2.Size = New System.Drawing.Size(58, 22)
        Me.txtCurr2.TabIndex = 133206
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(161, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 25)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(239, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 25)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(320, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 25)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "*"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gcOrderInfo
        '
        Me.gcOrderInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcOrderInfo.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.gcOrderInfo.AppearanceCaption.Options.UseFont = True
        Me.gcOrderInfo.AppearanceCaption.Options.UseForeColor = True
        Me.gcOrderInfo.Controls.Add(Me.chkManualEdit)
        Me.gcOrderInfo.Controls.Add(Me.chkAutoDistribute)
        Me.gcOrderInfo.Controls.Add(Me.lblFOBOIndicator)
        Me.gcOrderInfo.Controls.Add(Me.chkAutoSettle)
        Me.gcOrderInfo.Controls.Add(Me.cmbFundGrp)
        Me.gcOrderInfo.Controls.Add(Me.lblFundGrp)
        Me.gcOrderInfo.Controls.Add(Me.pcAmt)
        Me.gcOrderInfo.Controls.Add(Me.pcExRate)
        Me.gcOrderInfo.Controls.Add(Me.cmbSettCurr)
        Me.gcOrderInfo.Controls.Add(Me.cmbCurr2)
        Me.gcOrderInfo.Controls.Add(Me.cmbCurr1)
        Me.gcOrderInfo.Controls.Add(Me.cmbFI)
        Me.gcOrderInfo.Controls.Add(Me.lblBuySell)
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
        Me.gcOrderInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcOrderInfo.Name = "gcOrderInfo"
        Me.gcOrderInfo.Size = New System.Drawing.Size(957, 276)
        Me.gcOrderInfo.TabIndex = 1333235
        Me.gcOrderInfo.Text = "gcOrderInfo"
        '
        'chkManualEdit
        '
        Me.chkManualEdit.Location = New System.Drawing.Point(614, 252)
        Me.chkManualEdit.Name = "chkManualEdit"
        Me.chkManualEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkManualEdit.Properties.Appearance.Options.UseFont = True
        Me.chkManualEdit.Properties.Caption = "chkManualEdit"
        Me.chkManualEdit.Size = New System.Drawing.Size(270, 21)
        Me.chkManualEdit.TabIndex = 1333241
        Me.chkManualEdit.Visible = False
        '
        'chkAutoDistribute
        '
        Me.chkAutoDistribute.Location = New System.Drawing.Point(423, 252)
        Me.chkAutoDistribute.Name = "chkAutoDistribute"
        Me.chkAutoDistribute.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAutoDistribute.Properties.Appearance.Options.UseFont = True
        Me.chkAutoDistribute.Properties.Caption = "chkAutoDistribute"
        Me.chkAutoDistribute.Size = New System.Drawing.Size(173, 21)
        Me.chkAutoDistribute.TabIndex = 1333240
        Me.chkAutoDistribute.Visible = False
        '
        'lblFOBOIndicator
        '
        Me.lblFOBOIndicator.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblFOBOIndicator.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblFOBOIndicator.Appearance.Options.UseFont = True
        Me.lblFOBOIndicator.Appearance.Options.UseForeColor = True
        Me.lblFOBOIndicator.Location = New System.Drawing.Point(17, 38)
        Me.lblFOBOIndicator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFOBOIndicator.Name = "lblFOBOIndicator"
        Me.lblFOBOIndicator.Size = New System.Drawing.Size(119, 17)
        Me.lblFOBOIndicator.TabIndex = 1333238
        Me.lblFOBOIndicator.Text = "lblFOBOIndicator"
        '
        'chkAutoSettle
        '
        Me.chkAutoSettle.Location = New System.Drawing.Point(423, 169)
        Me.chkAutoSettle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAutoSettle.Name = "chkAutoSettle"
        Me.chkAutoSettle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoSettle.Properties.Appearance.Options.UseFont = True
        Me.chkAutoSettle.Properties.Caption = "chkAutoSettle"
        Me.chkAutoSettle.Properties.ReadOnly = True
        Me.chkAutoSettle.Size = New System.Drawing.Size(236, 21)
        Me.chkAutoSettle.TabIndex = 1333219
        Me.chkAutoSettle.Visible = False
        '
        'cmbFundGrp
        '
        Me.cmbFundGrp.Location = New System.Drawing.Point(148, 191)
        Me.cmbFundGrp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundGrp.Name = "cmbFundGrp"
        Me.cmbFundGrp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundGrp.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundGrp.Properties.DropDownRows = 8
        Me.cmbFundGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundGrp.Properties.HotTrackItems = False
        Me.cmbFundGrp.Properties.NullText = ""
        Me.cmbFundGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGrp.Size = New System.Drawing.Size(250, 22)
        Me.cmbFundGrp.TabIndex = 133204
        '
        'lblFundGrp
        '
        Me.lblFundGrp.Location = New System.Drawing.Point(17, 194)
        Me.lblFundGrp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundGrp.Name = "lblFundGrp"
        Me.lblFundGrp.Size = New System.Drawing.Size(61, 16)
        Me.lblFundGrp.TabIndex = 133205
        Me.lblFundGrp.Text = "lblFundGrp"
        '
        'pcAmt
        '
        Me.pcAmt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcAmt.Appearance.Options.UseBackColor = True
        Me.pcAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcAmt.Controls.Add(Me.CalcAmt1)
        Me.pcAmt.Controls.Add(Me.lblAmt)
        Me.pcAmt.Location = New System.Drawing.Point(6, 246)
        Me.pcAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pcAmt.Name = "pcAmt"
        Me.pcAmt.Size = New System.Drawing.Size(405, 27)
        Me.pcAmt.TabIndex = 11
        '
        'CalcAmt1
        '
        Me.CalcAmt1.Location = New System.Drawing.Point(142, 2)
        Me.CalcAmt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcAmt1.Name = "CalcAmt1"
        Me.CalcAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAmt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmt1.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcAmt1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcAmt1.Properties.MaskSettings.Set("mask", "n2")
        Me.CalcAmt1.Size = New System.Drawing.Size(250, 22)
        Me.CalcAmt1.TabIndex = 9
        '
        'lblAmt
        '
        Me.lblAmt.Location = New System.Drawing.Point(12, 6)
        Me.lblAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAmt.Name = "lblAmt"
        Me.lblAmt.Size = New System.Drawing.Size(36, 16)
        Me.lblAmt.TabIndex = 90
        Me.lblAmt.Text = "lblAmt"
        '
        'pcExRate
        '
        Me.pcExRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcExRate.Controls.Add(Me.lblExchRate2)
        Me.pcExRate.Controls.Add(Me.CalcRate2)
        Me.pcExRate.Controls.Add(Me.lblExchRate1)
        Me.pcExRate.Controls.Add(Me.CalcRate1)
        Me.pcExRate.Location = New System.Drawing.Point(6, 216)
        Me.pcExRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pcExRate.Name = "pcExRate"
        Me.pcExRate.Size = New System.Drawing.Size(938, 29)
        Me.pcExRate.TabIndex = 12
        '
        'lblExchRate2
        '
        Me.lblExchRate2.Location = New System.Drawing.Point(11, 7)
        Me.lblExchRate2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblExchRate2.Name = "lblExchRate2"
        Me.lblExchRate2.Size = New System.Drawing.Size(72, 16)
        Me.lblExchRate2.TabIndex = 133215
        Me.lblExchRate2.Text = "lblExchRate2"
        '
        'CalcRate2
        '
        Me.CalcRate2.Location = New System.Drawing.Point(142, 2)
        Me.CalcRate2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcRate2.Name = "CalcRate2"
        Me.CalcRate2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRate2.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRate2.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000)"
        Me.CalcRate2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRate2.Properties.MaskSettings.Set("mask", "n12")
        Me.CalcRate2.Size = New System.Drawing.Size(250, 22)
        Me.CalcRate2.TabIndex = 133214
        '
        'lblExchRate1
        '
        Me.lblExchRate1.Location = New System.Drawing.Point(527, 7)
        Me.lblExchRate1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblExchRate1.Name = "lblExchRate1"
        Me.lblExchRate1.Size = New System.Drawing.Size(72, 16)
        Me.lblExchRate1.TabIndex = 133213
        Me.lblExchRate1.Text = "lblExchRate1"
        '
        'CalcRate1
        '
        Me.CalcRate1.Location = New System.Drawing.Point(622, 1)
        Me.CalcRate1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcRate1.Name = "CalcRate1"
        Me.CalcRate1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRate1.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRate1.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000)"
        Me.CalcRate1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRate1.Properties.MaskSettings.Set("mask", "n12")
        Me.CalcRate1.Size = New System.Drawing.Size(250, 22)
        Me.CalcRate1.TabIndex = 8
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(423, 80)
        Me.cmbSettCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSettCurr.Name = "cmbSettCurr"
        Me.cmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSettCurr.Properties.ReadOnly = True
        Me.cmbSettCurr.Size = New System.Drawing.Size(128, 22)
        Me.cmbSettCurr.TabIndex = 9
        Me.cmbSettCurr.Visible = False
        '
        'cmbCurr2
        '
        Me.cmbCurr2.Location = New System.Drawing.Point(693, 52)
        Me.cmbCurr2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCurr2.Name = "cmbCurr2"
        Me.cmbCurr2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCurr2.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurr2.Properties.ReadOnly = True
        Me.cmbCurr2.Size = New System.Drawing.Size(128, 22)
        Me.cmbCurr2.TabIndex = 8
        Me.cmbCurr2.Visible = False
        '
        'cmbCurr1
        '
        Me.cmbCurr1.Location = New System.Drawing.Point(557, 52)
        Me.cmbCurr1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCurr1.Name = "cmbCurr1"
        Me.cmbCurr1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurr1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurr1.Size = New System.Drawing.Size(128, 22)
        Me.cmbCurr1.TabIndex = 7
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbCurr1, ConditionValidationRule2)
        Me.cmbCurr1.Visible = False
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(148, 109)
        Me.cmbFI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFI.Name = "cmbFI"
        Me.cmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFI.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(250, 22)
        ToolTipTitleItem3.Text = "Bank/Financial Institution"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please select Bank/Financial Institution."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbFI.SuperTip = SuperToolTip3
        Me.cmbFI.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbFI, ConditionValidationRule5)
        '
        'lblBuySell
        '
        Me.lblBuySell.Location = New System.Drawing.Point(17, 168)
        Me.lblBuySell.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBuySell.Name = "lblBuySell"
        Me.lblBuySell.Size = New System.Drawing.Size(54, 16)
        Me.lblBuySell.TabIndex = 204
        Me.lblBuySell.Text = "lblBuySell"
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(17, 56)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(76, 16)
        Me.LblTradeDate.TabIndex = 200
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(17, 84)
        Me.lblSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(72, 16)
        Me.lblSettleDate.TabIndex = 201
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtpSpotDate
        '
        Me.dtpSpotDate.EditValue = Nothing
        Me.dtpSpotDate.Location = New System.Drawing.Point(148, 80)
        Me.dtpSpotDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpSpotDate.Name = "dtpSpotDate"
        Me.dtpSpotDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSpotDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSpotDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSpotDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSpotDate.Size = New System.Drawing.Size(250, 22)
        ToolTipTitleItem4.Text = "Spot Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please select Spot Date."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpSpotDate.SuperTip = SuperToolTip4
        Me.dtpSpotDate.TabIndex = 2
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.dtpSpotDate, ConditionValidationRule7)
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(148, 52)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(250, 22)
        ToolTipTitleItem5.Text = "Trade Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please select Trade Date."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpTradeDate.SuperTip = SuperToolTip5
        Me.dtpTradeDate.TabIndex = 0
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.dtpTradeDate, ConditionValidationRule17)
        '
        'lblCounterParty
        '
        Me.lblCounterParty.Location = New System.Drawing.Point(17, 112)
        Me.lblCounterParty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCounterParty.Name = "lblCounterParty"
        Me.lblCounterParty.Size = New System.Drawing.Size(87, 16)
        Me.lblCounterParty.TabIndex = 133203
        Me.lblCounterParty.Text = "lblCounterParty"
        '
        'cmbCurrPair
        '
        Me.cmbCurrPair.Location = New System.Drawing.Point(148, 136)
        Me.cmbCurrPair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCurrPair.Name = "cmbCurrPair"
        Me.cmbCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        Me.cmbCurrPair.Properties.DropDownRows = 8
        Me.cmbCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrPair.Properties.HotTrackItems = False
        Me.cmbCurrPair.Properties.NullText = ""
        Me.cmbCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrPair.Size = New System.Drawing.Size(250, 22)
        Me.cmbCurrPair.TabIndex = 4
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbCurrPair, ConditionValidationRule18)
        '
        'cmbTranType2
        '
        Me.cmbTranType2.Location = New System.Drawing.Point(283, 164)
        Me.cmbTranType2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTranType2.Name = "cmbTranType2"
        Me.cmbTranType2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType2.Properties.ReadOnly = True
        Me.cmbTranType2.Size = New System.Drawing.Size(128, 22)
        Me.cmbTranType2.TabIndex = 6
        Me.cmbTranType2.Visible = False
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(17, 139)
        Me.lblCurrencyPair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(86, 16)
        Me.lblCurrencyPair.TabIndex = 1333217
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'cmbTranType1
        '
        Me.cmbTranType1.Location = New System.Drawing.Point(148, 164)
        Me.cmbTranType1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTranType1.Name = "cmbTranType1"
        Me.cmbTranType1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTranType1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranType1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType1.Size = New System.Drawing.Size(128, 22)
        Me.cmbTranType1.TabIndex = 5
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbTranType1, ConditionValidationRule19)
        '
        'PanelControl2
        '
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1426, 306)
        Me.PanelControl2.TabIndex = 52
        '
        'UcRPFXDealEntryMIDENO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.GcHeaderFX)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPFXDealEntryMIDENO"
        Me.Size = New System.Drawing.Size(1540, 683)
        CType(Me.GcHeaderFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcHeaderFX.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcFxTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyPair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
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
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOrderInfo.ResumeLayout(False)
        Me.gcOrderInfo.PerformLayout()
        CType(Me.chkManualEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoDistribute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcAmt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcAmt.ResumeLayout(False)
        Me.pcAmt.PerformLayout()
        CType(Me.CalcAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcExRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcExRate.ResumeLayout(False)
        Me.pcExRate.PerformLayout()
        CType(Me.CalcRate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFXDeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFXDealWS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
