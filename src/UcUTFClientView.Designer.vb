<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GrdStockListing = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPriceCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpEnquiry = New DevExpress.XtraGrid.GridControl()
        Me.grdHolding = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Agent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Units = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPriceCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnExport = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpcServiceDetail = New DevExpress.XtraEditors.GroupControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbActionRequired = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCaller = New DevExpress.XtraEditors.TextEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LblCaller = New DevExpress.XtraEditors.LabelControl()
        Me.LblActionRequired = New DevExpress.XtraEditors.LabelControl()
        Me.LblType = New DevExpress.XtraEditors.LabelControl()
        Me.grpcEnquiryData = New DevExpress.XtraEditors.GroupControl()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbPrincipalCode = New FendarenControls.FendarenLookUpEdit()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LblPrincipalCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpPrincipalDetail = New DevExpress.XtraEditors.GroupControl()
        Me.LblFundD = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundN = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnitD = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockD = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateD = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccInceptionD = New DevExpress.XtraEditors.LabelControl()
        Me.LblUnitN = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockN = New DevExpress.XtraEditors.LabelControl()
        Me.LblDateN = New DevExpress.XtraEditors.LabelControl()
        Me.StrLastTransaction = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrincipalTypeN = New DevExpress.XtraEditors.LabelControl()
        Me.LblAccInceptionDateN = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrincipalTypeD = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrincipalCodeD = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrincipalCodeN = New DevExpress.XtraEditors.LabelControl()
        Me.lblFendarenD = New DevExpress.XtraEditors.LabelControl()
        Me.LblFendarenN = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrincipalNameD = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrincipalNameN = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LblClientViewEnquiry = New DevExpress.XtraEditors.LabelControl()
        Me.LblClientView = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.GrdStockListing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grpcServiceDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpcServiceDetail.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbActionRequired.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaller.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpcEnquiryData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpcEnquiryData.SuspendLayout()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPrincipalDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPrincipalDetail.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdStockListing
        '
        Me.GrdStockListing.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccProductType, Me.gccStockCode, Me.gccAgentCode, Me.gccFundName, Me.gccStockName, Me.gccAgentName, Me.gccTotalUnit, Me.gccTotalCost, Me.gccTotalValue, Me.gccPriceCurr})
        Me.GrdStockListing.GridControl = Me.grpEnquiry
        Me.GrdStockListing.GroupCount = 1
        Me.GrdStockListing.Name = "GrdStockListing"
        Me.GrdStockListing.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccProductType, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "FundCode"
        Me.gccFundCode.FieldName = "FundCode"
        Me.gccFundCode.MinWidth = 25
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 94
        '
        'gccProductType
        '
        Me.gccProductType.Caption = "ProductType"
        Me.gccProductType.FieldName = "ProductType"
        Me.gccProductType.MinWidth = 25
        Me.gccProductType.Name = "gccProductType"
        Me.gccProductType.Visible = True
        Me.gccProductType.VisibleIndex = 1
        Me.gccProductType.Width = 94
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "StockCode"
        Me.gccStockCode.FieldName = "StockCode"
        Me.gccStockCode.MinWidth = 25
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 1
        Me.gccStockCode.Width = 94
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "AgentCode"
        Me.gccAgentCode.FieldName = "AgentCode"
        Me.gccAgentCode.MinWidth = 25
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 2
        Me.gccAgentCode.Width = 94
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "FundName"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 25
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 3
        Me.gccFundName.Width = 94
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "StockName"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.MinWidth = 25
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 4
        Me.gccStockName.Width = 94
        '
        'gccAgentName
        '
        Me.gccAgentName.Caption = "AgentName"
        Me.gccAgentName.FieldName = "AgentName"
        Me.gccAgentName.MinWidth = 25
        Me.gccAgentName.Name = "gccAgentName"
        Me.gccAgentName.Visible = True
        Me.gccAgentName.VisibleIndex = 5
        Me.gccAgentName.Width = 94
        '
        'gccTotalUnit
        '
        Me.gccTotalUnit.Caption = "TotalUnit"
        Me.gccTotalUnit.FieldName = "TotalUnit"
        Me.gccTotalUnit.MinWidth = 25
        Me.gccTotalUnit.Name = "gccTotalUnit"
        Me.gccTotalUnit.Visible = True
        Me.gccTotalUnit.VisibleIndex = 6
        Me.gccTotalUnit.Width = 94
        '
        'gccTotalCost
        '
        Me.gccTotalCost.Caption = "TotalCost"
        Me.gccTotalCost.FieldName = "TotalCost"
        Me.gccTotalCost.MinWidth = 25
        Me.gccTotalCost.Name = "gccTotalCost"
        Me.gccTotalCost.Visible = True
        Me.gccTotalCost.VisibleIndex = 7
        Me.gccTotalCost.Width = 94
        '
        'gccTotalValue
        '
        Me.gccTotalValue.Caption = "TotalValue"
        Me.gccTotalValue.FieldName = "TotalValue"
        Me.gccTotalValue.MinWidth = 25
        Me.gccTotalValue.Name = "gccTotalValue"
        Me.gccTotalValue.Visible = True
        Me.gccTotalValue.VisibleIndex = 8
        Me.gccTotalValue.Width = 94
        '
        'gccPriceCurr
        '
        Me.gccPriceCurr.Caption = "PriceCurr"
        Me.gccPriceCurr.FieldName = "PriceCurr"
        Me.gccPriceCurr.MinWidth = 25
        Me.gccPriceCurr.Name = "gccPriceCurr"
        Me.gccPriceCurr.Visible = True
        Me.gccPriceCurr.VisibleIndex = 9
        Me.gccPriceCurr.Width = 94
        '
        'grpEnquiry
        '
        Me.grpEnquiry.Cursor = System.Windows.Forms.Cursors.Default
        Me.grpEnquiry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEnquiry.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridLevelNode1.LevelTemplate = Me.GrdStockListing
        GridLevelNode1.RelationName = "StockByFund"
        Me.grpEnquiry.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grpEnquiry.Location = New System.Drawing.Point(0, 183)
        Me.grpEnquiry.MainView = Me.grdHolding
        Me.grpEnquiry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpEnquiry.Name = "grpEnquiry"
        Me.grpEnquiry.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnExport})
        Me.grpEnquiry.Size = New System.Drawing.Size(1052, 471)
        Me.grpEnquiry.TabIndex = 34
        Me.grpEnquiry.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdHolding, Me.GrdStockListing})
        '
        'grdHolding
        '
        Me.grdHolding.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FundName, Me.Agent, Me.Units, Me.MarketValue, Me.StockCode, Me.gcStockName, Me.gcPriceCurr})
        Me.grdHolding.DetailHeight = 431
        Me.grdHolding.GridControl = Me.grpEnquiry
        Me.grdHolding.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalValue", Me.MarketValue, "#,##0.00;(#,##0.00);0.00")})
        Me.grdHolding.Name = "grdHolding"
        Me.grdHolding.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdHolding.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdHolding.OptionsView.ShowFooter = True
        '
        'FundName
        '
        Me.FundName.Caption = "Fund Name"
        Me.FundName.FieldName = "FundName"
        Me.FundName.MinWidth = 23
        Me.FundName.Name = "FundName"
        Me.FundName.OptionsColumn.AllowEdit = False
        Me.FundName.Visible = True
        Me.FundName.VisibleIndex = 0
        Me.FundName.Width = 131
        '
        'Agent
        '
        Me.Agent.Caption = "Agent Name"
        Me.Agent.FieldName = "AgentName"
        Me.Agent.MinWidth = 24
        Me.Agent.Name = "Agent"
        Me.Agent.OptionsColumn.AllowEdit = False
        Me.Agent.Visible = True
        Me.Agent.VisibleIndex = 1
        Me.Agent.Width = 142
        '
        'Units
        '
        Me.Units.Caption = "Units"
        Me.Units.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.Units.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Units.FieldName = "TotalUnit"
        Me.Units.MinWidth = 23
        Me.Units.Name = "Units"
        Me.Units.OptionsColumn.AllowEdit = False
        Me.Units.Visible = True
        Me.Units.VisibleIndex = 2
        Me.Units.Width = 131
        '
        'MarketValue
        '
        Me.MarketValue.Caption = "Market Value"
        Me.MarketValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.MarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MarketValue.FieldName = "TotalValue"
        Me.MarketValue.MinWidth = 23
        Me.MarketValue.Name = "MarketValue"
        Me.MarketValue.OptionsColumn.AllowEdit = False
        Me.MarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalValue", "Total = {0:n2}")})
        Me.MarketValue.Visible = True
        Me.MarketValue.VisibleIndex = 3
        Me.MarketValue.Width = 151
        '
        'StockCode
        '
        Me.StockCode.Caption = "StockCode"
        Me.StockCode.FieldName = "StockCode"
        Me.StockCode.MinWidth = 25
        Me.StockCode.Name = "StockCode"
        Me.StockCode.Width = 94
        '
        'gcStockName
        '
        Me.gcStockName.Caption = "StockName"
        Me.gcStockName.FieldName = "StockName"
        Me.gcStockName.MinWidth = 25
        Me.gcStockName.Name = "gcStockName"
        Me.gcStockName.Width = 94
        '
        'gcPriceCurr
        '
        Me.gcPriceCurr.Caption = "PriceCurr"
        Me.gcPriceCurr.FieldName = "PriceCurr"
        Me.gcPriceCurr.MinWidth = 25
        Me.gcPriceCurr.Name = "gcPriceCurr"
        Me.gcPriceCurr.Width = 94
        '
        'btnExport
        '
        Me.btnExport.AutoHeight = False
        Me.btnExport.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Export", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnExport.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnExport.Name = "btnExport"
        Me.btnExport.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpcServiceDetail)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpcEnquiryData)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grpEnquiry)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grpPrincipalDetail)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1420, 654)
        Me.SplitContainerControl1.SplitterPosition = 356
        Me.SplitContainerControl1.TabIndex = 0
        '
        'grpcServiceDetail
        '
        Me.grpcServiceDetail.Controls.Add(Me.Panel3)
        Me.grpcServiceDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpcServiceDetail.Location = New System.Drawing.Point(0, 183)
        Me.grpcServiceDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpcServiceDetail.Name = "grpcServiceDetail"
        Me.grpcServiceDetail.Size = New System.Drawing.Size(356, 471)
        Me.grpcServiceDetail.TabIndex = 33
        Me.grpcServiceDetail.Text = "grpcServiceDetail"
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.Controls.Add(Me.CmbFundCode)
        Me.Panel3.Controls.Add(Me.LblFundCode)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Controls.Add(Me.btnReset)
        Me.Panel3.Controls.Add(Me.cmbType)
        Me.Panel3.Controls.Add(Me.cmbActionRequired)
        Me.Panel3.Controls.Add(Me.txtRemarks)
        Me.Panel3.Controls.Add(Me.txtCaller)
        Me.Panel3.Controls.Add(Me.LblRemarks)
        Me.Panel3.Controls.Add(Me.LblCaller)
        Me.Panel3.Controls.Add(Me.LblActionRequired)
        Me.Panel3.Controls.Add(Me.LblType)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(2, 28)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(352, 441)
        Me.Panel3.TabIndex = 26
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(126, 18)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 408
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(182, 22)
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Fund Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbFundCode.SuperTip = SuperToolTip1
        Me.CmbFundCode.TabIndex = 25
        '
        'LblFundCode
        '
        Me.LblFundCode.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblFundCode.Appearance.Options.UseBackColor = True
        Me.LblFundCode.Location = New System.Drawing.Point(10, 24)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 26
        Me.LblFundCode.Text = "LblFundCode"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.Location = New System.Drawing.Point(180, 282)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 47)
        ToolTipTitleItem2.Text = "Save Orders"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to Save Orders"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "BtnSave"
        '
        'btnReset
        '
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.Location = New System.Drawing.Point(42, 282)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(132, 47)
        ToolTipTitleItem3.Text = "Reset"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to Reset the Screen"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnReset.SuperTip = SuperToolTip3
        Me.btnReset.TabIndex = 7
        Me.btnReset.Text = "BtnReset"
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(126, 86)
        Me.cmbType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbType.Properties.Items.AddRange(New Object() {"Tel", "Email", "Other"})
        Me.cmbType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbType.Size = New System.Drawing.Size(182, 22)
        Me.cmbType.TabIndex = 3
        '
        'cmbActionRequired
        '
        Me.cmbActionRequired.Location = New System.Drawing.Point(126, 118)
        Me.cmbActionRequired.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbActionRequired.Name = "cmbActionRequired"
        Me.cmbActionRequired.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbActionRequired.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbActionRequired.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbActionRequired.Size = New System.Drawing.Size(182, 22)
        Me.cmbActionRequired.TabIndex = 4
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(126, 150)
        Me.txtRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(183, 128)
        Me.txtRemarks.TabIndex = 5
        '
        'txtCaller
        '
        Me.txtCaller.Location = New System.Drawing.Point(126, 54)
        Me.txtCaller.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCaller.Name = "txtCaller"
        Me.txtCaller.Size = New System.Drawing.Size(183, 22)
        Me.txtCaller.TabIndex = 2
        '
        'LblRemarks
        '
        Me.LblRemarks.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblRemarks.Appearance.Options.UseBackColor = True
        Me.LblRemarks.Location = New System.Drawing.Point(10, 152)
        Me.LblRemarks.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(66, 16)
        Me.LblRemarks.TabIndex = 24
        Me.LblRemarks.Text = "LblRemarks"
        '
        'LblCaller
        '
        Me.LblCaller.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblCaller.Appearance.Options.UseBackColor = True
        Me.LblCaller.Location = New System.Drawing.Point(10, 60)
        Me.LblCaller.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCaller.Name = "LblCaller"
        Me.LblCaller.Size = New System.Drawing.Size(49, 16)
        Me.LblCaller.TabIndex = 24
        Me.LblCaller.Text = "LblCaller"
        '
        'LblActionRequired
        '
        Me.LblActionRequired.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblActionRequired.Appearance.Options.UseBackColor = True
        Me.LblActionRequired.Location = New System.Drawing.Point(10, 124)
        Me.LblActionRequired.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblActionRequired.Name = "LblActionRequired"
        Me.LblActionRequired.Size = New System.Drawing.Size(102, 16)
        Me.LblActionRequired.TabIndex = 24
        Me.LblActionRequired.Text = "LblActionRequired"
        '
        'LblType
        '
        Me.LblType.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblType.Appearance.Options.UseBackColor = True
        Me.LblType.Location = New System.Drawing.Point(10, 92)
        Me.LblType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(44, 16)
        Me.LblType.TabIndex = 24
        Me.LblType.Text = "LblType"
        Me.LblType.UseMnemonic = False
        '
        'grpcEnquiryData
        '
        Me.grpcEnquiryData.Controls.Add(Me.CmbProductType)
        Me.grpcEnquiryData.Controls.Add(Me.LblProductType)
        Me.grpcEnquiryData.Controls.Add(Me.CmbPrincipalCode)
        Me.grpcEnquiryData.Controls.Add(Me.BtnSearch)
        Me.grpcEnquiryData.Controls.Add(Me.LblPrincipalCode)
        Me.grpcEnquiryData.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpcEnquiryData.Location = New System.Drawing.Point(0, 0)
        Me.grpcEnquiryData.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpcEnquiryData.Name = "grpcEnquiryData"
        Me.grpcEnquiryData.Size = New System.Drawing.Size(356, 183)
        Me.grpcEnquiryData.TabIndex = 32
        Me.grpcEnquiryData.Text = "grpcEnquiryData"
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(128, 90)
        Me.CmbProductType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbProductType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.PopupWidth = 408
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProductType.Size = New System.Drawing.Size(182, 22)
        ToolTipTitleItem4.Text = "Product Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Product Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbProductType.SuperTip = SuperToolTip4
        Me.CmbProductType.TabIndex = 24
        '
        'LblProductType
        '
        Me.LblProductType.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblProductType.Appearance.Options.UseBackColor = True
        Me.LblProductType.Location = New System.Drawing.Point(14, 92)
        Me.LblProductType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(87, 16)
        Me.LblProductType.TabIndex = 25
        Me.LblProductType.Text = "LblProductType"
        '
        'CmbPrincipalCode
        '
        Me.CmbPrincipalCode.Location = New System.Drawing.Point(128, 50)
        Me.CmbPrincipalCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbPrincipalCode.Name = "CmbPrincipalCode"
        Me.CmbPrincipalCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbPrincipalCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPrincipalCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbPrincipalCode.Properties.DropDownRows = 8
        Me.CmbPrincipalCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbPrincipalCode.Properties.HotTrackItems = False
        Me.CmbPrincipalCode.Properties.NullText = ""
        Me.CmbPrincipalCode.Properties.PopupWidth = 408
        Me.CmbPrincipalCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPrincipalCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPrincipalCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPrincipalCode.Size = New System.Drawing.Size(182, 22)
        ToolTipTitleItem5.Text = "Principal Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Principal Code"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CmbPrincipalCode.SuperTip = SuperToolTip5
        Me.CmbPrincipalCode.TabIndex = 0
        '
        'BtnSearch
        '
        Me.BtnSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.BtnSearch.Appearance.Options.UseFont = True
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Search
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(2, 137)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(352, 44)
        Me.BtnSearch.TabIndex = 1
        '
        'LblPrincipalCode
        '
        Me.LblPrincipalCode.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblPrincipalCode.Appearance.Options.UseBackColor = True
        Me.LblPrincipalCode.Location = New System.Drawing.Point(14, 52)
        Me.LblPrincipalCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipalCode.Name = "LblPrincipalCode"
        Me.LblPrincipalCode.Size = New System.Drawing.Size(93, 16)
        Me.LblPrincipalCode.TabIndex = 23
        Me.LblPrincipalCode.Text = "LblPrincipalCode"
        '
        'grpPrincipalDetail
        '
        Me.grpPrincipalDetail.Controls.Add(Me.LblFundD)
        Me.grpPrincipalDetail.Controls.Add(Me.LblFundN)
        Me.grpPrincipalDetail.Controls.Add(Me.lblUnitD)
        Me.grpPrincipalDetail.Controls.Add(Me.LblStockD)
        Me.grpPrincipalDetail.Controls.Add(Me.lblDateD)
        Me.grpPrincipalDetail.Controls.Add(Me.lblAccInceptionD)
        Me.grpPrincipalDetail.Controls.Add(Me.LblUnitN)
        Me.grpPrincipalDetail.Controls.Add(Me.LblStockN)
        Me.grpPrincipalDetail.Controls.Add(Me.LblDateN)
        Me.grpPrincipalDetail.Controls.Add(Me.StrLastTransaction)
        Me.grpPrincipalDetail.Controls.Add(Me.LblPrincipalTypeN)
        Me.grpPrincipalDetail.Controls.Add(Me.LblAccInceptionDateN)
        Me.grpPrincipalDetail.Controls.Add(Me.LblPrincipalTypeD)
        Me.grpPrincipalDetail.Controls.Add(Me.LblPrincipalCodeD)
        Me.grpPrincipalDetail.Controls.Add(Me.LblPrincipalCodeN)
        Me.grpPrincipalDetail.Controls.Add(Me.lblFendarenD)
        Me.grpPrincipalDetail.Controls.Add(Me.LblFendarenN)
        Me.grpPrincipalDetail.Controls.Add(Me.lblPrincipalNameD)
        Me.grpPrincipalDetail.Controls.Add(Me.LblPrincipalNameN)
        Me.grpPrincipalDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpPrincipalDetail.Location = New System.Drawing.Point(0, 0)
        Me.grpPrincipalDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpPrincipalDetail.Name = "grpPrincipalDetail"
        Me.grpPrincipalDetail.Size = New System.Drawing.Size(1052, 183)
        Me.grpPrincipalDetail.TabIndex = 35
        Me.grpPrincipalDetail.Text = "grpPrincipalDetail"
        '
        'LblFundD
        '
        Me.LblFundD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblFundD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblFundD.Appearance.Options.UseBackColor = True
        Me.LblFundD.Appearance.Options.UseForeColor = True
        Me.LblFundD.Location = New System.Drawing.Point(624, 92)
        Me.LblFundD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFundD.Name = "LblFundD"
        Me.LblFundD.Size = New System.Drawing.Size(5, 16)
        Me.LblFundD.TabIndex = 24
        Me.LblFundD.Text = "-"
        '
        'LblFundN
        '
        Me.LblFundN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblFundN.Appearance.Options.UseBackColor = True
        Me.LblFundN.Location = New System.Drawing.Point(508, 92)
        Me.LblFundN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFundN.Name = "LblFundN"
        Me.LblFundN.Size = New System.Drawing.Size(52, 16)
        Me.LblFundN.TabIndex = 25
        Me.LblFundN.Text = "LblFundN"
        '
        'lblUnitD
        '
        Me.lblUnitD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblUnitD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.lblUnitD.Appearance.Options.UseBackColor = True
        Me.lblUnitD.Appearance.Options.UseForeColor = True
        Me.lblUnitD.Location = New System.Drawing.Point(624, 144)
        Me.lblUnitD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblUnitD.Name = "lblUnitD"
        Me.lblUnitD.Size = New System.Drawing.Size(5, 16)
        Me.lblUnitD.TabIndex = 23
        Me.lblUnitD.Text = "-"
        '
        'LblStockD
        '
        Me.LblStockD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblStockD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblStockD.Appearance.Options.UseBackColor = True
        Me.LblStockD.Appearance.Options.UseForeColor = True
        Me.LblStockD.Location = New System.Drawing.Point(624, 118)
        Me.LblStockD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStockD.Name = "LblStockD"
        Me.LblStockD.Size = New System.Drawing.Size(5, 16)
        Me.LblStockD.TabIndex = 23
        Me.LblStockD.Text = "-"
        '
        'lblDateD
        '
        Me.lblDateD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.lblDateD.Appearance.Options.UseBackColor = True
        Me.lblDateD.Appearance.Options.UseForeColor = True
        Me.lblDateD.Location = New System.Drawing.Point(624, 66)
        Me.lblDateD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblDateD.Name = "lblDateD"
        Me.lblDateD.Size = New System.Drawing.Size(5, 16)
        Me.lblDateD.TabIndex = 23
        Me.lblDateD.Text = "-"
        '
        'lblAccInceptionD
        '
        Me.lblAccInceptionD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblAccInceptionD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.lblAccInceptionD.Appearance.Options.UseBackColor = True
        Me.lblAccInceptionD.Appearance.Options.UseForeColor = True
        Me.lblAccInceptionD.Location = New System.Drawing.Point(157, 144)
        Me.lblAccInceptionD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblAccInceptionD.Name = "lblAccInceptionD"
        Me.lblAccInceptionD.Size = New System.Drawing.Size(5, 16)
        Me.lblAccInceptionD.TabIndex = 23
        Me.lblAccInceptionD.Text = "-"
        '
        'LblUnitN
        '
        Me.LblUnitN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblUnitN.Appearance.Options.UseBackColor = True
        Me.LblUnitN.Location = New System.Drawing.Point(508, 144)
        Me.LblUnitN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblUnitN.Name = "LblUnitN"
        Me.LblUnitN.Size = New System.Drawing.Size(46, 16)
        Me.LblUnitN.TabIndex = 23
        Me.LblUnitN.Text = "LblUnitN"
        '
        'LblStockN
        '
        Me.LblStockN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblStockN.Appearance.Options.UseBackColor = True
        Me.LblStockN.Location = New System.Drawing.Point(508, 118)
        Me.LblStockN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStockN.Name = "LblStockN"
        Me.LblStockN.Size = New System.Drawing.Size(55, 16)
        Me.LblStockN.TabIndex = 23
        Me.LblStockN.Text = "LblStockN"
        '
        'LblDateN
        '
        Me.LblDateN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblDateN.Appearance.Options.UseBackColor = True
        Me.LblDateN.Location = New System.Drawing.Point(508, 66)
        Me.LblDateN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDateN.Name = "LblDateN"
        Me.LblDateN.Size = New System.Drawing.Size(50, 16)
        Me.LblDateN.TabIndex = 23
        Me.LblDateN.Text = "LblDateN"
        '
        'StrLastTransaction
        '
        Me.StrLastTransaction.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.StrLastTransaction.Appearance.Options.UseBackColor = True
        Me.StrLastTransaction.Location = New System.Drawing.Point(411, 41)
        Me.StrLastTransaction.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.StrLastTransaction.Name = "StrLastTransaction"
        Me.StrLastTransaction.Size = New System.Drawing.Size(107, 16)
        Me.StrLastTransaction.TabIndex = 23
        Me.StrLastTransaction.Text = "StrLastTransaction"
        '
        'LblPrincipalTypeN
        '
        Me.LblPrincipalTypeN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblPrincipalTypeN.Appearance.Options.UseBackColor = True
        Me.LblPrincipalTypeN.Location = New System.Drawing.Point(26, 92)
        Me.LblPrincipalTypeN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipalTypeN.Name = "LblPrincipalTypeN"
        Me.LblPrincipalTypeN.Size = New System.Drawing.Size(100, 16)
        Me.LblPrincipalTypeN.TabIndex = 23
        Me.LblPrincipalTypeN.Text = "LblPrincipalTypeN"
        '
        'LblAccInceptionDateN
        '
        Me.LblAccInceptionDateN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblAccInceptionDateN.Appearance.Options.UseBackColor = True
        Me.LblAccInceptionDateN.Location = New System.Drawing.Point(26, 144)
        Me.LblAccInceptionDateN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAccInceptionDateN.Name = "LblAccInceptionDateN"
        Me.LblAccInceptionDateN.Size = New System.Drawing.Size(122, 16)
        Me.LblAccInceptionDateN.TabIndex = 23
        Me.LblAccInceptionDateN.Text = "LblAccInceptionDateN"
        '
        'LblPrincipalTypeD
        '
        Me.LblPrincipalTypeD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblPrincipalTypeD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblPrincipalTypeD.Appearance.Options.UseBackColor = True
        Me.LblPrincipalTypeD.Appearance.Options.UseForeColor = True
        Me.LblPrincipalTypeD.Location = New System.Drawing.Point(157, 92)
        Me.LblPrincipalTypeD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipalTypeD.Name = "LblPrincipalTypeD"
        Me.LblPrincipalTypeD.Size = New System.Drawing.Size(5, 16)
        Me.LblPrincipalTypeD.TabIndex = 23
        Me.LblPrincipalTypeD.Text = "-"
        '
        'LblPrincipalCodeD
        '
        Me.LblPrincipalCodeD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblPrincipalCodeD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblPrincipalCodeD.Appearance.Options.UseBackColor = True
        Me.LblPrincipalCodeD.Appearance.Options.UseForeColor = True
        Me.LblPrincipalCodeD.Location = New System.Drawing.Point(157, 66)
        Me.LblPrincipalCodeD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipalCodeD.Name = "LblPrincipalCodeD"
        Me.LblPrincipalCodeD.Size = New System.Drawing.Size(5, 16)
        Me.LblPrincipalCodeD.TabIndex = 23
        Me.LblPrincipalCodeD.Text = "-"
        '
        'LblPrincipalCodeN
        '
        Me.LblPrincipalCodeN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblPrincipalCodeN.Appearance.Options.UseBackColor = True
        Me.LblPrincipalCodeN.Location = New System.Drawing.Point(26, 66)
        Me.LblPrincipalCodeN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipalCodeN.Name = "LblPrincipalCodeN"
        Me.LblPrincipalCodeN.Size = New System.Drawing.Size(101, 16)
        Me.LblPrincipalCodeN.TabIndex = 23
        Me.LblPrincipalCodeN.Text = "LblPrincipalCodeN"
        '
        'lblFendarenD
        '
        Me.lblFendarenD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblFendarenD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.lblFendarenD.Appearance.Options.UseBackColor = True
        Me.lblFendarenD.Appearance.Options.UseForeColor = True
        Me.lblFendarenD.Location = New System.Drawing.Point(157, 118)
        Me.lblFendarenD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblFendarenD.Name = "lblFendarenD"
        Me.lblFendarenD.Size = New System.Drawing.Size(5, 16)
        Me.lblFendarenD.TabIndex = 23
        Me.lblFendarenD.Text = "-"
        '
        'LblFendarenN
        '
        Me.LblFendarenN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblFendarenN.Appearance.Options.UseBackColor = True
        Me.LblFendarenN.Location = New System.Drawing.Point(26, 118)
        Me.LblFendarenN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFendarenN.Name = "LblFendarenN"
        Me.LblFendarenN.Size = New System.Drawing.Size(53, 16)
        Me.LblFendarenN.TabIndex = 23
        Me.LblFendarenN.Text = "LblFendarenN"
        '
        'lblPrincipalNameD
        '
        Me.lblPrincipalNameD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPrincipalNameD.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.lblPrincipalNameD.Appearance.Options.UseBackColor = True
        Me.lblPrincipalNameD.Appearance.Options.UseForeColor = True
        Me.lblPrincipalNameD.Location = New System.Drawing.Point(157, 41)
        Me.lblPrincipalNameD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPrincipalNameD.Name = "lblPrincipalNameD"
        Me.lblPrincipalNameD.Size = New System.Drawing.Size(5, 16)
        Me.lblPrincipalNameD.TabIndex = 23
        Me.lblPrincipalNameD.Text = "-"
        '
        'LblPrincipalNameN
        '
        Me.LblPrincipalNameN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblPrincipalNameN.Appearance.Options.UseBackColor = True
        Me.LblPrincipalNameN.Location = New System.Drawing.Point(26, 41)
        Me.LblPrincipalNameN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipalNameN.Name = "LblPrincipalNameN"
        Me.LblPrincipalNameN.Size = New System.Drawing.Size(105, 16)
        Me.LblPrincipalNameN.TabIndex = 23
        Me.LblPrincipalNameN.Text = "LblPrincipalNameN"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pHeader)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1424, 67)
        Me.PanelControl1.TabIndex = 1
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblClientViewEnquiry)
        Me.pHeader.Controls.Add(Me.LblClientView)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pHeader.Location = New System.Drawing.Point(2, 2)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1420, 63)
        Me.pHeader.TabIndex = 15
        '
        'LblClientViewEnquiry
        '
        Me.LblClientViewEnquiry.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClientViewEnquiry.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblClientViewEnquiry.Appearance.Options.UseFont = True
        Me.LblClientViewEnquiry.Appearance.Options.UseForeColor = True
        Me.LblClientViewEnquiry.Location = New System.Drawing.Point(26, 31)
        Me.LblClientViewEnquiry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblClientViewEnquiry.Name = "LblClientViewEnquiry"
        Me.LblClientViewEnquiry.Size = New System.Drawing.Size(127, 20)
        Me.LblClientViewEnquiry.TabIndex = 1
        Me.LblClientViewEnquiry.Text = "LblClientViewEnquiry"
        '
        'LblClientView
        '
        Me.LblClientView.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClientView.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblClientView.Appearance.Options.UseFont = True
        Me.LblClientView.Appearance.Options.UseForeColor = True
        Me.LblClientView.Location = New System.Drawing.Point(26, 2)
        Me.LblClientView.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblClientView.Name = "LblClientView"
        Me.LblClientView.Size = New System.Drawing.Size(111, 28)
        Me.LblClientView.TabIndex = 0
        Me.LblClientView.Text = "LblClientView"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplitContainerControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 67)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1424, 658)
        Me.PanelControl2.TabIndex = 2
        '
        'UcUTFClientView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcUTFClientView"
        Me.Size = New System.Drawing.Size(1424, 725)
        CType(Me.GrdStockListing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grpcServiceDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpcServiceDetail.ResumeLayout(False)
        Me.grpcServiceDetail.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbActionRequired.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaller.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpcEnquiryData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpcEnquiryData.ResumeLayout(False)
        Me.grpcEnquiryData.PerformLayout()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPrincipalDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPrincipalDetail.ResumeLayout(False)
        Me.grpPrincipalDetail.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grpcServiceDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbActionRequired As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCaller As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCaller As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblActionRequired As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpcEnquiryData As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbPrincipalCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblPrincipalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpEnquiry As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdHolding As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Agent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Units As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents grpPrincipalDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblUnitD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAccInceptionD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUnitN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDateN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StrLastTransaction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrincipalTypeN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAccInceptionDateN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrincipalTypeD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrincipalCodeD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFendarenD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFendarenN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrincipalNameD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrincipalNameN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pHeader As Panel
    Friend WithEvents LblClientViewEnquiry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblClientView As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPrincipalCodeN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrdStockListing As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPriceCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTotalUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTotalCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTotalValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPriceCurr As DevExpress.XtraGrid.Columns.GridColumn
End Class
