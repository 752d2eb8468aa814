<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFUnGroupOrder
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gvColGroupingFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUTFOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCutOffStatusDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColForceSell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblAccType = New DevExpress.XtraEditors.LabelControl()
        Me.rdgAccType = New DevExpress.XtraEditors.RadioGroup()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.lblUTFProcessGrpID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbUTFProcessGrpID = New FendarenControls.FendarenLookUpEdit()
        Me.btnClearSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFundCoID = New DevExpress.XtraEditors.LabelControl()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCoID = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LblOrderGroupingScreen = New DevExpress.XtraEditors.LabelControl()
        Me.LblOrderGrouping = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.pProcess = New DevExpress.XtraEditors.PanelControl()
        Me.BtnUnGroup = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.gvColSwitchType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColIntraSwitchPairName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUTFGroupID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDealerKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCutOffDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCpgUpFrAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColIntraSwitchPairCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSwitchTypeDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUTFProcessGrpID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDefaultSelectFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.rdgAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.cmbUTFProcessGrpID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pProcess.SuspendLayout()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColGroupingFlag
        '
        Me.gvColGroupingFlag.Caption = "Grouping Flag"
        Me.gvColGroupingFlag.FieldName = "GroupingFlag"
        Me.gvColGroupingFlag.MinWidth = 21
        Me.gvColGroupingFlag.Name = "gvColGroupingFlag"
        Me.gvColGroupingFlag.OptionsColumn.ReadOnly = True
        '
        'gvColUTFOrderID
        '
        Me.gvColUTFOrderID.Caption = "UTF Order ID"
        Me.gvColUTFOrderID.FieldName = "qUTFOrderID"
        Me.gvColUTFOrderID.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gvColUTFOrderID.MinWidth = 21
        Me.gvColUTFOrderID.Name = "gvColUTFOrderID"
        Me.gvColUTFOrderID.OptionsColumn.ReadOnly = True
        Me.gvColUTFOrderID.Visible = True
        Me.gvColUTFOrderID.VisibleIndex = 4
        Me.gvColUTFOrderID.Width = 77
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "Status"
        Me.gvColStatus.FieldName = "StatusDesc"
        Me.gvColStatus.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gvColStatus.MinWidth = 21
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.OptionsColumn.AllowEdit = False
        Me.gvColStatus.Visible = True
        Me.gvColStatus.VisibleIndex = 1
        '
        'gccCutOffStatusDesc
        '
        Me.gccCutOffStatusDesc.Caption = "Cut-off Status"
        Me.gccCutOffStatusDesc.FieldName = "CutOffStatusDesc"
        Me.gccCutOffStatusDesc.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gccCutOffStatusDesc.MinWidth = 21
        Me.gccCutOffStatusDesc.Name = "gccCutOffStatusDesc"
        Me.gccCutOffStatusDesc.OptionsColumn.AllowEdit = False
        Me.gccCutOffStatusDesc.OptionsColumn.ReadOnly = True
        Me.gccCutOffStatusDesc.Visible = True
        Me.gccCutOffStatusDesc.VisibleIndex = 2
        Me.gccCutOffStatusDesc.Width = 81
        '
        'gvColForceSell
        '
        Me.gvColForceSell.Caption = "Remarks"
        Me.gvColForceSell.FieldName = "Remarks"
        Me.gvColForceSell.MinWidth = 21
        Me.gvColForceSell.Name = "gvColForceSell"
        Me.gvColForceSell.OptionsColumn.ReadOnly = True
        Me.gvColForceSell.Visible = True
        Me.gvColForceSell.VisibleIndex = 29
        Me.gvColForceSell.Width = 81
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.grpFilter)
        Me.PanelControl1.Controls.Add(Me.pHeader)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(16, 15, 16, 15)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1039, 243)
        Me.PanelControl1.TabIndex = 40
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblAccType)
        Me.GroupControl1.Controls.Add(Me.rdgAccType)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(487, 61)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(550, 180)
        Me.GroupControl1.TabIndex = 45
        Me.GroupControl1.Text = "Additional Filter"
        '
        'lblAccType
        '
        Me.lblAccType.Location = New System.Drawing.Point(19, 32)
        Me.lblAccType.Margin = New System.Windows.Forms.Padding(16, 20, 16, 20)
        Me.lblAccType.Name = "lblAccType"
        Me.lblAccType.Size = New System.Drawing.Size(51, 13)
        Me.lblAccType.TabIndex = 45
        Me.lblAccType.Text = "lblAccType"
        '
        'rdgAccType
        '
        Me.rdgAccType.Location = New System.Drawing.Point(153, 29)
        Me.rdgAccType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdgAccType.Name = "rdgAccType"
        Me.rdgAccType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("%%", "ALL"), New DevExpress.XtraEditors.Controls.RadioGroupItem("CASH", "CASH"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PRS", "PRS"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EPF", "EPF")})
        Me.rdgAccType.Size = New System.Drawing.Size(132, 67)
        Me.rdgAccType.TabIndex = 45
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.lblUTFProcessGrpID)
        Me.grpFilter.Controls.Add(Me.cmbUTFProcessGrpID)
        Me.grpFilter.Controls.Add(Me.btnClearSelect)
        Me.grpFilter.Controls.Add(Me.btnExcel)
        Me.grpFilter.Controls.Add(Me.btnSearch)
        Me.grpFilter.Controls.Add(Me.lblTradeDate)
        Me.grpFilter.Controls.Add(Me.cmbCPCode)
        Me.grpFilter.Controls.Add(Me.dtpTradeDate)
        Me.grpFilter.Controls.Add(Me.lblFundCoID)
        Me.grpFilter.Controls.Add(Me.lblCPCode)
        Me.grpFilter.Controls.Add(Me.cmbFundCoID)
        Me.grpFilter.Controls.Add(Me.cmbStockCode)
        Me.grpFilter.Controls.Add(Me.LblStockCode)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpFilter.Location = New System.Drawing.Point(2, 61)
        Me.grpFilter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(485, 180)
        Me.grpFilter.TabIndex = 44
        Me.grpFilter.Text = "Filter Criteria"
        '
        'lblUTFProcessGrpID
        '
        Me.lblUTFProcessGrpID.Location = New System.Drawing.Point(18, 127)
        Me.lblUTFProcessGrpID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblUTFProcessGrpID.Name = "lblUTFProcessGrpID"
        Me.lblUTFProcessGrpID.Size = New System.Drawing.Size(95, 13)
        Me.lblUTFProcessGrpID.TabIndex = 48
        Me.lblUTFProcessGrpID.Text = "UTF Process Group:"
        '
        'cmbUTFProcessGrpID
        '
        Me.cmbUTFProcessGrpID.Location = New System.Drawing.Point(126, 124)
        Me.cmbUTFProcessGrpID.Name = "cmbUTFProcessGrpID"
        Me.cmbUTFProcessGrpID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbUTFProcessGrpID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUTFProcessGrpID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbUTFProcessGrpID.Properties.DropDownRows = 8
        Me.cmbUTFProcessGrpID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbUTFProcessGrpID.Properties.HotTrackItems = False
        Me.cmbUTFProcessGrpID.Properties.NullText = ""
        Me.cmbUTFProcessGrpID.Properties.PopupWidth = 349
        Me.cmbUTFProcessGrpID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbUTFProcessGrpID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbUTFProcessGrpID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbUTFProcessGrpID.Size = New System.Drawing.Size(143, 20)
        ToolTipTitleItem1.Text = "Stock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Stock Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbUTFProcessGrpID.SuperTip = SuperToolTip1
        Me.cmbUTFProcessGrpID.TabIndex = 47
        '
        'btnClearSelect
        '
        Me.btnClearSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClearSelect.Location = New System.Drawing.Point(17, 156)
        Me.btnClearSelect.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.btnClearSelect.Name = "btnClearSelect"
        Me.btnClearSelect.Size = New System.Drawing.Size(94, 21)
        Me.btnClearSelect.TabIndex = 43
        Me.btnClearSelect.Text = "Clear Selection"
        '
        'btnExcel
        '
        Me.btnExcel.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(389, 91)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(87, 55)
        Me.btnExcel.TabIndex = 44
        Me.btnExcel.Text = "Export to Excel"
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(298, 91)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(87, 55)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "Search"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(18, 32)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(16, 20, 16, 20)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 32
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(126, 54)
        Me.cmbCPCode.Margin = New System.Windows.Forms.Padding(16, 20, 16, 20)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(143, 20)
        Me.cmbCPCode.TabIndex = 2
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(126, 30)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(143, 20)
        ToolTipTitleItem2.Text = "Value Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Value Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpTradeDate.SuperTip = SuperToolTip2
        Me.dtpTradeDate.TabIndex = 1
        '
        'lblFundCoID
        '
        Me.lblFundCoID.Location = New System.Drawing.Point(18, 105)
        Me.lblFundCoID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblFundCoID.Name = "lblFundCoID"
        Me.lblFundCoID.Size = New System.Drawing.Size(58, 13)
        Me.lblFundCoID.TabIndex = 40
        Me.lblFundCoID.Text = "lblFundCoID"
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(17, 56)
        Me.lblCPCode.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(48, 13)
        Me.lblCPCode.TabIndex = 36
        Me.lblCPCode.Text = "lblCPCode"
        '
        'cmbFundCoID
        '
        Me.cmbFundCoID.Location = New System.Drawing.Point(126, 102)
        Me.cmbFundCoID.Name = "cmbFundCoID"
        Me.cmbFundCoID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCoID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCoID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCoID.Properties.DropDownRows = 8
        Me.cmbFundCoID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCoID.Properties.HotTrackItems = False
        Me.cmbFundCoID.Properties.NullText = ""
        Me.cmbFundCoID.Properties.PopupWidth = 349
        Me.cmbFundCoID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCoID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCoID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCoID.Size = New System.Drawing.Size(143, 20)
        ToolTipTitleItem3.Text = "Stock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Stock Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbFundCoID.SuperTip = SuperToolTip3
        Me.cmbFundCoID.TabIndex = 4
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(126, 78)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 349
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(143, 20)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Stock Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbStockCode.SuperTip = SuperToolTip4
        Me.cmbStockCode.TabIndex = 3
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(18, 80)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 38
        Me.LblStockCode.Text = "LblStockCode"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblOrderGroupingScreen)
        Me.pHeader.Controls.Add(Me.LblOrderGrouping)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(2, 2)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(13, 2, 13, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1035, 59)
        Me.pHeader.TabIndex = 31
        '
        'LblOrderGroupingScreen
        '
        Me.LblOrderGroupingScreen.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrderGroupingScreen.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblOrderGroupingScreen.Appearance.Options.UseFont = True
        Me.LblOrderGroupingScreen.Appearance.Options.UseForeColor = True
        Me.LblOrderGroupingScreen.Location = New System.Drawing.Point(32, 33)
        Me.LblOrderGroupingScreen.Margin = New System.Windows.Forms.Padding(13, 2, 13, 2)
        Me.LblOrderGroupingScreen.Name = "LblOrderGroupingScreen"
        Me.LblOrderGroupingScreen.Size = New System.Drawing.Size(102, 15)
        Me.LblOrderGroupingScreen.TabIndex = 1
        Me.LblOrderGroupingScreen.Text = "LblOrderUnGrouping"
        '
        'LblOrderGrouping
        '
        Me.LblOrderGrouping.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrderGrouping.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LblOrderGrouping.Appearance.Options.UseFont = True
        Me.LblOrderGrouping.Appearance.Options.UseForeColor = True
        Me.LblOrderGrouping.Location = New System.Drawing.Point(32, 7)
        Me.LblOrderGrouping.Margin = New System.Windows.Forms.Padding(13, 2, 13, 2)
        Me.LblOrderGrouping.Name = "LblOrderGrouping"
        Me.LblOrderGrouping.Size = New System.Drawing.Size(159, 21)
        Me.LblOrderGrouping.TabIndex = 0
        Me.LblOrderGrouping.Text = "LblOrderUnGrouping"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblRemarks)
        Me.PanelControl3.Controls.Add(Me.pProcess)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 400)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(13, 2, 13, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1039, 68)
        Me.PanelControl3.TabIndex = 41
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblRemarks.Appearance.Options.UseForeColor = True
        Me.lblRemarks.Location = New System.Drawing.Point(20, 11)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(16, 20, 16, 20)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 38
        Me.lblRemarks.Text = "lblRemarks"
        '
        'pProcess
        '
        Me.pProcess.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pProcess.Controls.Add(Me.BtnUnGroup)
        Me.pProcess.Controls.Add(Me.BtnClear)
        Me.pProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.pProcess.Location = New System.Drawing.Point(824, 2)
        Me.pProcess.Margin = New System.Windows.Forms.Padding(13, 2, 13, 2)
        Me.pProcess.Name = "pProcess"
        Me.pProcess.Size = New System.Drawing.Size(213, 64)
        Me.pProcess.TabIndex = 2
        '
        'BtnUnGroup
        '
        Me.BtnUnGroup.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUnGroup.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnUnGroup.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnUnGroup.Location = New System.Drawing.Point(27, 0)
        Me.BtnUnGroup.Margin = New System.Windows.Forms.Padding(13, 2, 13, 2)
        Me.BtnUnGroup.Name = "BtnUnGroup"
        Me.BtnUnGroup.Size = New System.Drawing.Size(93, 64)
        Me.BtnUnGroup.TabIndex = 9
        Me.BtnUnGroup.Text = "BtnUnGroup"
        '
        'BtnClear
        '
        Me.BtnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.BtnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnClear.Location = New System.Drawing.Point(120, 0)
        Me.BtnClear.Margin = New System.Windows.Forms.Padding(13, 2, 13, 2)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(93, 64)
        Me.BtnClear.TabIndex = 10
        Me.BtnClear.Text = "BtnClear"
        '
        'gvColSwitchType
        '
        Me.gvColSwitchType.Caption = "Switch Type"
        Me.gvColSwitchType.FieldName = "SwitchType"
        Me.gvColSwitchType.MinWidth = 21
        Me.gvColSwitchType.Name = "gvColSwitchType"
        Me.gvColSwitchType.OptionsColumn.ReadOnly = True
        Me.gvColSwitchType.Width = 81
        '
        'gvColIntraSwitchPairName
        '
        Me.gvColIntraSwitchPairName.Caption = "Switch From | To UTF Name"
        Me.gvColIntraSwitchPairName.FieldName = "IntraSwitchPairName"
        Me.gvColIntraSwitchPairName.MinWidth = 21
        Me.gvColIntraSwitchPairName.Name = "gvColIntraSwitchPairName"
        Me.gvColIntraSwitchPairName.OptionsColumn.ReadOnly = True
        Me.gvColIntraSwitchPairName.Visible = True
        Me.gvColIntraSwitchPairName.VisibleIndex = 28
        Me.gvColIntraSwitchPairName.Width = 81
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 243)
        Me.Grid_Data.MainView = Me.GridView
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(16, 2, 16, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1039, 157)
        Me.Grid_Data.TabIndex = 39
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColStatus, Me.gccCutOffStatusDesc, Me.gvColUTFTrnID, Me.gvColUTFOrderID, Me.gvColTrnCode, Me.gvColUTFGroupID, Me.gvColFundCode, Me.gvColFundName, Me.gvColTrnDesc, Me.gvColStockCode, Me.gvColStockName, Me.gvColTradeDate, Me.gvColValueDate, Me.gvColSettleDate, Me.gccDealerKeyInDate, Me.gccCutOffDateTime, Me.gvColTranUnit, Me.gvColCurrentHolding, Me.gvColTranPrice, Me.gvColProceed, Me.gvColUpfrontCharge, Me.gvColUpfrontRebate, Me.gvColCpgUpFrAmt, Me.gvColGSTAmount, Me.gvColBankCharges, Me.gvColNetInvAmt, Me.gvColNetProceed, Me.gvColIntraSwitchPairCode, Me.gvColIntraSwitchPairName, Me.gvColGroupingFlag, Me.gvColForceSell, Me.gvColSwitchType, Me.gvColAgentCode, Me.gvColAgentName, Me.gvColSwitchTypeDesc, Me.gccUTFProcessGrpID, Me.gccDefaultSelectFlag})
        Me.GridView.DetailHeight = 2081
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.gvColGroupingFlag
        GridFormatRule1.ColumnApplyTo = Me.gvColGroupingFlag
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGray
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = CShort(0)
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gvColUTFOrderID
        GridFormatRule2.ColumnApplyTo = Me.gvColUTFOrderID
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue2.Expression = "Not IsNullOrEmpty([qUTFOrderID]) And [GroupingFlag] = 1"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gvColStatus
        GridFormatRule3.ColumnApplyTo = Me.gvColStatus
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseFont = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue3.Expression = "[StatusDesc] = 'Insufficient Units' Or [StatusDesc] = 'Fund Holiday'"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccCutOffStatusDesc
        GridFormatRule4.ColumnApplyTo = Me.gccCutOffStatusDesc
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.DarkCyan
        FormatConditionRuleValue4.Appearance.Options.UseFont = True
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "After Cut-off"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.gccCutOffStatusDesc
        GridFormatRule5.ColumnApplyTo = Me.gccCutOffStatusDesc
        GridFormatRule5.Description = Nothing
        GridFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseFont = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "Not Configured"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gccCutOffStatusDesc
        GridFormatRule6.ColumnApplyTo = Me.gccCutOffStatusDesc
        GridFormatRule6.Description = Nothing
        GridFormatRule6.Name = "Format5"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = "Bypassed"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.gccCutOffStatusDesc
        GridFormatRule7.ColumnApplyTo = Me.gccCutOffStatusDesc
        GridFormatRule7.Description = Nothing
        GridFormatRule7.Name = "Format6"
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = "Before Cut-off"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.Column = Me.gvColStatus
        GridFormatRule8.ColumnApplyTo = Me.gvColStatus
        GridFormatRule8.Description = Nothing
        GridFormatRule8.Name = "Format7"
        FormatConditionRuleValue8.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue8.Appearance.Options.UseFont = True
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = "Cut-off Time Not Configured"
        GridFormatRule8.Rule = FormatConditionRuleValue8
        Me.GridView.FormatRules.Add(GridFormatRule1)
        Me.GridView.FormatRules.Add(GridFormatRule2)
        Me.GridView.FormatRules.Add(GridFormatRule3)
        Me.GridView.FormatRules.Add(GridFormatRule4)
        Me.GridView.FormatRules.Add(GridFormatRule5)
        Me.GridView.FormatRules.Add(GridFormatRule6)
        Me.GridView.FormatRules.Add(GridFormatRule7)
        Me.GridView.FormatRules.Add(GridFormatRule8)
        Me.GridView.GridControl = Me.Grid_Data
        Me.GridView.GroupCount = 1
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", Me.gvColTranUnit, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", Me.gvColProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontCharge", Me.gvColUpfrontCharge, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", Me.gvColBankCharges, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetInvAmt", Me.gvColNetInvAmt, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontRebate", Me.gvColUpfrontRebate, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", Me.gvColNetProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CpgUpFrAmt", Me.gvColCpgUpFrAmt, "{0:n}")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColSwitchTypeDesc, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColUTFTrnID
        '
        Me.gvColUTFTrnID.Caption = "UTF Tran ID"
        Me.gvColUTFTrnID.FieldName = "qUTFTrnID"
        Me.gvColUTFTrnID.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gvColUTFTrnID.MinWidth = 21
        Me.gvColUTFTrnID.Name = "gvColUTFTrnID"
        Me.gvColUTFTrnID.OptionsColumn.ReadOnly = True
        Me.gvColUTFTrnID.Visible = True
        Me.gvColUTFTrnID.VisibleIndex = 3
        Me.gvColUTFTrnID.Width = 77
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.Caption = "Tran. Code"
        Me.gvColTrnCode.FieldName = "qTrnCode"
        Me.gvColTrnCode.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gvColTrnCode.MinWidth = 21
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.OptionsColumn.ReadOnly = True
        Me.gvColTrnCode.Visible = True
        Me.gvColTrnCode.VisibleIndex = 5
        Me.gvColTrnCode.Width = 60
        '
        'gvColUTFGroupID
        '
        Me.gvColUTFGroupID.Caption = "Switch ID | RSP ID"
        Me.gvColUTFGroupID.FieldName = "qUTFGroupID"
        Me.gvColUTFGroupID.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gvColUTFGroupID.MinWidth = 21
        Me.gvColUTFGroupID.Name = "gvColUTFGroupID"
        Me.gvColUTFGroupID.OptionsColumn.ReadOnly = True
        Me.gvColUTFGroupID.Visible = True
        Me.gvColUTFGroupID.VisibleIndex = 6
        Me.gvColUTFGroupID.Width = 77
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Port. Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gvColFundCode.MinWidth = 21
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.ReadOnly = True
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 7
        Me.gvColFundCode.Width = 86
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "Port. Fund Name"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 86
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.ReadOnly = True
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 8
        Me.gvColFundName.Width = 184
        '
        'gvColTrnDesc
        '
        Me.gvColTrnDesc.Caption = "Tran. Desc"
        Me.gvColTrnDesc.FieldName = "TrnDesc"
        Me.gvColTrnDesc.MinWidth = 21
        Me.gvColTrnDesc.Name = "gvColTrnDesc"
        Me.gvColTrnDesc.OptionsColumn.ReadOnly = True
        Me.gvColTrnDesc.Visible = True
        Me.gvColTrnDesc.VisibleIndex = 9
        Me.gvColTrnDesc.Width = 81
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "UTF Stock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 21
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.ReadOnly = True
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 10
        Me.gvColStockCode.Width = 104
        '
        'gvColStockName
        '
        Me.gvColStockName.Caption = "UTF Name"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.MinWidth = 21
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.OptionsColumn.ReadOnly = True
        Me.gvColStockName.Visible = True
        Me.gvColStockName.VisibleIndex = 11
        Me.gvColStockName.Width = 276
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "Trade Date"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.MinWidth = 21
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.ReadOnly = True
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 12
        Me.gvColTradeDate.Width = 108
        '
        'gvColValueDate
        '
        Me.gvColValueDate.Caption = "Value Date"
        Me.gvColValueDate.FieldName = "ValueDate"
        Me.gvColValueDate.MinWidth = 21
        Me.gvColValueDate.Name = "gvColValueDate"
        Me.gvColValueDate.OptionsColumn.ReadOnly = True
        Me.gvColValueDate.Visible = True
        Me.gvColValueDate.VisibleIndex = 13
        Me.gvColValueDate.Width = 182
        '
        'gvColSettleDate
        '
        Me.gvColSettleDate.Caption = "Settle Date"
        Me.gvColSettleDate.FieldName = "SettleDate"
        Me.gvColSettleDate.MinWidth = 21
        Me.gvColSettleDate.Name = "gvColSettleDate"
        Me.gvColSettleDate.OptionsColumn.ReadOnly = True
        Me.gvColSettleDate.Visible = True
        Me.gvColSettleDate.VisibleIndex = 14
        Me.gvColSettleDate.Width = 443
        '
        'gccDealerKeyInDate
        '
        Me.gccDealerKeyInDate.Caption = "Key In Date"
        Me.gccDealerKeyInDate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.gccDealerKeyInDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccDealerKeyInDate.FieldName = "DealerKeyInDate"
        Me.gccDealerKeyInDate.MinWidth = 21
        Me.gccDealerKeyInDate.Name = "gccDealerKeyInDate"
        Me.gccDealerKeyInDate.OptionsColumn.AllowEdit = False
        Me.gccDealerKeyInDate.OptionsColumn.ReadOnly = True
        Me.gccDealerKeyInDate.Visible = True
        Me.gccDealerKeyInDate.VisibleIndex = 15
        Me.gccDealerKeyInDate.Width = 81
        '
        'gccCutOffDateTime
        '
        Me.gccCutOffDateTime.Caption = "Cut-off Time"
        Me.gccCutOffDateTime.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.gccCutOffDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccCutOffDateTime.FieldName = "CutOffDateTime"
        Me.gccCutOffDateTime.MinWidth = 21
        Me.gccCutOffDateTime.Name = "gccCutOffDateTime"
        Me.gccCutOffDateTime.OptionsColumn.AllowEdit = False
        Me.gccCutOffDateTime.OptionsColumn.ReadOnly = True
        Me.gccCutOffDateTime.Visible = True
        Me.gccCutOffDateTime.VisibleIndex = 16
        Me.gccCutOffDateTime.Width = 81
        '
        'gvColTranUnit
        '
        Me.gvColTranUnit.Caption = "Units"
        Me.gvColTranUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gvColTranUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTranUnit.FieldName = "TranUnit"
        Me.gvColTranUnit.MinWidth = 108
        Me.gvColTranUnit.Name = "gvColTranUnit"
        Me.gvColTranUnit.OptionsColumn.ReadOnly = True
        Me.gvColTranUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "TranUnit", "{0:n2}")})
        Me.gvColTranUnit.Visible = True
        Me.gvColTranUnit.VisibleIndex = 17
        Me.gvColTranUnit.Width = 443
        '
        'gvColCurrentHolding
        '
        Me.gvColCurrentHolding.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gvColCurrentHolding.AppearanceCell.Options.UseFont = True
        Me.gvColCurrentHolding.Caption = "Current Holding"
        Me.gvColCurrentHolding.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCurrentHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCurrentHolding.FieldName = "CurrentHolding"
        Me.gvColCurrentHolding.MinWidth = 21
        Me.gvColCurrentHolding.Name = "gvColCurrentHolding"
        Me.gvColCurrentHolding.OptionsColumn.ReadOnly = True
        Me.gvColCurrentHolding.Visible = True
        Me.gvColCurrentHolding.VisibleIndex = 18
        '
        'gvColTranPrice
        '
        Me.gvColTranPrice.Caption = "Price"
        Me.gvColTranPrice.FieldName = "TranPrice"
        Me.gvColTranPrice.MinWidth = 21
        Me.gvColTranPrice.Name = "gvColTranPrice"
        Me.gvColTranPrice.OptionsColumn.ReadOnly = True
        Me.gvColTranPrice.Visible = True
        Me.gvColTranPrice.VisibleIndex = 19
        Me.gvColTranPrice.Width = 443
        '
        'gvColProceed
        '
        Me.gvColProceed.Caption = "Gross Proceed"
        Me.gvColProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColProceed.FieldName = "GrossProceed"
        Me.gvColProceed.MinWidth = 21
        Me.gvColProceed.Name = "gvColProceed"
        Me.gvColProceed.OptionsColumn.ReadOnly = True
        Me.gvColProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "GrossProceed", "{0:n2}")})
        Me.gvColProceed.Visible = True
        Me.gvColProceed.VisibleIndex = 20
        Me.gvColProceed.Width = 443
        '
        'gvColUpfrontCharge
        '
        Me.gvColUpfrontCharge.Caption = "Upfront Charge | Exit Fee"
        Me.gvColUpfrontCharge.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontCharge.FieldName = "UpfrontCharge"
        Me.gvColUpfrontCharge.MinWidth = 21
        Me.gvColUpfrontCharge.Name = "gvColUpfrontCharge"
        Me.gvColUpfrontCharge.OptionsColumn.ReadOnly = True
        Me.gvColUpfrontCharge.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "UpfrontCharge", "{0:n2}")})
        Me.gvColUpfrontCharge.Visible = True
        Me.gvColUpfrontCharge.VisibleIndex = 21
        Me.gvColUpfrontCharge.Width = 443
        '
        'gvColUpfrontRebate
        '
        Me.gvColUpfrontRebate.Caption = "Upfront Rebate"
        Me.gvColUpfrontRebate.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontRebate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontRebate.FieldName = "UpfrontRebate"
        Me.gvColUpfrontRebate.MinWidth = 21
        Me.gvColUpfrontRebate.Name = "gvColUpfrontRebate"
        Me.gvColUpfrontRebate.OptionsColumn.ReadOnly = True
        Me.gvColUpfrontRebate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "UpfrontRebate", "{0:n2}")})
        Me.gvColUpfrontRebate.Visible = True
        Me.gvColUpfrontRebate.VisibleIndex = 22
        Me.gvColUpfrontRebate.Width = 443
        '
        'gvColCpgUpFrAmt
        '
        Me.gvColCpgUpFrAmt.Caption = "Campaign Upfront"
        Me.gvColCpgUpFrAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCpgUpFrAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCpgUpFrAmt.FieldName = "CpgUpFrAmt"
        Me.gvColCpgUpFrAmt.MinWidth = 21
        Me.gvColCpgUpFrAmt.Name = "gvColCpgUpFrAmt"
        Me.gvColCpgUpFrAmt.OptionsColumn.ReadOnly = True
        Me.gvColCpgUpFrAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "CpgUpFrAmt", "{0:n2}")})
        Me.gvColCpgUpFrAmt.Visible = True
        Me.gvColCpgUpFrAmt.VisibleIndex = 23
        Me.gvColCpgUpFrAmt.Width = 443
        '
        'gvColGSTAmount
        '
        Me.gvColGSTAmount.Caption = "Tax Amount"
        Me.gvColGSTAmount.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGSTAmount.FieldName = "GSTAmount"
        Me.gvColGSTAmount.MinWidth = 21
        Me.gvColGSTAmount.Name = "gvColGSTAmount"
        Me.gvColGSTAmount.OptionsColumn.ReadOnly = True
        Me.gvColGSTAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "GSTAmount", "{0:n2}")})
        Me.gvColGSTAmount.Visible = True
        Me.gvColGSTAmount.VisibleIndex = 24
        Me.gvColGSTAmount.Width = 81
        '
        'gvColBankCharges
        '
        Me.gvColBankCharges.Caption = "Other Fee"
        Me.gvColBankCharges.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBankCharges.FieldName = "BankCharges"
        Me.gvColBankCharges.MinWidth = 21
        Me.gvColBankCharges.Name = "gvColBankCharges"
        Me.gvColBankCharges.OptionsColumn.ReadOnly = True
        Me.gvColBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "BankCharges", "{0:n2}")})
        Me.gvColBankCharges.Visible = True
        Me.gvColBankCharges.VisibleIndex = 25
        Me.gvColBankCharges.Width = 443
        '
        'gvColNetInvAmt
        '
        Me.gvColNetInvAmt.Caption = "Net Inv. Amount"
        Me.gvColNetInvAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetInvAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetInvAmt.FieldName = "NetInvAmt"
        Me.gvColNetInvAmt.MinWidth = 21
        Me.gvColNetInvAmt.Name = "gvColNetInvAmt"
        Me.gvColNetInvAmt.OptionsColumn.ReadOnly = True
        Me.gvColNetInvAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.AllRows, "NetInvAmt", "{0:n2}")})
        Me.gvColNetInvAmt.Visible = True
        Me.gvColNetInvAmt.VisibleIndex = 26
        Me.gvColNetInvAmt.Width = 262
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.Caption = "Net Proceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetProceed.FieldName = "NetProceed"
        Me.gvColNetProceed.MinWidth = 21
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.OptionsColumn.ReadOnly = True
        Me.gvColNetProceed.Width = 443
        '
        'gvColIntraSwitchPairCode
        '
        Me.gvColIntraSwitchPairCode.Caption = "Switch From | To"
        Me.gvColIntraSwitchPairCode.FieldName = "IntraSwitchPairCode"
        Me.gvColIntraSwitchPairCode.MinWidth = 21
        Me.gvColIntraSwitchPairCode.Name = "gvColIntraSwitchPairCode"
        Me.gvColIntraSwitchPairCode.OptionsColumn.ReadOnly = True
        Me.gvColIntraSwitchPairCode.Visible = True
        Me.gvColIntraSwitchPairCode.VisibleIndex = 27
        Me.gvColIntraSwitchPairCode.Width = 81
        '
        'gvColAgentCode
        '
        Me.gvColAgentCode.Caption = "Agent Code"
        Me.gvColAgentCode.FieldName = "qAgentCode"
        Me.gvColAgentCode.MinWidth = 21
        Me.gvColAgentCode.Name = "gvColAgentCode"
        Me.gvColAgentCode.OptionsColumn.ReadOnly = True
        Me.gvColAgentCode.Visible = True
        Me.gvColAgentCode.VisibleIndex = 30
        Me.gvColAgentCode.Width = 81
        '
        'gvColAgentName
        '
        Me.gvColAgentName.Caption = "Agent Name"
        Me.gvColAgentName.FieldName = "AgentName"
        Me.gvColAgentName.MinWidth = 21
        Me.gvColAgentName.Name = "gvColAgentName"
        Me.gvColAgentName.OptionsColumn.ReadOnly = True
        Me.gvColAgentName.Visible = True
        Me.gvColAgentName.VisibleIndex = 31
        Me.gvColAgentName.Width = 81
        '
        'gvColSwitchTypeDesc
        '
        Me.gvColSwitchTypeDesc.Caption = "Switch Type"
        Me.gvColSwitchTypeDesc.FieldName = "SwitchTypeDesc"
        Me.gvColSwitchTypeDesc.MinWidth = 21
        Me.gvColSwitchTypeDesc.Name = "gvColSwitchTypeDesc"
        Me.gvColSwitchTypeDesc.OptionsColumn.ReadOnly = True
        Me.gvColSwitchTypeDesc.Visible = True
        Me.gvColSwitchTypeDesc.VisibleIndex = 29
        Me.gvColSwitchTypeDesc.Width = 81
        '
        'gccUTFProcessGrpID
        '
        Me.gccUTFProcessGrpID.Caption = "UTF Process Group"
        Me.gccUTFProcessGrpID.FieldName = "qUTFProcessGrpID"
        Me.gccUTFProcessGrpID.MinWidth = 21
        Me.gccUTFProcessGrpID.Name = "gccUTFProcessGrpID"
        Me.gccUTFProcessGrpID.OptionsColumn.ReadOnly = True
        Me.gccUTFProcessGrpID.Visible = True
        Me.gccUTFProcessGrpID.VisibleIndex = 32
        Me.gccUTFProcessGrpID.Width = 81
        '
        'gccDefaultSelectFlag
        '
        Me.gccDefaultSelectFlag.Caption = "gccDefaultSelectFlag"
        Me.gccDefaultSelectFlag.FieldName = "DefaultSelectFalg"
        Me.gccDefaultSelectFlag.MinWidth = 21
        Me.gccDefaultSelectFlag.Name = "gccDefaultSelectFlag"
        Me.gccDefaultSelectFlag.OptionsColumn.ReadOnly = True
        Me.gccDefaultSelectFlag.Width = 81
        '
        'UcUTFUnGroupOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "UcUTFUnGroupOrder"
        Me.Size = New System.Drawing.Size(1039, 468)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.rdgAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.cmbUTFProcessGrpID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pProcess.ResumeLayout(False)
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gvColForceSell As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rdgAccType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnClearSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFundCoID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCoID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents LblOrderGroupingScreen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblOrderGrouping As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pProcess As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnUnGroup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColSwitchType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColIntraSwitchPairName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGroupingFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUTFOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColUTFTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTrnDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTranUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrentHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUpfrontCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUpfrontRebate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCpgUpFrAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBankCharges As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetInvAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUTFGroupID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColIntraSwitchPairCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblAccType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblUTFProcessGrpID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbUTFProcessGrpID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSwitchTypeDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCutOffStatusDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDealerKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCutOffDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUTFProcessGrpID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDefaultSelectFlag As DevExpress.XtraGrid.Columns.GridColumn
End Class
