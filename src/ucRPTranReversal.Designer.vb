<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPTranReversal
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
    Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPTranReversal))
    Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.qSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.SettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.SettleAmt = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.qCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.SettleBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.KeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.KeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.EventID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.AccoDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.gcTranList = New DevExpress.XtraGrid.GridControl()
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.Selection = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.TranID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.TranCode = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.gvColAmount = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.gvColSettleCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.FundCode = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.StockCode = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.TradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.SettleID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.UnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.AccDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
    Me.cmbTranID = New FendarenControls.FendarenLookUpEdit()
    Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
    Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
    Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.dtpTranDate = New DevExpress.XtraEditors.DateEdit()
    Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
    Me.lblSelection = New DevExpress.XtraEditors.LabelControl()
    Me.btnListTran = New DevExpress.XtraEditors.SimpleButton()
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
    Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
    Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
    Me.btnRevSett = New DevExpress.XtraEditors.SimpleButton()
    Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
    Me.dtpReversalDate = New DevExpress.XtraEditors.DateEdit()
    Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gcTranList, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl1.SuspendLayout()
    CType(Me.cmbTranID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtpTranDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtpTranDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl2.SuspendLayout()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl1.SuspendLayout()
    CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GridView2
    '
    Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.SeaShell
    Me.GridView2.Appearance.Row.Options.UseBackColor = True
    Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
    Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.qSettleID, Me.SettleDate, Me.SettleAmt, Me.qFundCode, Me.qCPCode, Me.SettleBankAcc, Me.KeyInBy, Me.KeyInDate, Me.EventID, Me.AccoDate})
    Me.GridView2.DetailHeight = 546
    Me.GridView2.GridControl = Me.gcTranList
    Me.GridView2.Name = "GridView2"
    Me.GridView2.OptionsEditForm.PopupEditFormWidth = 1600
    Me.GridView2.OptionsView.ShowGroupPanel = False
    '
    'GridColumn2
    '
    Me.GridColumn2.Caption = "Select"
    Me.GridColumn2.FieldName = "Selection"
    Me.GridColumn2.MinWidth = 34
    Me.GridColumn2.Name = "GridColumn2"
    Me.GridColumn2.Visible = True
    Me.GridColumn2.VisibleIndex = 0
    Me.GridColumn2.Width = 128
    '
    'qSettleID
    '
    Me.qSettleID.Caption = "Settle ID"
    Me.qSettleID.FieldName = "qSettleID"
    Me.qSettleID.MinWidth = 34
    Me.qSettleID.Name = "qSettleID"
    Me.qSettleID.OptionsColumn.AllowEdit = False
    Me.qSettleID.Visible = True
    Me.qSettleID.VisibleIndex = 1
    Me.qSettleID.Width = 128
    '
    'SettleDate
    '
    Me.SettleDate.Caption = "Settle Date"
    Me.SettleDate.FieldName = "SettleDate"
    Me.SettleDate.MinWidth = 34
    Me.SettleDate.Name = "SettleDate"
    Me.SettleDate.OptionsColumn.AllowEdit = False
    Me.SettleDate.Visible = True
    Me.SettleDate.VisibleIndex = 2
    Me.SettleDate.Width = 128
    '
    'SettleAmt
    '
    Me.SettleAmt.Caption = "Settle Amount"
    Me.SettleAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
    Me.SettleAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.SettleAmt.FieldName = "SettleAmt"
    Me.SettleAmt.MinWidth = 34
    Me.SettleAmt.Name = "SettleAmt"
    Me.SettleAmt.OptionsColumn.AllowEdit = False
    Me.SettleAmt.Visible = True
    Me.SettleAmt.VisibleIndex = 4
    Me.SettleAmt.Width = 128
    '
    'qFundCode
    '
    Me.qFundCode.Caption = "Fund Code"
    Me.qFundCode.FieldName = "qFundCode"
    Me.qFundCode.MinWidth = 34
    Me.qFundCode.Name = "qFundCode"
    Me.qFundCode.OptionsColumn.AllowEdit = False
    Me.qFundCode.Visible = True
    Me.qFundCode.VisibleIndex = 5
    Me.qFundCode.Width = 128
    '
    'qCPCode
    '
    Me.qCPCode.Caption = "Counter Party "
    Me.qCPCode.FieldName = "qCPCode"
    Me.qCPCode.MinWidth = 34
    Me.qCPCode.Name = "qCPCode"
    Me.qCPCode.OptionsColumn.AllowEdit = False
    Me.qCPCode.Visible = True
    Me.qCPCode.VisibleIndex = 6
    Me.qCPCode.Width = 128
    '
    'SettleBankAcc
    '
    Me.SettleBankAcc.Caption = "Settle Bank Account"
    Me.SettleBankAcc.FieldName = "SettleBankAcc"
    Me.SettleBankAcc.MinWidth = 34
    Me.SettleBankAcc.Name = "SettleBankAcc"
    Me.SettleBankAcc.OptionsColumn.AllowEdit = False
    Me.SettleBankAcc.Visible = True
    Me.SettleBankAcc.VisibleIndex = 7
    Me.SettleBankAcc.Width = 128
    '
    'KeyInBy
    '
    Me.KeyInBy.Caption = "KeyIn By"
    Me.KeyInBy.FieldName = "KeyInBy"
    Me.KeyInBy.MinWidth = 34
    Me.KeyInBy.Name = "KeyInBy"
    Me.KeyInBy.OptionsColumn.AllowEdit = False
    Me.KeyInBy.Visible = True
    Me.KeyInBy.VisibleIndex = 8
    Me.KeyInBy.Width = 128
    '
    'KeyInDate
    '
    Me.KeyInDate.Caption = "KeyIn Date"
    Me.KeyInDate.FieldName = "KeyInDate"
    Me.KeyInDate.MinWidth = 34
    Me.KeyInDate.Name = "KeyInDate"
    Me.KeyInDate.OptionsColumn.AllowEdit = False
    Me.KeyInDate.Visible = True
    Me.KeyInDate.VisibleIndex = 9
    Me.KeyInDate.Width = 128
    '
    'EventID
    '
    Me.EventID.Caption = "Event ID"
    Me.EventID.FieldName = "qEventTrxID"
    Me.EventID.MinWidth = 34
    Me.EventID.Name = "EventID"
    Me.EventID.Width = 128
    '
    'AccoDate
    '
    Me.AccoDate.Caption = "Accounting Date"
    Me.AccoDate.FieldName = "AccDate"
    Me.AccoDate.MinWidth = 34
    Me.AccoDate.Name = "AccoDate"
    Me.AccoDate.OptionsColumn.AllowEdit = False
    Me.AccoDate.Visible = True
    Me.AccoDate.VisibleIndex = 3
    Me.AccoDate.Width = 128
    '
    'gcTranList
    '
    Me.gcTranList.Dock = System.Windows.Forms.DockStyle.Fill
    Me.gcTranList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    GridLevelNode1.LevelTemplate = Me.GridView2
    GridLevelNode1.RelationName = "Level1"
    Me.gcTranList.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
    Me.gcTranList.Location = New System.Drawing.Point(0, 242)
    Me.gcTranList.MainView = Me.GridView1
    Me.gcTranList.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.gcTranList.Name = "gcTranList"
    Me.gcTranList.Size = New System.Drawing.Size(1800, 594)
    Me.gcTranList.TabIndex = 42
    Me.gcTranList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
    '
    'GridView1
    '
    Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Selection, Me.TranID, Me.TranCode, Me.gvColAmount, Me.gvColSettleCurrency, Me.FundCode, Me.StockCode, Me.TradeDate, Me.SettleID, Me.GridColumn1, Me.UnitFaceValue, Me.AccDate})
    Me.GridView1.DetailHeight = 546
    StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.SeaShell
    StyleFormatCondition1.Appearance.Options.UseBackColor = True
    StyleFormatCondition1.ApplyToRow = True
    StyleFormatCondition1.Column = Me.GridColumn1
    StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
    StyleFormatCondition1.Value1 = True
    StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.Honeydew
    StyleFormatCondition2.Appearance.Options.UseBackColor = True
    StyleFormatCondition2.ApplyToRow = True
    StyleFormatCondition2.Column = Me.GridColumn1
    StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
    StyleFormatCondition2.Value1 = False
    Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
    Me.GridView1.GridControl = Me.gcTranList
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsCustomization.AllowSort = False
    Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
    Me.GridView1.OptionsEditForm.PopupEditFormWidth = 1600
    Me.GridView1.OptionsSelection.MultiSelect = True
    Me.GridView1.OptionsView.ShowFooter = True
    Me.GridView1.OptionsView.ShowGroupPanel = False
    '
    'Selection
    '
    Me.Selection.Caption = "Selection"
    Me.Selection.FieldName = "Selection"
    Me.Selection.MinWidth = 34
    Me.Selection.Name = "Selection"
    Me.Selection.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Selection", "Selection", 0)})
    Me.Selection.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
    Me.Selection.Visible = True
    Me.Selection.VisibleIndex = 0
    Me.Selection.Width = 128
    '
    'TranID
    '
    Me.TranID.Caption = "TranID"
    Me.TranID.FieldName = "qEventTrxID"
    Me.TranID.MinWidth = 34
    Me.TranID.Name = "TranID"
    Me.TranID.OptionsColumn.AllowEdit = False
    Me.TranID.Visible = True
    Me.TranID.VisibleIndex = 1
    Me.TranID.Width = 128
    '
    'TranCode
    '
    Me.TranCode.Caption = "TranCode"
    Me.TranCode.FieldName = "qTrnCode"
    Me.TranCode.MinWidth = 34
    Me.TranCode.Name = "TranCode"
    Me.TranCode.OptionsColumn.AllowEdit = False
    Me.TranCode.Visible = True
    Me.TranCode.VisibleIndex = 2
    Me.TranCode.Width = 128
    '
    'gvColAmount
    '
    Me.gvColAmount.Caption = "Amount"
    Me.gvColAmount.DisplayFormat.FormatString = "{0:n}"
    Me.gvColAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.gvColAmount.FieldName = "SCNetProceed"
    Me.gvColAmount.MinWidth = 34
    Me.gvColAmount.Name = "gvColAmount"
    Me.gvColAmount.OptionsColumn.AllowEdit = False
    Me.gvColAmount.Visible = True
    Me.gvColAmount.VisibleIndex = 4
    Me.gvColAmount.Width = 128
    '
    'gvColSettleCurrency
    '
    Me.gvColSettleCurrency.AppearanceCell.Options.UseTextOptions = True
    Me.gvColSettleCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.gvColSettleCurrency.Caption = "Settle Currency"
    Me.gvColSettleCurrency.FieldName = "SettCurrency"
    Me.gvColSettleCurrency.MinWidth = 34
    Me.gvColSettleCurrency.Name = "gvColSettleCurrency"
    Me.gvColSettleCurrency.OptionsColumn.AllowEdit = False
    Me.gvColSettleCurrency.Visible = True
    Me.gvColSettleCurrency.VisibleIndex = 5
    Me.gvColSettleCurrency.Width = 128
    '
    'FundCode
    '
    Me.FundCode.Caption = "Fund Code"
    Me.FundCode.FieldName = "qFundCode"
    Me.FundCode.MinWidth = 34
    Me.FundCode.Name = "FundCode"
    Me.FundCode.OptionsColumn.AllowEdit = False
    Me.FundCode.Visible = True
    Me.FundCode.VisibleIndex = 6
    Me.FundCode.Width = 128
    '
    'StockCode
    '
    Me.StockCode.Caption = "Stock Code"
    Me.StockCode.FieldName = "qStockCode"
    Me.StockCode.MinWidth = 34
    Me.StockCode.Name = "StockCode"
    Me.StockCode.OptionsColumn.AllowEdit = False
    Me.StockCode.Visible = True
    Me.StockCode.VisibleIndex = 7
    Me.StockCode.Width = 128
    '
    'TradeDate
    '
    Me.TradeDate.Caption = "Trade Date"
    Me.TradeDate.FieldName = "TradeDate"
    Me.TradeDate.MinWidth = 34
    Me.TradeDate.Name = "TradeDate"
    Me.TradeDate.OptionsColumn.AllowEdit = False
    Me.TradeDate.Visible = True
    Me.TradeDate.VisibleIndex = 8
    Me.TradeDate.Width = 128
    '
    'SettleID
    '
    Me.SettleID.Caption = "Settle ID"
    Me.SettleID.FieldName = "SettleID"
    Me.SettleID.MinWidth = 34
    Me.SettleID.Name = "SettleID"
    Me.SettleID.Width = 128
    '
    'GridColumn1
    '
    Me.GridColumn1.Caption = "Settled"
    Me.GridColumn1.FieldName = "Settled"
    Me.GridColumn1.MinWidth = 34
    Me.GridColumn1.Name = "GridColumn1"
    Me.GridColumn1.Width = 128
    '
    'UnitFaceValue
    '
    Me.UnitFaceValue.Caption = "Unit Face Value"
    Me.UnitFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
    Me.UnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.UnitFaceValue.FieldName = "UnitFaceValue"
    Me.UnitFaceValue.MinWidth = 34
    Me.UnitFaceValue.Name = "UnitFaceValue"
    Me.UnitFaceValue.OptionsColumn.AllowEdit = False
    Me.UnitFaceValue.Visible = True
    Me.UnitFaceValue.VisibleIndex = 3
    Me.UnitFaceValue.Width = 128
    '
    'AccDate
    '
    Me.AccDate.Caption = "Accounting Date"
    Me.AccDate.FieldName = "AccDate"
    Me.AccDate.MinWidth = 34
    Me.AccDate.Name = "AccDate"
    Me.AccDate.OptionsColumn.AllowEdit = False
    Me.AccDate.Visible = True
    Me.AccDate.VisibleIndex = 9
    Me.AccDate.Width = 128
    '
    'GroupControl1
    '
    Me.GroupControl1.Controls.Add(Me.cmbTranID)
    Me.GroupControl1.Controls.Add(Me.cmbStockCode)
    Me.GroupControl1.Controls.Add(Me.cmbFundCode)
    Me.GroupControl1.Controls.Add(Me.LabelControl9)
    Me.GroupControl1.Controls.Add(Me.LabelControl1)
    Me.GroupControl1.Controls.Add(Me.dtpTranDate)
    Me.GroupControl1.Controls.Add(Me.LabelControl10)
    Me.GroupControl1.Controls.Add(Me.lblSelection)
    Me.GroupControl1.Controls.Add(Me.btnListTran)
    Me.GroupControl1.Controls.Add(Me.LabelControl2)
    Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
    Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
    Me.GroupControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.GroupControl1.Name = "GroupControl1"
    Me.GroupControl1.Size = New System.Drawing.Size(1800, 242)
    Me.GroupControl1.TabIndex = 39
    Me.GroupControl1.Text = "GroupControl1"
    '
    'cmbTranID
    '
    Me.cmbTranID.Location = New System.Drawing.Point(236, 188)
    Me.cmbTranID.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.cmbTranID.Name = "cmbTranID"
    Me.cmbTranID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.cmbTranID.Properties.DropDownRows = 8
    Me.cmbTranID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
    Me.cmbTranID.Properties.HotTrackItems = False
    Me.cmbTranID.Properties.NullText = ""
    Me.cmbTranID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
    Me.cmbTranID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
    Me.cmbTranID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
    Me.cmbTranID.Size = New System.Drawing.Size(350, 40)
    Me.cmbTranID.TabIndex = 51
    '
    'cmbStockCode
    '
    Me.cmbStockCode.Location = New System.Drawing.Point(236, 144)
    Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.cmbStockCode.Name = "cmbStockCode"
    Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.cmbStockCode.Properties.DropDownRows = 8
    Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
    Me.cmbStockCode.Properties.HotTrackItems = False
    Me.cmbStockCode.Properties.NullText = ""
    Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
    Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
    Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
    Me.cmbStockCode.Size = New System.Drawing.Size(350, 40)
    Me.cmbStockCode.TabIndex = 39
    '
    'cmbFundCode
    '
    Me.cmbFundCode.Location = New System.Drawing.Point(236, 100)
    Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.cmbFundCode.Name = "cmbFundCode"
    Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.cmbFundCode.Properties.DropDownRows = 8
    Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
    Me.cmbFundCode.Properties.HotTrackItems = False
    Me.cmbFundCode.Properties.NullText = ""
    Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
    Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
    Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
    Me.cmbFundCode.Size = New System.Drawing.Size(350, 40)
    Me.cmbFundCode.TabIndex = 38
    '
    'LabelControl9
    '
    Me.LabelControl9.Location = New System.Drawing.Point(58, 106)
    Me.LabelControl9.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.LabelControl9.Name = "LabelControl9"
    Me.LabelControl9.Size = New System.Drawing.Size(127, 25)
    Me.LabelControl9.TabIndex = 16
    Me.LabelControl9.Text = "LabelControl9"
    '
    'LabelControl1
    '
    Me.LabelControl1.Location = New System.Drawing.Point(58, 62)
    Me.LabelControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(127, 25)
    Me.LabelControl1.TabIndex = 0
    Me.LabelControl1.Text = "LabelControl1"
    '
    'dtpTranDate
    '
    Me.dtpTranDate.EditValue = Nothing
    Me.dtpTranDate.Location = New System.Drawing.Point(236, 56)
    Me.dtpTranDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.dtpTranDate.Name = "dtpTranDate"
    Me.dtpTranDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
    Me.dtpTranDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.dtpTranDate.Size = New System.Drawing.Size(250, 40)
    Me.dtpTranDate.TabIndex = 1
    '
    'LabelControl10
    '
    Me.LabelControl10.Location = New System.Drawing.Point(58, 150)
    Me.LabelControl10.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.LabelControl10.Name = "LabelControl10"
    Me.LabelControl10.Size = New System.Drawing.Size(138, 25)
    Me.LabelControl10.TabIndex = 14
    Me.LabelControl10.Text = "LabelControl10"
    '
    'lblSelection
    '
    Me.lblSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblSelection.Appearance.ForeColor = System.Drawing.Color.Maroon
    Me.lblSelection.Appearance.Options.UseFont = True
    Me.lblSelection.Appearance.Options.UseForeColor = True
    Me.lblSelection.Location = New System.Drawing.Point(448, 171)
    Me.lblSelection.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.lblSelection.Name = "lblSelection"
    Me.lblSelection.Size = New System.Drawing.Size(0, 27)
    Me.lblSelection.TabIndex = 7
    '
    'btnListTran
    '
    Me.btnListTran.ImageOptions.Image = CType(resources.GetObject("btnListTran.ImageOptions.Image"), System.Drawing.Image)
    Me.btnListTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
    Me.btnListTran.Location = New System.Drawing.Point(598, 119)
    Me.btnListTran.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.btnListTran.Name = "btnListTran"
    Me.btnListTran.Size = New System.Drawing.Size(200, 108)
    Me.btnListTran.TabIndex = 5
    Me.btnListTran.Text = "btnListTran"
    '
    'LabelControl2
    '
    Me.LabelControl2.Location = New System.Drawing.Point(58, 194)
    Me.LabelControl2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(127, 25)
    Me.LabelControl2.TabIndex = 3
    Me.LabelControl2.Text = "LabelControl2"
    '
    'GroupControl2
    '
    Me.GroupControl2.Controls.Add(Me.PanelControl1)
    Me.GroupControl2.Controls.Add(Me.dtpReversalDate)
    Me.GroupControl2.Controls.Add(Me.LabelControl7)
    Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.GroupControl2.Location = New System.Drawing.Point(0, 836)
    Me.GroupControl2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.GroupControl2.Name = "GroupControl2"
    Me.GroupControl2.Size = New System.Drawing.Size(1800, 187)
    Me.GroupControl2.TabIndex = 40
    Me.GroupControl2.Text = "GroupControl2"
    '
    'PanelControl1
    '
    Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl1.Controls.Add(Me.btnRevSett)
    Me.PanelControl1.Controls.Add(Me.btnReverse)
    Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
    Me.PanelControl1.Location = New System.Drawing.Point(1397, 45)
    Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(400, 139)
    Me.PanelControl1.TabIndex = 19
    '
    'btnRevSett
    '
    Me.btnRevSett.Appearance.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
    Me.btnRevSett.Appearance.Options.UseImage = True
    Me.btnRevSett.Dock = System.Windows.Forms.DockStyle.Left
    Me.btnRevSett.ImageOptions.Image = CType(resources.GetObject("btnRevSett.ImageOptions.Image"), System.Drawing.Image)
    Me.btnRevSett.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
    Me.btnRevSett.Location = New System.Drawing.Point(200, 0)
    Me.btnRevSett.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.btnRevSett.Name = "btnRevSett"
    Me.btnRevSett.Size = New System.Drawing.Size(200, 139)
    Me.btnRevSett.TabIndex = 15
    Me.btnRevSett.Text = "Settlement"
    '
    'btnReverse
    '
    Me.btnReverse.Appearance.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
    Me.btnReverse.Appearance.Options.UseImage = True
    Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Left
    Me.btnReverse.ImageOptions.Image = CType(resources.GetObject("btnReverse.ImageOptions.Image"), System.Drawing.Image)
    Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
    Me.btnReverse.Location = New System.Drawing.Point(0, 0)
    Me.btnReverse.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.btnReverse.Name = "btnReverse"
    Me.btnReverse.Size = New System.Drawing.Size(200, 139)
    Me.btnReverse.TabIndex = 0
    Me.btnReverse.Text = "btnReverse"
    '
    'dtpReversalDate
    '
    Me.dtpReversalDate.EditValue = Nothing
    Me.dtpReversalDate.Location = New System.Drawing.Point(208, 94)
    Me.dtpReversalDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.dtpReversalDate.Name = "dtpReversalDate"
    Me.dtpReversalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
    Me.dtpReversalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.dtpReversalDate.Size = New System.Drawing.Size(240, 40)
    Me.dtpReversalDate.TabIndex = 17
    '
    'LabelControl7
    '
    Me.LabelControl7.Location = New System.Drawing.Point(39, 100)
    Me.LabelControl7.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.LabelControl7.Name = "LabelControl7"
    Me.LabelControl7.Size = New System.Drawing.Size(127, 25)
    Me.LabelControl7.TabIndex = 15
    Me.LabelControl7.Text = "LabelControl7"
    '
    'UcRPTranReversal
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.gcTranList)
    Me.Controls.Add(Me.GroupControl2)
    Me.Controls.Add(Me.GroupControl1)
    Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.Name = "UcRPTranReversal"
    Me.Size = New System.Drawing.Size(1800, 1023)
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gcTranList, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl1.ResumeLayout(False)
    Me.GroupControl1.PerformLayout()
    CType(Me.cmbTranID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtpTranDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtpTranDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl2.ResumeLayout(False)
    Me.GroupControl2.PerformLayout()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl1.ResumeLayout(False)
    CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents dtpTranDate As DevExpress.XtraEditors.DateEdit
  Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents btnListTran As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents gcTranList As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents lblSelection As DevExpress.XtraEditors.LabelControl
  Friend WithEvents TranID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents TranCode As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents FundCode As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents StockCode As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents TradeDate As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents SettleID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents qSettleID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents SettleDate As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents SettleAmt As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents qFundCode As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents qCPCode As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents SettleBankAcc As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents KeyInBy As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents KeyInDate As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents EventID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents Selection As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents dtpReversalDate As DevExpress.XtraEditors.DateEdit
  Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
  Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
  Friend WithEvents cmbTranID As FendarenControls.FendarenLookUpEdit
  Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents btnRevSett As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents gvColAmount As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents gvColSettleCurrency As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents AccoDate As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents UnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents AccDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
