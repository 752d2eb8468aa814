Partial Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInstruction = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpUploadErrorList = New DevExpress.XtraEditors.GroupControl()
        Me.ListBoxExcelUpload = New DevExpress.XtraEditors.ListBoxControl()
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
        Me.chkAutoSettle = New DevExpress.XtraEditors.CheckEdit()
        Me.lblFOBOIndicator = New DevExpress.XtraEditors.LabelControl()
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
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyPair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpUploadErrorList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUploadErrorList.SuspendLayout()
        CType(Me.ListBoxExcelUpload, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GcHeaderFX.Name = "GcHeaderFX"
        Me.GcHeaderFX.Size = New System.Drawing.Size(1320, 555)
        Me.GcHeaderFX.TabIndex = 50
        Me.GcHeaderFX.Text = "GcHeaderFX"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl4)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl2)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1316, 530)
        Me.XtraScrollableControl1.TabIndex = 53
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.gcFxTrn)
        Me.PanelControl4.Controls.Add(Me.PanelControl6)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 224)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1316, 306)
        Me.PanelControl4.TabIndex = 54
        '
        'gcFxTrn
        '
        Me.gcFxTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFxTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        GridLevelNode2.RelationName = "Level1"
        Me.gcFxTrn.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.gcFxTrn.Location = New System.Drawing.Point(0, 64)
        Me.gcFxTrn.MainView = Me.GridView1
        Me.gcFxTrn.Margin = New System.Windows.Forms.Padding(2)
        Me.gcFxTrn.Name = "gcFxTrn"
        Me.gcFxTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.cmbRepresentative, Me.cmbFundCode, Me.RepositoryItemCalcEdit3, Me.cmbCurrencyPair, Me.cmbCPCode, Me.cmbTrnCode})
        Me.gcFxTrn.Size = New System.Drawing.Size(1316, 242)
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcFund, Me.GcRetailAmt, Me.GcRetailExRate, Me.GcRetailSettledAmt, Me.GcProfit, Me.GcRemarks, Me.GcClientRegion, Me.GcClientType, Me.GcPCM, Me.GcInstructionID, Me.GcCurOrdID, Me.GcEventID, Me.GcCPCode, Me.GcCurrencyPair, Me.GcTrnCode, Me.GcTradeDate, Me.GcSettleDate})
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
        Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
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
        Me.GcRetailAmt.MinWidth = 120
        Me.GcRetailAmt.Name = "GcRetailAmt"
        Me.GcRetailAmt.OptionsColumn.FixedWidth = True
        Me.GcRetailAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BuyAmt", "{0:n}")})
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
        Me.GcRetailExRate.FieldName = "ExchgRateRetail"
        Me.GcRetailExRate.MinWidth = 100
        Me.GcRetailExRate.Name = "GcRetailExRate"
        Me.GcRetailExRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.GcRetailSettledAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SellAmt", "{0:n}")})
        Me.GcRetailSettledAmt.Visible = True
        Me.GcRetailSettledAmt.VisibleIndex = 4
        Me.GcRetailSettledAmt.Width = 147
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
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
        Me.GcProfit.MinWidth = 120
        Me.GcProfit.Name = "GcProfit"
        Me.GcProfit.OptionsColumn.AllowEdit = False
        Me.GcProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GcProfit.OptionsColumn.FixedWidth = True
        Me.GcProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n}")})
        Me.GcProfit.Visible = True
        Me.GcProfit.VisibleIndex = 5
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
        Me.GcClientRegion.MinWidth = 80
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
        Me.GcClientType.MinWidth = 80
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
        Me.GcInstructionID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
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
        'GcEventID
        '
        Me.GcEventID.Caption = "GcEventID"
        Me.GcEventID.FieldName = "qEventTrxID"
        Me.GcEventID.Name = "GcEventID"
        '
        'GcCPCode
        '
        Me.GcCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcCPCode.AppearanceHeader.Options.UseFont = True
        Me.GcCPCode.Caption = "GcCPCode"
        Me.GcCPCode.ColumnEdit = Me.cmbCPCode
        Me.GcCPCode.FieldName = "qCPCode"
        Me.GcCPCode.MinWidth = 100
        Me.GcCPCode.Name = "GcCPCode"
        Me.GcCPCode.OptionsColumn.FixedWidth = True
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
        Me.GcCurrencyPair.MinWidth = 100
        Me.GcCurrencyPair.Name = "GcCurrencyPair"
        Me.GcCurrencyPair.OptionsColumn.FixedWidth = True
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
        Me.GcTrnCode.MinWidth = 90
        Me.GcTrnCode.Name = "GcTrnCode"
        Me.GcTrnCode.OptionsColumn.FixedWidth = True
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
        Me.GcTradeDate.Name = "GcTradeDate"
        Me.GcTradeDate.OptionsColumn.FixedWidth = True
        '
        'GcSettleDate
        '
        Me.GcSettleDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GcSettleDate.AppearanceHeader.Options.UseFont = True
        Me.GcSettleDate.Caption = "GcSettleDate"
        Me.GcSettleDate.FieldName = "SettleDate"
        Me.GcSettleDate.Name = "GcSettleDate"
        Me.GcSettleDate.OptionsColumn.FixedWidth = True
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.gcFxTrn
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
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnImport)
        Me.PanelControl6.Controls.Add(Me.btnList)
        Me.PanelControl6.Controls.Add(Me.btnSave)
        Me.PanelControl6.Controls.Add(Me.btnInstruction)
        Me.PanelControl6.Controls.Add(Me.btnReverse)
        Me.PanelControl6.Controls.Add(Me.btnCancel)
        Me.PanelControl6.Controls.Add(Me.btnClear)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1316, 64)
        Me.PanelControl6.TabIndex = 53
        '
        'btnImport
        '
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnImport.ImageOptions.Image = My.Resources.Resources.Download
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImport.Location = New System.Drawing.Point(779, 0)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(92, 64)
        Me.btnImport.TabIndex = 11
        Me.btnImport.Text = "btnImport"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(871, 0)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(89, 64)
        Me.btnList.TabIndex = 13
        Me.btnList.Text = "btnList"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(960, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 64)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "btnSave"
        '
        'btnInstruction
        '
        Me.btnInstruction.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnInstruction.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnInstruction.ImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Instruction
        Me.btnInstruction.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnInstruction.Location = New System.Drawing.Point(0, 0)
        Me.btnInstruction.Name = "btnInstruction"
        Me.btnInstruction.Size = New System.Drawing.Size(131, 64)
        Me.btnInstruction.TabIndex = 14
        Me.btnInstruction.Text = "btnInstruction"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = My.Resources.Resources.Fendaren_Reverse
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReverse.Location = New System.Drawing.Point(1049, 0)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(89, 64)
        Me.btnReverse.TabIndex = 27
        Me.btnReverse.Text = "btnReverse"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(1138, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 64)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "btnCancel"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(1227, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(89, 64)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "btnClear"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.grpUploadErrorList)
        Me.PanelControl1.Controls.Add(Me.gcRelatedInfo)
        Me.PanelControl1.Controls.Add(Me.gcOrderInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1316, 224)
        Me.PanelControl1.TabIndex = 53
        '
        'grpUploadErrorList
        '
        Me.grpUploadErrorList.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUploadErrorList.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.grpUploadErrorList.AppearanceCaption.Options.UseFont = True
        Me.grpUploadErrorList.AppearanceCaption.Options.UseForeColor = True
        Me.grpUploadErrorList.Controls.Add(Me.ListBoxExcelUpload)
        Me.grpUploadErrorList.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpUploadErrorList.Location = New System.Drawing.Point(985, 0)
        Me.grpUploadErrorList.Margin = New System.Windows.Forms.Padding(2)
        Me.grpUploadErrorList.Name = "grpUploadErrorList"
        Me.grpUploadErrorList.Size = New System.Drawing.Size(331, 224)
        Me.grpUploadErrorList.TabIndex = 1333237
        Me.grpUploadErrorList.Text = "grpUploadErrorList"
        Me.grpUploadErrorList.Visible = False
        '
        'ListBoxExcelUpload
        '
        Me.ListBoxExcelUpload.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBoxExcelUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxExcelUpload.HorizontalScrollbar = True
        Me.ListBoxExcelUpload.Location = New System.Drawing.Point(2, 20)
        Me.ListBoxExcelUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBoxExcelUpload.Name = "ListBoxExcelUpload"
        Me.ListBoxExcelUpload.Size = New System.Drawing.Size(327, 202)
        Me.ListBoxExcelUpload.TabIndex = 1333280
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
        Me.gcRelatedInfo.Location = New System.Drawing.Point(602, 0)
        Me.gcRelatedInfo.Name = "gcRelatedInfo"
        Me.gcRelatedInfo.Size = New System.Drawing.Size(714, 224)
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
        Me.PanelControl7.Location = New System.Drawing.Point(11, 37)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(468, 91)
        Me.PanelControl7.TabIndex = 53
        '
        'txtTreasuryDealer
        '
        Me.txtTreasuryDealer.Location = New System.Drawing.Point(120, 55)
        Me.txtTreasuryDealer.Name = "txtTreasuryDealer"
        Me.txtTreasuryDealer.Size = New System.Drawing.Size(149, 20)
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
        Me.txtGroupID.Location = New System.Drawing.Point(120, 32)
        Me.txtGroupID.Name = "txtGroupID"
        Me.txtGroupID.Properties.ReadOnly = True
        Me.txtGroupID.Size = New System.Drawing.Size(149, 20)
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
        Me.txtDealer.Location = New System.Drawing.Point(120, 9)
        Me.txtDealer.Name = "txtDealer"
        Me.txtDealer.Properties.ReadOnly = True
        Me.txtDealer.Size = New System.Drawing.Size(149, 20)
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
        Me.PanelControl3.Location = New System.Drawing.Point(11, 134)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(468, 33)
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
        'gcOrderInfo
        '
        Me.gcOrderInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcOrderInfo.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.gcOrderInfo.AppearanceCaption.Options.UseFont = True
        Me.gcOrderInfo.AppearanceCaption.Options.UseForeColor = True
        Me.gcOrderInfo.Controls.Add(Me.chkAutoSettle)
        Me.gcOrderInfo.Controls.Add(Me.lblFOBOIndicator)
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
        Me.gcOrderInfo.Size = New System.Drawing.Size(602, 224)
        Me.gcOrderInfo.TabIndex = 1333235
        Me.gcOrderInfo.Text = "gcOrderInfo"
        '
        'chkAutoSettle
        '
        Me.chkAutoSettle.Location = New System.Drawing.Point(394, 143)
        Me.chkAutoSettle.Name = "chkAutoSettle"
        Me.chkAutoSettle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoSettle.Properties.Appearance.Options.UseFont = True
        Me.chkAutoSettle.Properties.Caption = "chkAutoSettle"
        Me.chkAutoSettle.Size = New System.Drawing.Size(202, 19)
        Me.chkAutoSettle.TabIndex = 10
        Me.chkAutoSettle.Visible = False
        '
        'lblFOBOIndicator
        '
        Me.lblFOBOIndicator.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblFOBOIndicator.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblFOBOIndicator.Appearance.Options.UseFont = True
        Me.lblFOBOIndicator.Appearance.Options.UseForeColor = True
        Me.lblFOBOIndicator.Location = New System.Drawing.Point(15, 36)
        Me.lblFOBOIndicator.Name = "lblFOBOIndicator"
        Me.lblFOBOIndicator.Size = New System.Drawing.Size(94, 13)
        Me.lblFOBOIndicator.TabIndex = 1333237
        Me.lblFOBOIndicator.Text = "lblFOBOIndicator"
        '
        'pcExRate
        '
        Me.pcExRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcExRate.Controls.Add(Me.lblExchRate)
        Me.pcExRate.Controls.Add(Me.CalcWSRate)
        Me.pcExRate.Location = New System.Drawing.Point(5, 165)
        Me.pcExRate.Name = "pcExRate"
        Me.pcExRate.Size = New System.Drawing.Size(591, 24)
        Me.pcExRate.TabIndex = 12
        '
        'lblExchRate
        '
        Me.lblExchRate.Location = New System.Drawing.Point(10, 4)
        Me.lblExchRate.Name = "lblExchRate"
        Me.lblExchRate.Size = New System.Drawing.Size(56, 13)
        Me.lblExchRate.TabIndex = 133213
        Me.lblExchRate.Text = "lblExchRate"
        '
        'CalcWSRate
        '
        Me.CalcWSRate.Location = New System.Drawing.Point(122, 1)
        Me.CalcWSRate.Name = "CalcWSRate"
        Me.CalcWSRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSRate.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000)"
        Me.CalcWSRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSRate.Properties.Mask.EditMask = "n12"
        Me.CalcWSRate.Size = New System.Drawing.Size(214, 20)
        Me.CalcWSRate.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule4.ErrorText = "This value is not valid"
        ConditionValidationRule4.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFXDeal.SetValidationRule(Me.CalcWSRate, ConditionValidationRule4)
        '
        'cmbSettCurr
        '
        Me.cmbSettCurr.Location = New System.Drawing.Point(363, 75)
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
        Me.cmbSettleType.Location = New System.Drawing.Point(127, 75)
        Me.cmbSettleType.Name = "cmbSettleType"
        Me.cmbSettleType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbSettleType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettleType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSettleType.Size = New System.Drawing.Size(69, 20)
        Me.cmbSettleType.TabIndex = 1
        '
        'cmbCurr2
        '
        Me.cmbCurr2.Location = New System.Drawing.Point(479, 52)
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
        Me.cmbCurr1.Location = New System.Drawing.Point(363, 52)
        Me.cmbCurr1.Name = "cmbCurr1"
        Me.cmbCurr1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurr1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurr1.Size = New System.Drawing.Size(110, 20)
        Me.cmbCurr1.TabIndex = 7
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbCurr1, ConditionValidationRule5)
        Me.cmbCurr1.Visible = False
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(127, 98)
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
        Me.cmbFI.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem2.Text = "Bank/Financial Institution"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select Bank/Financial Institution."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFI.SuperTip = SuperToolTip2
        Me.cmbFI.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbFI, ConditionValidationRule6)
        '
        'lblBankBuySell
        '
        Me.lblBankBuySell.Location = New System.Drawing.Point(15, 146)
        Me.lblBankBuySell.Name = "lblBankBuySell"
        Me.lblBankBuySell.Size = New System.Drawing.Size(67, 13)
        Me.lblBankBuySell.TabIndex = 204
        Me.lblBankBuySell.Text = "lblBankBuySell"
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(15, 55)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 200
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(15, 78)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 201
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtpSpotDate
        '
        Me.dtpSpotDate.EditValue = Nothing
        Me.dtpSpotDate.Location = New System.Drawing.Point(199, 75)
        Me.dtpSpotDate.Name = "dtpSpotDate"
        Me.dtpSpotDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSpotDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSpotDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSpotDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSpotDate.Size = New System.Drawing.Size(142, 20)
        ToolTipTitleItem3.Text = "Spot Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please select Spot Date."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpSpotDate.SuperTip = SuperToolTip3
        Me.dtpSpotDate.TabIndex = 2
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.dtpSpotDate, ConditionValidationRule7)
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(127, 52)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem4.Text = "Trade Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please select Trade Date."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpTradeDate.SuperTip = SuperToolTip4
        Me.dtpTradeDate.TabIndex = 0
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.dtpTradeDate, ConditionValidationRule8)
        '
        'lblCounterParty
        '
        Me.lblCounterParty.Location = New System.Drawing.Point(15, 101)
        Me.lblCounterParty.Name = "lblCounterParty"
        Me.lblCounterParty.Size = New System.Drawing.Size(75, 13)
        Me.lblCounterParty.TabIndex = 133203
        Me.lblCounterParty.Text = "lblCounterParty"
        '
        'cmbCurrPair
        '
        Me.cmbCurrPair.Location = New System.Drawing.Point(127, 120)
        Me.cmbCurrPair.Name = "cmbCurrPair"
        Me.cmbCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbCurrPair.Properties.DropDownRows = 8
        Me.cmbCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrPair.Properties.HotTrackItems = False
        Me.cmbCurrPair.Properties.NullText = ""
        Me.cmbCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrPair.Size = New System.Drawing.Size(214, 20)
        Me.cmbCurrPair.TabIndex = 4
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbCurrPair, ConditionValidationRule9)
        '
        'cmbTranType2
        '
        Me.cmbTranType2.Location = New System.Drawing.Point(243, 143)
        Me.cmbTranType2.Name = "cmbTranType2"
        Me.cmbTranType2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType2.Properties.ReadOnly = True
        Me.cmbTranType2.Size = New System.Drawing.Size(110, 20)
        Me.cmbTranType2.TabIndex = 6
        Me.cmbTranType2.Visible = False
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(15, 123)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 1333217
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'cmbTranType1
        '
        Me.cmbTranType1.Location = New System.Drawing.Point(127, 143)
        Me.cmbTranType1.Name = "cmbTranType1"
        Me.cmbTranType1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTranType1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranType1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType1.Size = New System.Drawing.Size(110, 20)
        Me.cmbTranType1.TabIndex = 5
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpFXDeal.SetValidationRule(Me.cmbTranType1, ConditionValidationRule10)
        '
        'pcWSAmt
        '
        Me.pcWSAmt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcWSAmt.Appearance.Options.UseBackColor = True
        Me.pcWSAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcWSAmt.Controls.Add(Me.CalcWSAmt1)
        Me.pcWSAmt.Controls.Add(Me.CalcWSAmt2)
        Me.pcWSAmt.Controls.Add(Me.lblWSAmt)
        Me.pcWSAmt.Location = New System.Drawing.Point(5, 188)
        Me.pcWSAmt.Name = "pcWSAmt"
        Me.pcWSAmt.Size = New System.Drawing.Size(591, 24)
        Me.pcWSAmt.TabIndex = 11
        '
        'CalcWSAmt1
        '
        Me.CalcWSAmt1.Location = New System.Drawing.Point(122, 2)
        Me.CalcWSAmt1.Name = "CalcWSAmt1"
        Me.CalcWSAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSAmt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSAmt1.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSAmt1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSAmt1.Properties.Mask.EditMask = "n2"
        Me.CalcWSAmt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSAmt1.Size = New System.Drawing.Size(214, 20)
        Me.CalcWSAmt1.TabIndex = 9
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule11.ErrorText = "This value is not valid"
        ConditionValidationRule11.Value1 = 0.0R
        Me.dvpFXDealWS.SetValidationRule(Me.CalcWSAmt1, ConditionValidationRule11)
        '
        'CalcWSAmt2
        '
        Me.CalcWSAmt2.Location = New System.Drawing.Point(342, 2)
        Me.CalcWSAmt2.Name = "CalcWSAmt2"
        Me.CalcWSAmt2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSAmt2.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSAmt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSAmt2.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSAmt2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSAmt2.Properties.Mask.EditMask = "n2"
        Me.CalcWSAmt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSAmt2.Size = New System.Drawing.Size(214, 20)
        Me.CalcWSAmt2.TabIndex = 10
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule12.ErrorText = "This value is not valid"
        ConditionValidationRule12.Value1 = 0.0R
        Me.dvpFXDealWS.SetValidationRule(Me.CalcWSAmt2, ConditionValidationRule12)
        '
        'lblWSAmt
        '
        Me.lblWSAmt.Location = New System.Drawing.Point(10, 5)
        Me.lblWSAmt.Name = "lblWSAmt"
        Me.lblWSAmt.Size = New System.Drawing.Size(45, 13)
        Me.lblWSAmt.TabIndex = 90
        Me.lblWSAmt.Text = "lblWSAmt"
        '
        'PanelControl2
        '
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1222, 249)
        Me.PanelControl2.TabIndex = 52
        '
        'UcRPFXDealEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.GcHeaderFX)
        Me.Name = "UcRPFXDealEntry"
        Me.Size = New System.Drawing.Size(1320, 555)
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
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyPair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpUploadErrorList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUploadErrorList.ResumeLayout(False)
        CType(Me.ListBoxExcelUpload, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.chkAutoSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFXDeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFXDealWS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
