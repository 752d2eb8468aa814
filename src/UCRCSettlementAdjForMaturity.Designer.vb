<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRCSettlementAdjForMaturity
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterestReceived = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAdjustmentInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalPI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTransactionCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMatureDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveAdjustment = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(0, 128)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1535, 527)
        Me.GridControl1.TabIndex = 18
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvSelection, Me.GvFund, Me.GvPrinciple, Me.GvInterestReceived, Me.GvAdjustmentInterest, Me.GvTotalPI, Me.GvRate, Me.GvFinancialInstitution, Me.GvStockCode, Me.GvPaymentEntity, Me.GvCashEventID, Me.GvTransactionCode, Me.GvSettleID, Me.GvMatureDate})
        Me.GridView1.DetailHeight = 431
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GridView1.OptionsView.BestFitMaxRowCount = 1
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFinancialInstitution, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFund, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvSelection
        '
        Me.GvSelection.Caption = "GvSelection"
        Me.GvSelection.FieldName = "Selection"
        Me.GvSelection.MinWidth = 82
        Me.GvSelection.Name = "GvSelection"
        Me.GvSelection.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvSelection.OptionsColumn.FixedWidth = True
        Me.GvSelection.OptionsFilter.AllowAutoFilter = False
        Me.GvSelection.OptionsFilter.AllowFilter = False
        Me.GvSelection.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.GvSelection.Visible = True
        Me.GvSelection.VisibleIndex = 0
        Me.GvSelection.Width = 82
        '
        'GvFund
        '
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.MinWidth = 117
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowEdit = False
        Me.GvFund.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvFund.OptionsColumn.FixedWidth = True
        Me.GvFund.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 1
        Me.GvFund.Width = 175
        '
        'GvPrinciple
        '
        Me.GvPrinciple.Caption = "GvPrinciple"
        Me.GvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple.FieldName = "UnitFaceValue"
        Me.GvPrinciple.MinWidth = 117
        Me.GvPrinciple.Name = "GvPrinciple"
        Me.GvPrinciple.OptionsColumn.AllowEdit = False
        Me.GvPrinciple.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPrinciple.OptionsColumn.FixedWidth = True
        Me.GvPrinciple.Visible = True
        Me.GvPrinciple.VisibleIndex = 2
        Me.GvPrinciple.Width = 93
        '
        'GvInterestReceived
        '
        Me.GvInterestReceived.Caption = "GvInterestReceived"
        Me.GvInterestReceived.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterestReceived.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterestReceived.FieldName = "TranIncome"
        Me.GvInterestReceived.MinWidth = 117
        Me.GvInterestReceived.Name = "GvInterestReceived"
        Me.GvInterestReceived.OptionsColumn.AllowEdit = False
        Me.GvInterestReceived.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvInterestReceived.OptionsColumn.FixedWidth = True
        Me.GvInterestReceived.Visible = True
        Me.GvInterestReceived.VisibleIndex = 3
        Me.GvInterestReceived.Width = 205
        '
        'GvAdjustmentInterest
        '
        Me.GvAdjustmentInterest.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvAdjustmentInterest.AppearanceCell.Options.UseBackColor = True
        Me.GvAdjustmentInterest.Caption = "GvAdjustmentInterest"
        Me.GvAdjustmentInterest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdjustmentInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvAdjustmentInterest.FieldName = "TranIncomeAdj"
        Me.GvAdjustmentInterest.MinWidth = 140
        Me.GvAdjustmentInterest.Name = "GvAdjustmentInterest"
        Me.GvAdjustmentInterest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvAdjustmentInterest.OptionsColumn.FixedWidth = True
        Me.GvAdjustmentInterest.Visible = True
        Me.GvAdjustmentInterest.VisibleIndex = 4
        Me.GvAdjustmentInterest.Width = 87
        '
        'GvTotalPI
        '
        Me.GvTotalPI.Caption = "GvTotalPI"
        Me.GvTotalPI.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalPI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalPI.FieldName = "Total"
        Me.GvTotalPI.MinWidth = 140
        Me.GvTotalPI.Name = "GvTotalPI"
        Me.GvTotalPI.OptionsColumn.AllowEdit = False
        Me.GvTotalPI.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvTotalPI.OptionsColumn.FixedWidth = True
        Me.GvTotalPI.Visible = True
        Me.GvTotalPI.VisibleIndex = 5
        Me.GvTotalPI.Width = 117
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.FieldName = "TranYTM"
        Me.GvRate.MinWidth = 70
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.AllowEdit = False
        Me.GvRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvRate.OptionsColumn.FixedWidth = True
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 6
        Me.GvRate.Width = 70
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "qCPCode"
        Me.GvFinancialInstitution.FieldNameSortGroup = "qCPCode"
        Me.GvFinancialInstitution.MinWidth = 140
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.AllowEdit = False
        Me.GvFinancialInstitution.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvFinancialInstitution.OptionsColumn.FixedWidth = True
        Me.GvFinancialInstitution.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 7
        Me.GvFinancialInstitution.Width = 140
        '
        'GvStockCode
        '
        Me.GvStockCode.Caption = "GvStockCode"
        Me.GvStockCode.FieldName = "qStockCode"
        Me.GvStockCode.MinWidth = 140
        Me.GvStockCode.Name = "GvStockCode"
        Me.GvStockCode.OptionsColumn.AllowEdit = False
        Me.GvStockCode.Visible = True
        Me.GvStockCode.VisibleIndex = 11
        Me.GvStockCode.Width = 140
        '
        'GvPaymentEntity
        '
        Me.GvPaymentEntity.Caption = "GvPaymentEntity"
        Me.GvPaymentEntity.FieldName = "PaymentEntity"
        Me.GvPaymentEntity.MinWidth = 140
        Me.GvPaymentEntity.Name = "GvPaymentEntity"
        Me.GvPaymentEntity.OptionsColumn.AllowEdit = False
        Me.GvPaymentEntity.Visible = True
        Me.GvPaymentEntity.VisibleIndex = 8
        Me.GvPaymentEntity.Width = 140
        '
        'GvCashEventID
        '
        Me.GvCashEventID.Caption = "GvCashEventID"
        Me.GvCashEventID.FieldName = "qEventTrxID"
        Me.GvCashEventID.MinWidth = 175
        Me.GvCashEventID.Name = "GvCashEventID"
        Me.GvCashEventID.OptionsColumn.AllowEdit = False
        Me.GvCashEventID.Visible = True
        Me.GvCashEventID.VisibleIndex = 10
        Me.GvCashEventID.Width = 175
        '
        'GvTransactionCode
        '
        Me.GvTransactionCode.Caption = "GvTransactionCode"
        Me.GvTransactionCode.FieldName = "qTrnCode"
        Me.GvTransactionCode.MinWidth = 70
        Me.GvTransactionCode.Name = "GvTransactionCode"
        Me.GvTransactionCode.OptionsColumn.AllowEdit = False
        Me.GvTransactionCode.Visible = True
        Me.GvTransactionCode.VisibleIndex = 9
        Me.GvTransactionCode.Width = 87
        '
        'GvSettleID
        '
        Me.GvSettleID.Caption = "GvSettleID"
        Me.GvSettleID.FieldName = "SettleID"
        Me.GvSettleID.MinWidth = 23
        Me.GvSettleID.Name = "GvSettleID"
        Me.GvSettleID.OptionsColumn.AllowEdit = False
        Me.GvSettleID.Visible = True
        Me.GvSettleID.VisibleIndex = 13
        Me.GvSettleID.Width = 87
        '
        'GvMatureDate
        '
        Me.GvMatureDate.Caption = "GvMatureDate"
        Me.GvMatureDate.FieldName = "TradeDate"
        Me.GvMatureDate.MinWidth = 23
        Me.GvMatureDate.Name = "GvMatureDate"
        Me.GvMatureDate.OptionsColumn.AllowEdit = False
        Me.GvMatureDate.Visible = True
        Me.GvMatureDate.VisibleIndex = 12
        Me.GvMatureDate.Width = 87
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.DetailHeight = 431
        Me.GridView3.GridControl = Me.GridControl1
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnLoadAll)
        Me.Panel2.Controls.Add(Me.btnSaveAdjustment)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(475, 20)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1056, 80)
        Me.Panel2.TabIndex = 69
        '
        'btnLoadAll
        '
        Me.btnLoadAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnLoadAll.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLoadAll.Location = New System.Drawing.Point(818, 0)
        Me.btnLoadAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(119, 80)
        Me.btnLoadAll.TabIndex = 69
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'btnSaveAdjustment
        '
        Me.btnSaveAdjustment.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveAdjustment.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnSaveAdjustment.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveAdjustment.Location = New System.Drawing.Point(937, 0)
        Me.btnSaveAdjustment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveAdjustment.Name = "btnSaveAdjustment"
        Me.btnSaveAdjustment.Size = New System.Drawing.Size(119, 80)
        Me.btnSaveAdjustment.TabIndex = 8
        Me.btnSaveAdjustment.Text = "btnSaveAdjustment"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(2, 26)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1531, 100)
        Me.PanelControl1.TabIndex = 67
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.dtTradeDate)
        Me.PanelControl3.Controls.Add(Me.lblTradeDate)
        Me.PanelControl3.Controls.Add(Me.Panel3)
        Me.PanelControl3.Controls.Add(Me.lblFund)
        Me.PanelControl3.Controls.Add(Me.cmbFundCode)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(475, 100)
        Me.PanelControl3.TabIndex = 66
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(141, 41)
        Me.dtTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem1.Text = "Trade Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select the Trade date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtTradeDate.SuperTip = SuperToolTip1
        Me.dtTradeDate.TabIndex = 78
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(8, 44)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(73, 16)
        Me.lblTradeDate.TabIndex = 79
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkSelectAll)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 73)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(475, 27)
        Me.Panel3.TabIndex = 77
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(8, 6)
        Me.chkSelectAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(87, 20)
        Me.chkSelectAll.TabIndex = 66
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(8, 11)
        Me.lblFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(41, 16)
        Me.lblFund.TabIndex = 1
        Me.lblFund.Text = "lblFund"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(141, 6)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1535, 128)
        Me.GroupControl1.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GridControl1)
        Me.Panel1.Controls.Add(Me.GroupControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1535, 655)
        Me.Panel1.TabIndex = 18
        '
        'UCRCSettlementAdjForMaturity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRCSettlementAdjForMaturity"
        Me.Size = New System.Drawing.Size(1535, 655)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPrinciple As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInterestReceived As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAdjustmentInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotalPI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPaymentEntity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCashEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTransactionCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnLoadAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveAdjustment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GvSettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvMatureDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
End Class
