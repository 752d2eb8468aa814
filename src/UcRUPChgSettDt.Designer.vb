<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRUPChgSettDt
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GridColSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpControlTitle = New DevExpress.XtraEditors.GroupControl()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.cboType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.BtnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpTradeSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.grdChgSettDt = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColSettDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtpSettleDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColSettleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.dtpBulkSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblBulkSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.chkBulkChange = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckAll = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GrpControlTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpControlTitle.SuspendLayout()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdChgSettDt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtpBulkSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBulkSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBulkChange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.CheckAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColSCNetProceed
        '
        Me.GridColSCNetProceed.Caption = "GridColSCNetProceed"
        Me.GridColSCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.GridColSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColSCNetProceed.FieldName = "SCNetProceed"
        Me.GridColSCNetProceed.MinWidth = 23
        Me.GridColSCNetProceed.Name = "GridColSCNetProceed"
        Me.GridColSCNetProceed.OptionsColumn.AllowEdit = False
        Me.GridColSCNetProceed.Visible = True
        Me.GridColSCNetProceed.VisibleIndex = 4
        Me.GridColSCNetProceed.Width = 131
        '
        'GridColSelect
        '
        Me.GridColSelect.Caption = "GridColSelect"
        Me.GridColSelect.FieldName = "Select"
        Me.GridColSelect.MinWidth = 23
        Me.GridColSelect.Name = "GridColSelect"
        Me.GridColSelect.Visible = True
        Me.GridColSelect.VisibleIndex = 0
        Me.GridColSelect.Width = 87
        '
        'GrpControlTitle
        '
        Me.GrpControlTitle.Controls.Add(Me.CheckAll)
        Me.GrpControlTitle.Controls.Add(Me.lblRemarks)
        Me.GrpControlTitle.Controls.Add(Me.cboType)
        Me.GrpControlTitle.Controls.Add(Me.lblType)
        Me.GrpControlTitle.Controls.Add(Me.BtnShow)
        Me.GrpControlTitle.Controls.Add(Me.dtpTradeSettleDate)
        Me.GrpControlTitle.Controls.Add(Me.LblSettDate)
        Me.GrpControlTitle.Controls.Add(Me.CmbFundCode)
        Me.GrpControlTitle.Controls.Add(Me.LblFundCode)
        Me.GrpControlTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpControlTitle.Location = New System.Drawing.Point(0, 0)
        Me.GrpControlTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpControlTitle.Name = "GrpControlTitle"
        Me.GrpControlTitle.Size = New System.Drawing.Size(1150, 183)
        Me.GrpControlTitle.TabIndex = 3
        Me.GrpControlTitle.Text = "GrpControlTitle"
        '
        'lblRemarks
        '
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblRemarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblRemarks.Location = New System.Drawing.Point(30, 156)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(955, 23)
        Me.lblRemarks.TabIndex = 0
        Me.lblRemarks.Text = "lblRemarks"
        '
        'cboType
        '
        Me.cboType.Location = New System.Drawing.Point(184, 47)
        Me.cboType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboType.Name = "cboType"
        Me.cboType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboType.Properties.Items.AddRange(New Object() {"Unsettled", "Settled"})
        Me.cboType.Size = New System.Drawing.Size(175, 22)
        Me.cboType.TabIndex = 1
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(34, 50)
        Me.lblType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(41, 16)
        Me.lblType.TabIndex = 44
        Me.lblType.Text = "lblType"
        '
        'BtnShow
        '
        Me.BtnShow.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnShow.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnShow.Location = New System.Drawing.Point(414, 59)
        Me.BtnShow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(104, 76)
        Me.BtnShow.TabIndex = 4
        Me.BtnShow.Text = "BtnShow"
        '
        'dtpTradeSettleDate
        '
        Me.dtpTradeSettleDate.EditValue = Nothing
        Me.dtpTradeSettleDate.Location = New System.Drawing.Point(184, 107)
        Me.dtpTradeSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTradeSettleDate.Name = "dtpTradeSettleDate"
        Me.dtpTradeSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeSettleDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpTradeSettleDate.TabIndex = 3
        '
        'LblSettDate
        '
        Me.LblSettDate.Location = New System.Drawing.Point(34, 111)
        Me.LblSettDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSettDate.Name = "LblSettDate"
        Me.LblSettDate.Size = New System.Drawing.Size(65, 16)
        Me.LblSettDate.TabIndex = 33
        Me.LblSettDate.Text = "LblSettDate"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(184, 75)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbFundCode.TabIndex = 2
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(34, 79)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 31
        Me.LblFundCode.Text = "LblFundCode"
        '
        'grdChgSettDt
        '
        Me.grdChgSettDt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdChgSettDt.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdChgSettDt.Location = New System.Drawing.Point(0, 183)
        Me.grdChgSettDt.MainView = Me.GridView1
        Me.grdChgSettDt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdChgSettDt.Name = "grdChgSettDt"
        Me.grdChgSettDt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dtpSettleDate})
        Me.grdChgSettDt.Size = New System.Drawing.Size(1150, 357)
        Me.grdChgSettDt.TabIndex = 6
        Me.grdChgSettDt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColSelect, Me.GridColEventTrxID, Me.GridColFundCode, Me.GridColTranCode, Me.GridColSCNetProceed, Me.GridColTradeDate, Me.GridColSettDate, Me.GridColSettCurrency, Me.GridColStockCode, Me.GridColSettleID})
        Me.GridView1.DetailHeight = 431
        GridFormatRule1.Column = Me.GridColSCNetProceed
        GridFormatRule1.ColumnApplyTo = Me.GridColSCNetProceed
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.GridColSelect
        GridFormatRule2.ColumnApplyTo = Me.GridColSelect
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = True
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.FormatRules.Add(GridFormatRule2)
        Me.GridView1.GridControl = Me.grdChgSettDt
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColEventTrxID
        '
        Me.GridColEventTrxID.Caption = "GridColEventTrxID"
        Me.GridColEventTrxID.FieldName = "qEventTrxID"
        Me.GridColEventTrxID.MinWidth = 23
        Me.GridColEventTrxID.Name = "GridColEventTrxID"
        Me.GridColEventTrxID.OptionsColumn.AllowEdit = False
        Me.GridColEventTrxID.Visible = True
        Me.GridColEventTrxID.VisibleIndex = 1
        Me.GridColEventTrxID.Width = 93
        '
        'GridColFundCode
        '
        Me.GridColFundCode.Caption = "GridColFundCode"
        Me.GridColFundCode.FieldName = "qFundCode"
        Me.GridColFundCode.MinWidth = 23
        Me.GridColFundCode.Name = "GridColFundCode"
        Me.GridColFundCode.OptionsColumn.AllowEdit = False
        Me.GridColFundCode.Visible = True
        Me.GridColFundCode.VisibleIndex = 2
        Me.GridColFundCode.Width = 114
        '
        'GridColTranCode
        '
        Me.GridColTranCode.Caption = "GridColTranCode"
        Me.GridColTranCode.FieldName = "qTrnCode"
        Me.GridColTranCode.MinWidth = 23
        Me.GridColTranCode.Name = "GridColTranCode"
        Me.GridColTranCode.OptionsColumn.AllowEdit = False
        Me.GridColTranCode.Visible = True
        Me.GridColTranCode.VisibleIndex = 3
        Me.GridColTranCode.Width = 94
        '
        'GridColTradeDate
        '
        Me.GridColTradeDate.Caption = "GridColTradeDate"
        Me.GridColTradeDate.DisplayFormat.FormatString = "d"
        Me.GridColTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColTradeDate.FieldName = "TradeDate"
        Me.GridColTradeDate.MinWidth = 23
        Me.GridColTradeDate.Name = "GridColTradeDate"
        Me.GridColTradeDate.OptionsColumn.AllowEdit = False
        Me.GridColTradeDate.Visible = True
        Me.GridColTradeDate.VisibleIndex = 5
        Me.GridColTradeDate.Width = 107
        '
        'GridColSettDate
        '
        Me.GridColSettDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridColSettDate.AppearanceCell.Options.UseBackColor = True
        Me.GridColSettDate.Caption = "GridColSettDate"
        Me.GridColSettDate.ColumnEdit = Me.dtpSettleDate
        Me.GridColSettDate.DisplayFormat.FormatString = "d"
        Me.GridColSettDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColSettDate.FieldName = "PayDate"
        Me.GridColSettDate.MinWidth = 23
        Me.GridColSettDate.Name = "GridColSettDate"
        Me.GridColSettDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColSettDate.Visible = True
        Me.GridColSettDate.VisibleIndex = 6
        Me.GridColSettDate.Width = 111
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.AutoHeight = False
        Me.dtpSettleDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Name = "dtpSettleDate"
        '
        'GridColSettCurrency
        '
        Me.GridColSettCurrency.Caption = "GridColSettCurrency"
        Me.GridColSettCurrency.FieldName = "SettCurrency"
        Me.GridColSettCurrency.MinWidth = 23
        Me.GridColSettCurrency.Name = "GridColSettCurrency"
        Me.GridColSettCurrency.OptionsColumn.AllowEdit = False
        Me.GridColSettCurrency.Visible = True
        Me.GridColSettCurrency.VisibleIndex = 7
        Me.GridColSettCurrency.Width = 171
        '
        'GridColStockCode
        '
        Me.GridColStockCode.Caption = "GridColStockCode"
        Me.GridColStockCode.FieldName = "qStockCode"
        Me.GridColStockCode.MinWidth = 23
        Me.GridColStockCode.Name = "GridColStockCode"
        Me.GridColStockCode.OptionsColumn.AllowEdit = False
        Me.GridColStockCode.Visible = True
        Me.GridColStockCode.VisibleIndex = 8
        Me.GridColStockCode.Width = 148
        '
        'GridColSettleID
        '
        Me.GridColSettleID.Caption = "GridColSettleID"
        Me.GridColSettleID.FieldName = "SettleID"
        Me.GridColSettleID.MinWidth = 23
        Me.GridColSettleID.Name = "GridColSettleID"
        Me.GridColSettleID.Visible = True
        Me.GridColSettleID.VisibleIndex = 9
        Me.GridColSettleID.Width = 87
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 431
        Me.GridView2.GridControl = Me.grdChgSettDt
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.dtpBulkSettleDate)
        Me.PanelControl2.Controls.Add(Me.lblBulkSettleDate)
        Me.PanelControl2.Controls.Add(Me.chkBulkChange)
        Me.PanelControl2.Controls.Add(Me.btnClear)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 540)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1150, 89)
        Me.PanelControl2.TabIndex = 43
        '
        'dtpBulkSettleDate
        '
        Me.dtpBulkSettleDate.EditValue = Nothing
        Me.dtpBulkSettleDate.Location = New System.Drawing.Point(142, 17)
        Me.dtpBulkSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpBulkSettleDate.Name = "dtpBulkSettleDate"
        Me.dtpBulkSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpBulkSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpBulkSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpBulkSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBulkSettleDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpBulkSettleDate.TabIndex = 8
        '
        'lblBulkSettleDate
        '
        Me.lblBulkSettleDate.Location = New System.Drawing.Point(34, 21)
        Me.lblBulkSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBulkSettleDate.Name = "lblBulkSettleDate"
        Me.lblBulkSettleDate.Size = New System.Drawing.Size(95, 16)
        Me.lblBulkSettleDate.TabIndex = 35
        Me.lblBulkSettleDate.Text = "lblBulkSettleDate"
        '
        'chkBulkChange
        '
        Me.chkBulkChange.Location = New System.Drawing.Point(337, 18)
        Me.chkBulkChange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkBulkChange.Name = "chkBulkChange"
        Me.chkBulkChange.Properties.Caption = "chkBulkChange"
        Me.chkBulkChange.Size = New System.Drawing.Size(128, 20)
        Me.chkBulkChange.TabIndex = 7
        '
        'btnClear
        '
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(914, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(117, 85)
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "btnClear"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(1031, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(117, 85)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "btnSave"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GrpControlTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1150, 183)
        Me.Panel1.TabIndex = 44
        '
        'CheckAll
        '
        Me.CheckAll.Location = New System.Drawing.Point(184, 137)
        Me.CheckAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckAll.Name = "CheckAll"
        Me.CheckAll.Properties.Caption = "CheckAll"
        Me.CheckAll.Size = New System.Drawing.Size(87, 20)
        Me.CheckAll.TabIndex = 45
        '
        'UcRUPChgSettDt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdChgSettDt)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRUPChgSettDt"
        Me.Size = New System.Drawing.Size(1150, 629)
        CType(Me.GrpControlTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpControlTitle.ResumeLayout(False)
        Me.GrpControlTitle.PerformLayout()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdChgSettDt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dtpBulkSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBulkSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBulkChange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.CheckAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpControlTitle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblSettDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTradeSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents BtnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdChgSettDt As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColSCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColSettDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cboType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpBulkSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblBulkSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBulkChange As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColSettleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckAll As DevExpress.XtraEditors.CheckEdit
End Class
