<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPEditRevDate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPEditRevDate))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRevDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleBnkAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranList = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReversalDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GeneralInfo = New DevExpress.XtraEditors.GroupControl()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbAction = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblRecordType = New DevExpress.XtraEditors.LabelControl()
        Me.FilterInfo = New DevExpress.XtraEditors.GroupControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelection = New DevExpress.XtraEditors.LabelControl()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnListTran = New DevExpress.XtraEditors.SimpleButton()
        Me.LblDate = New DevExpress.XtraEditors.LabelControl()
        Me.AccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpReversalDate = New DevExpress.XtraEditors.DateEdit()
        Me.Lbl_RevDate = New DevExpress.XtraEditors.LabelControl()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTranList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralInfo.SuspendLayout()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterInfo.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView2
        '
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.SeaShell
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccSettleID, Me.gcFundCode, Me.gcProductType, Me.gccSettleAmt, Me.gccCParty, Me.gcSettleDate, Me.gcAccDate, Me.gcRevDate, Me.gccSettleBnkAcc, Me.gccKeyInBy, Me.gccKeyInDate, Me.gcTranCode, Me.gcStockCode})
        Me.GridView2.GridControl = Me.gcTranList
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Selection"
        Me.gccSelect.FieldName = "Selection"
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.OptionsColumn.AllowMove = False
        Me.gccSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Selection", "Selection", 0)})
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 99
        '
        'gccSettleID
        '
        Me.gccSettleID.Caption = "Settle ID"
        Me.gccSettleID.FieldName = "qSettleID"
        Me.gccSettleID.Name = "gccSettleID"
        Me.gccSettleID.OptionsColumn.AllowEdit = False
        Me.gccSettleID.OptionsColumn.AllowMove = False
        Me.gccSettleID.Visible = True
        Me.gccSettleID.VisibleIndex = 1
        Me.gccSettleID.Width = 99
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "Fund Code"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.OptionsColumn.AllowMove = False
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 3
        Me.gcFundCode.Width = 99
        '
        'gcProductType
        '
        Me.gcProductType.Caption = "Product Type"
        Me.gcProductType.FieldName = "qProductType"
        Me.gcProductType.Name = "gcProductType"
        Me.gcProductType.OptionsColumn.AllowEdit = False
        Me.gcProductType.OptionsColumn.AllowMove = False
        Me.gcProductType.Visible = True
        Me.gcProductType.VisibleIndex = 4
        '
        'gccSettleAmt
        '
        Me.gccSettleAmt.Caption = "Settle Amount"
        Me.gccSettleAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gccSettleAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gccSettleAmt.FieldName = "SettleAmt"
        Me.gccSettleAmt.Name = "gccSettleAmt"
        Me.gccSettleAmt.OptionsColumn.AllowEdit = False
        Me.gccSettleAmt.OptionsColumn.AllowMove = False
        Me.gccSettleAmt.Visible = True
        Me.gccSettleAmt.VisibleIndex = 2
        Me.gccSettleAmt.Width = 99
        '
        'gccCParty
        '
        Me.gccCParty.Caption = "Counter Party"
        Me.gccCParty.FieldName = "qCPCode"
        Me.gccCParty.Name = "gccCParty"
        Me.gccCParty.OptionsColumn.AllowEdit = False
        Me.gccCParty.OptionsColumn.AllowMove = False
        Me.gccCParty.Visible = True
        Me.gccCParty.VisibleIndex = 7
        Me.gccCParty.Width = 99
        '
        'gcSettleDate
        '
        Me.gcSettleDate.Caption = "Settlement Date"
        Me.gcSettleDate.FieldName = "SettleDate"
        Me.gcSettleDate.Name = "gcSettleDate"
        Me.gcSettleDate.OptionsColumn.AllowEdit = False
        Me.gcSettleDate.OptionsColumn.AllowMove = False
        Me.gcSettleDate.Visible = True
        Me.gcSettleDate.VisibleIndex = 8
        Me.gcSettleDate.Width = 99
        '
        'gcAccDate
        '
        Me.gcAccDate.Caption = "Accounting Date"
        Me.gcAccDate.FieldName = "AccDate"
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.OptionsColumn.AllowEdit = False
        Me.gcAccDate.OptionsColumn.AllowMove = False
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 9
        Me.gcAccDate.Width = 99
        '
        'gcRevDate
        '
        Me.gcRevDate.Caption = "Reversal Date"
        Me.gcRevDate.FieldName = "RevDate"
        Me.gcRevDate.Name = "gcRevDate"
        Me.gcRevDate.OptionsColumn.AllowEdit = False
        Me.gcRevDate.OptionsColumn.AllowMove = False
        Me.gcRevDate.Visible = True
        Me.gcRevDate.VisibleIndex = 10
        Me.gcRevDate.Width = 90
        '
        'gccSettleBnkAcc
        '
        Me.gccSettleBnkAcc.Caption = "Settle Bank Account"
        Me.gccSettleBnkAcc.FieldName = "SettleBankAcc"
        Me.gccSettleBnkAcc.Name = "gccSettleBnkAcc"
        Me.gccSettleBnkAcc.OptionsColumn.AllowEdit = False
        Me.gccSettleBnkAcc.OptionsColumn.AllowMove = False
        Me.gccSettleBnkAcc.Visible = True
        Me.gccSettleBnkAcc.VisibleIndex = 11
        '
        'gccKeyInBy
        '
        Me.gccKeyInBy.Caption = "Key In By"
        Me.gccKeyInBy.FieldName = "KeyInBy"
        Me.gccKeyInBy.Name = "gccKeyInBy"
        Me.gccKeyInBy.OptionsColumn.AllowEdit = False
        Me.gccKeyInBy.OptionsColumn.AllowMove = False
        Me.gccKeyInBy.Visible = True
        Me.gccKeyInBy.VisibleIndex = 12
        Me.gccKeyInBy.Width = 103
        '
        'gccKeyInDate
        '
        Me.gccKeyInDate.Caption = "Key In Date"
        Me.gccKeyInDate.FieldName = "KeyInDate"
        Me.gccKeyInDate.Name = "gccKeyInDate"
        Me.gccKeyInDate.OptionsColumn.AllowEdit = False
        Me.gccKeyInDate.OptionsColumn.AllowMove = False
        Me.gccKeyInDate.Visible = True
        Me.gccKeyInDate.VisibleIndex = 13
        Me.gccKeyInDate.Width = 104
        '
        'gcTranCode
        '
        Me.gcTranCode.Caption = "Transaction Code"
        Me.gcTranCode.FieldName = "qTrnCode"
        Me.gcTranCode.Name = "gcTranCode"
        Me.gcTranCode.OptionsColumn.AllowMove = False
        Me.gcTranCode.Visible = True
        Me.gcTranCode.VisibleIndex = 6
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "Stock Code"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.OptionsColumn.AllowEdit = False
        Me.gcStockCode.OptionsColumn.AllowMove = False
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 5
        '
        'gcTranList
        '
        Me.gcTranList.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "GridView2"
        Me.gcTranList.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcTranList.Location = New System.Drawing.Point(0, 138)
        Me.gcTranList.MainView = Me.GridView1
        Me.gcTranList.Name = "gcTranList"
        Me.gcTranList.Size = New System.Drawing.Size(1472, 205)
        Me.gcTranList.TabIndex = 42
        Me.gcTranList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelection, Me.gccTranID, Me.gccTranCode, Me.gccAmount, Me.gccSettleCurrency, Me.gccFundCode, Me.gccStockCode, Me.gccProductType, Me.gccTradeDate, Me.SettleID, Me.gccUnitFaceValue, Me.gccAccDate, Me.gccReversalDate})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.SeaShell
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.Honeydew
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = False
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridView1.GridControl = Me.gcTranList
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gccSelection
        '
        Me.gccSelection.Caption = "Selection"
        Me.gccSelection.FieldName = "Selection"
        Me.gccSelection.Name = "gccSelection"
        Me.gccSelection.OptionsColumn.AllowMove = False
        Me.gccSelection.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Selection", "Selection", 0)})
        Me.gccSelection.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.gccSelection.Visible = True
        Me.gccSelection.VisibleIndex = 0
        '
        'gccTranID
        '
        Me.gccTranID.Caption = "Tran ID"
        Me.gccTranID.FieldName = "qEventTrxID"
        Me.gccTranID.Name = "gccTranID"
        Me.gccTranID.OptionsColumn.AllowEdit = False
        Me.gccTranID.OptionsColumn.AllowMove = False
        Me.gccTranID.Visible = True
        Me.gccTranID.VisibleIndex = 1
        '
        'gccTranCode
        '
        Me.gccTranCode.Caption = "Tran Code"
        Me.gccTranCode.FieldName = "qTrnCode"
        Me.gccTranCode.Name = "gccTranCode"
        Me.gccTranCode.OptionsColumn.AllowEdit = False
        Me.gccTranCode.OptionsColumn.AllowMove = False
        Me.gccTranCode.Visible = True
        Me.gccTranCode.VisibleIndex = 2
        '
        'gccAmount
        '
        Me.gccAmount.Caption = "Amount"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gccAmount.FieldName = "SCNetProceed"
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.OptionsColumn.AllowEdit = False
        Me.gccAmount.OptionsColumn.AllowMove = False
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 4
        '
        'gccSettleCurrency
        '
        Me.gccSettleCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gccSettleCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccSettleCurrency.Caption = "Settle Currency"
        Me.gccSettleCurrency.FieldName = "SettCurrency"
        Me.gccSettleCurrency.Name = "gccSettleCurrency"
        Me.gccSettleCurrency.OptionsColumn.AllowMove = False
        Me.gccSettleCurrency.Visible = True
        Me.gccSettleCurrency.VisibleIndex = 5
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.AllowMove = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 6
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.AllowMove = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 7
        '
        'gccProductType
        '
        Me.gccProductType.Caption = "Product Type"
        Me.gccProductType.FieldName = "qProductType"
        Me.gccProductType.Name = "gccProductType"
        Me.gccProductType.OptionsColumn.AllowEdit = False
        Me.gccProductType.OptionsColumn.AllowMove = False
        Me.gccProductType.Visible = True
        Me.gccProductType.VisibleIndex = 8
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.OptionsColumn.AllowMove = False
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 9
        '
        'SettleID
        '
        Me.SettleID.Caption = "Settle ID"
        Me.SettleID.FieldName = "SettleID"
        Me.SettleID.Name = "SettleID"
        Me.SettleID.OptionsColumn.AllowMove = False
        '
        'gccUnitFaceValue
        '
        Me.gccUnitFaceValue.Caption = "Unit Face Value"
        Me.gccUnitFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gccUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gccUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gccUnitFaceValue.Name = "gccUnitFaceValue"
        Me.gccUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gccUnitFaceValue.OptionsColumn.AllowMove = False
        Me.gccUnitFaceValue.Visible = True
        Me.gccUnitFaceValue.VisibleIndex = 3
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "Accounting Date"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.OptionsColumn.AllowMove = False
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 10
        '
        'gccReversalDate
        '
        Me.gccReversalDate.Caption = "Reversal Date"
        Me.gccReversalDate.FieldName = "RevDate"
        Me.gccReversalDate.Name = "gccReversalDate"
        Me.gccReversalDate.OptionsColumn.AllowEdit = False
        Me.gccReversalDate.OptionsColumn.AllowMove = False
        Me.gccReversalDate.Visible = True
        Me.gccReversalDate.VisibleIndex = 11
        '
        'GeneralInfo
        '
        Me.GeneralInfo.Controls.Add(Me.dtpDate)
        Me.GeneralInfo.Controls.Add(Me.CmbAction)
        Me.GeneralInfo.Controls.Add(Me.LblRecordType)
        Me.GeneralInfo.Controls.Add(Me.FilterInfo)
        Me.GeneralInfo.Controls.Add(Me.chkSelectAll)
        Me.GeneralInfo.Controls.Add(Me.btnListTran)
        Me.GeneralInfo.Controls.Add(Me.LblDate)
        Me.GeneralInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.GeneralInfo.Location = New System.Drawing.Point(0, 0)
        Me.GeneralInfo.Name = "GeneralInfo"
        Me.GeneralInfo.Size = New System.Drawing.Size(1472, 138)
        Me.GeneralInfo.TabIndex = 41
        Me.GeneralInfo.Text = "GeneralInfo"
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(119, 55)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpDate.TabIndex = 3
        '
        'CmbAction
        '
        Me.CmbAction.Location = New System.Drawing.Point(119, 29)
        Me.CmbAction.Name = "CmbAction"
        Me.CmbAction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbAction.Properties.Items.AddRange(New Object() {"Transaction", "Settlement"})
        Me.CmbAction.Size = New System.Drawing.Size(125, 20)
        Me.CmbAction.TabIndex = 1
        '
        'LblRecordType
        '
        Me.LblRecordType.Location = New System.Drawing.Point(25, 32)
        Me.LblRecordType.Name = "LblRecordType"
        Me.LblRecordType.Size = New System.Drawing.Size(43, 13)
        Me.LblRecordType.TabIndex = 0
        Me.LblRecordType.Text = "LblAction"
        '
        'FilterInfo
        '
        Me.FilterInfo.Controls.Add(Me.cmbStockCode)
        Me.FilterInfo.Controls.Add(Me.CmbProductType)
        Me.FilterInfo.Controls.Add(Me.LblProductType)
        Me.FilterInfo.Controls.Add(Me.cmbFundCode)
        Me.FilterInfo.Controls.Add(Me.btnRefresh)
        Me.FilterInfo.Controls.Add(Me.LblFundCode)
        Me.FilterInfo.Controls.Add(Me.LblStockCode)
        Me.FilterInfo.Controls.Add(Me.lblSelection)
        Me.FilterInfo.Location = New System.Drawing.Point(403, 0)
        Me.FilterInfo.Name = "FilterInfo"
        Me.FilterInfo.Size = New System.Drawing.Size(1067, 138)
        Me.FilterInfo.TabIndex = 44
        Me.FilterInfo.Text = "Filter"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(96, 54)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 12
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(95, 80)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProductType.Size = New System.Drawing.Size(175, 20)
        Me.CmbProductType.TabIndex = 14
        '
        'LblProductType
        '
        Me.LblProductType.Location = New System.Drawing.Point(18, 82)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(74, 13)
        Me.LblProductType.TabIndex = 13
        Me.LblProductType.Text = "LblProductType"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(96, 28)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 10
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(277, 44)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 56)
        Me.btnRefresh.TabIndex = 15
        Me.btnRefresh.Text = "btnRefresh"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(18, 32)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(62, 13)
        Me.LblFundCode.TabIndex = 9
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(18, 57)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 11
        Me.LblStockCode.Text = "LblStockCode"
        '
        'lblSelection
        '
        Me.lblSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelection.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelection.Appearance.Options.UseFont = True
        Me.lblSelection.Appearance.Options.UseForeColor = True
        Me.lblSelection.Location = New System.Drawing.Point(200, 32)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(0, 13)
        Me.lblSelection.TabIndex = 23
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(12, 113)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(83, 19)
        Me.chkSelectAll.TabIndex = 7
        '
        'btnListTran
        '
        Me.btnListTran.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListTran.ImageOptions.Image = CType(resources.GetObject("btnListTran.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListTran.Location = New System.Drawing.Point(250, 23)
        Me.btnListTran.Name = "btnListTran"
        Me.btnListTran.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem1.Text = "Browse Transactions"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To See The All Transaction available For Settlement"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnListTran.SuperTip = SuperToolTip1
        Me.btnListTran.TabIndex = 4
        Me.btnListTran.Text = "btnListTran"
        Me.btnListTran.ToolTip = "Click to show the Unsettle transactions"
        '
        'LblDate
        '
        Me.LblDate.Location = New System.Drawing.Point(25, 58)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(36, 13)
        Me.LblDate.TabIndex = 2
        Me.LblDate.Text = "LblDate"
        '
        'AccDate
        '
        Me.AccDate.Caption = "AccDate"
        Me.AccDate.FieldName = "AccDate"
        Me.AccDate.Name = "AccDate"
        Me.AccDate.Visible = True
        Me.AccDate.VisibleIndex = 5
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.btnSave)
        Me.GroupControl2.Controls.Add(Me.dtpReversalDate)
        Me.GroupControl2.Controls.Add(Me.Lbl_RevDate)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 343)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1472, 97)
        Me.GroupControl2.TabIndex = 43
        Me.GroupControl2.Text = "GroupControl2"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.Appearance.Options.UseImage = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(1357, 20)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(113, 75)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "btnSaveRevDate"
        '
        'dtpReversalDate
        '
        Me.dtpReversalDate.EditValue = Nothing
        Me.dtpReversalDate.Location = New System.Drawing.Point(97, 44)
        Me.dtpReversalDate.Name = "dtpReversalDate"
        Me.dtpReversalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpReversalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpReversalDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpReversalDate.TabIndex = 6
        '
        'Lbl_RevDate
        '
        Me.Lbl_RevDate.Location = New System.Drawing.Point(12, 47)
        Me.Lbl_RevDate.Name = "Lbl_RevDate"
        Me.Lbl_RevDate.Size = New System.Drawing.Size(61, 13)
        Me.Lbl_RevDate.TabIndex = 5
        Me.Lbl_RevDate.Text = "Lbl_RevDate"
        '
        'GridColumn1
        '
        Me.GridColumn1.Name = "GridColumn1"
        '
        'UcRPEditRevDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcTranList)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GeneralInfo)
        Me.Name = "UcRPEditRevDate"
        Me.Size = New System.Drawing.Size(1472, 440)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTranList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralInfo.ResumeLayout(False)
        Me.GeneralInfo.PerformLayout()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterInfo.ResumeLayout(False)
        Me.FilterInfo.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GeneralInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbAction As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblRecordType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnListTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpReversalDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Lbl_RevDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCParty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleBnkAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccReversalDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRevDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn

End Class
