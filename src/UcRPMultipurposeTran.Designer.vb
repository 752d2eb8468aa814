Partial Class UcRPMultipurposeTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPMultipurposeTran))
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.chkSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.gcMP = New DevExpress.XtraEditors.GroupControl()
        Me.LabelEditType = New DevExpress.XtraEditors.LabelControl()
        Me.rgEditType = New DevExpress.XtraEditors.RadioGroup()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpValDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCost = New DevExpress.XtraEditors.LabelControl()
        Me.txtCost = New DevExpress.XtraEditors.TextEdit()
        Me.LabelIncome = New DevExpress.XtraEditors.LabelControl()
        Me.txtIncome = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPreAcq = New DevExpress.XtraEditors.LabelControl()
        Me.txtPreAcq = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAmorAccre = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmortAccre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelUnit = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.lstRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LabelRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LabelExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.txtExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.LabelNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPurchaseYield = New DevExpress.XtraEditors.TextEdit()
        Me.txtAmortYTM = New DevExpress.XtraEditors.TextEdit()
        Me.txtGains = New DevExpress.XtraEditors.TextEdit()
        Me.txtExchgRate = New DevExpress.XtraEditors.TextEdit()
        Me.xtcMPEdit = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpMPValue = New DevExpress.XtraTab.XtraTabPage()
        Me.txtExFaceValue = New DevExpress.XtraEditors.TextEdit()
        Me.LabelExFaceValue = New DevExpress.XtraEditors.LabelControl()
        Me.chkImpairment = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelExchgRate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelGains = New DevExpress.XtraEditors.LabelControl()
        Me.xtpMPRate = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelRefPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAmortYTM = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPurchaseYield = New DevExpress.XtraEditors.LabelControl()
        Me.xtpMPDateNOther = New DevExpress.XtraTab.XtraTabPage()
        Me.cmbCshAcrVal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkCashAcrVal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkValMethod = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMatDate = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbValMethod = New FendarenControls.FendarenLookUpEdit()
        Me.LabelCashAcrVal = New DevExpress.XtraEditors.LabelControl()
        Me.LabelValMethod = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpHolBefore = New DevExpress.XtraEditors.GroupControl()
        Me.gcHolBefore = New DevExpress.XtraGrid.GridControl()
        Me.gvHolBefore = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPreAcqSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPreAcqFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPurchaseytm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAmortYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCshMstAcrVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpHolAfter = New DevExpress.XtraEditors.GroupControl()
        Me.gcHolAfter = New DevExpress.XtraGrid.GridControl()
        Me.gvHolAfter = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccAFMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFPreAcqSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFPreAcqFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFPurchaseYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFAmortYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFValMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFCshMstAcrVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFExFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAFRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dvpFilter = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCshAcrVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpValMethod = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtVoucherID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelVoucherID = New DevExpress.XtraEditors.LabelControl()
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcMP.SuspendLayout()
        CType(Me.rgEditType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmortAccre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtPurchaseYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmortYTM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchgRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcMPEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcMPEdit.SuspendLayout()
        Me.xtpMPValue.SuspendLayout()
        CType(Me.txtExFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpairment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpMPRate.SuspendLayout()
        CType(Me.txtRefPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpMPDateNOther.SuspendLayout()
        CType(Me.cmbCshAcrVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCashAcrVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkValMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMatDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbValMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHolBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHolBefore.SuspendLayout()
        CType(Me.gcHolBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvHolBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHolAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHolAfter.SuspendLayout()
        CType(Me.gcHolAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvHolAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCshAcrVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpValMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVoucherID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkSelect
        '
        Me.chkSelect.AutoHeight = False
        Me.chkSelect.Name = "chkSelect"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(172, 40)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpFilter.SetValidationRule(Me.cmbFundCode, ConditionValidationRule1)
        '
        'LabelFundCode
        '
        Me.LabelFundCode.Location = New System.Drawing.Point(27, 43)
        Me.LabelFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelFundCode.Name = "LabelFundCode"
        Me.LabelFundCode.Size = New System.Drawing.Size(87, 16)
        Me.LabelFundCode.TabIndex = 34
        Me.LabelFundCode.Text = "LabelFundCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(172, 67)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbStockCode.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpFilter.SetValidationRule(Me.cmbStockCode, ConditionValidationRule2)
        '
        'LabelStockCode
        '
        Me.LabelStockCode.Location = New System.Drawing.Point(27, 70)
        Me.LabelStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelStockCode.Name = "LabelStockCode"
        Me.LabelStockCode.Size = New System.Drawing.Size(90, 16)
        Me.LabelStockCode.TabIndex = 35
        Me.LabelStockCode.Text = "LabelStockCode"
        '
        'gcMP
        '
        Me.gcMP.Controls.Add(Me.LabelEditType)
        Me.gcMP.Controls.Add(Me.rgEditType)
        Me.gcMP.Controls.Add(Me.btnSearch)
        Me.gcMP.Controls.Add(Me.dtpValDate)
        Me.gcMP.Controls.Add(Me.LabelFundCode)
        Me.gcMP.Controls.Add(Me.cmbFundCode)
        Me.gcMP.Controls.Add(Me.LabelValueDate)
        Me.gcMP.Controls.Add(Me.cmbStockCode)
        Me.gcMP.Controls.Add(Me.LabelStockCode)
        Me.gcMP.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcMP.Location = New System.Drawing.Point(0, 0)
        Me.gcMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcMP.Name = "gcMP"
        Me.gcMP.Size = New System.Drawing.Size(1330, 129)
        Me.gcMP.TabIndex = 4
        Me.gcMP.Text = "gcMP"
        '
        'LabelEditType
        '
        Me.LabelEditType.Location = New System.Drawing.Point(457, 43)
        Me.LabelEditType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelEditType.Name = "LabelEditType"
        Me.LabelEditType.Size = New System.Drawing.Size(79, 16)
        Me.LabelEditType.TabIndex = 46
        Me.LabelEditType.Text = "LabelEditType"
        '
        'rgEditType
        '
        Me.rgEditType.Location = New System.Drawing.Point(602, 33)
        Me.rgEditType.Name = "rgEditType"
        Me.rgEditType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Value", True, "V"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Rate", True, "R"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Date And Others", True, "D")})
        Me.rgEditType.Size = New System.Drawing.Size(258, 82)
        Me.rgEditType.TabIndex = 4
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(934, 43)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(110, 72)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "btnSearch"
        '
        'dtpValDate
        '
        Me.dtpValDate.EditValue = Nothing
        Me.dtpValDate.Location = New System.Drawing.Point(172, 93)
        Me.dtpValDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpValDate.Name = "dtpValDate"
        Me.dtpValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpValDate.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpFilter.SetValidationRule(Me.dtpValDate, ConditionValidationRule3)
        '
        'LabelValueDate
        '
        Me.LabelValueDate.Location = New System.Drawing.Point(27, 96)
        Me.LabelValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelValueDate.Name = "LabelValueDate"
        Me.LabelValueDate.Size = New System.Drawing.Size(88, 16)
        Me.LabelValueDate.TabIndex = 32
        Me.LabelValueDate.Text = "LabelValueDate"
        '
        'LabelCost
        '
        Me.LabelCost.Location = New System.Drawing.Point(23, 120)
        Me.LabelCost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelCost.Name = "LabelCost"
        Me.LabelCost.Size = New System.Drawing.Size(55, 16)
        Me.LabelCost.TabIndex = 88
        Me.LabelCost.Text = "LabelCost"
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(171, 117)
        Me.txtCost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCost.Properties.Appearance.Options.UseBackColor = True
        Me.txtCost.Properties.DisplayFormat.FormatString = "n2"
        Me.txtCost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCost.Properties.EditFormat.FormatString = "n2"
        Me.txtCost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCost.Properties.Mask.EditMask = "n2"
        Me.txtCost.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCost.Size = New System.Drawing.Size(192, 22)
        Me.txtCost.TabIndex = 11
        '
        'LabelIncome
        '
        Me.LabelIncome.Location = New System.Drawing.Point(459, 66)
        Me.LabelIncome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelIncome.Name = "LabelIncome"
        Me.LabelIncome.Size = New System.Drawing.Size(72, 16)
        Me.LabelIncome.TabIndex = 75
        Me.LabelIncome.Text = "LabelIncome"
        '
        'txtIncome
        '
        Me.txtIncome.Location = New System.Drawing.Point(604, 63)
        Me.txtIncome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIncome.Properties.Appearance.Options.UseBackColor = True
        Me.txtIncome.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIncome.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIncome.Properties.EditFormat.FormatString = "n2"
        Me.txtIncome.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIncome.Properties.Mask.EditMask = "n2"
        Me.txtIncome.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtIncome.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtIncome.Size = New System.Drawing.Size(192, 22)
        Me.txtIncome.TabIndex = 13
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(184, 46)
        Me.cmbCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem9.Text = "fStock Code"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.cmbCPCode.SuperTip = SuperToolTip9
        Me.cmbCPCode.TabIndex = 31
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbCPCode, ConditionValidationRule4)
        '
        'LabelCPCode
        '
        Me.LabelCPCode.Location = New System.Drawing.Point(14, 49)
        Me.LabelCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelCPCode.Name = "LabelCPCode"
        Me.LabelCPCode.Size = New System.Drawing.Size(74, 16)
        Me.LabelCPCode.TabIndex = 70
        Me.LabelCPCode.Text = "LabelCPCode"
        '
        'LabelPreAcq
        '
        Me.LabelPreAcq.Location = New System.Drawing.Point(456, 39)
        Me.LabelPreAcq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelPreAcq.Name = "LabelPreAcq"
        Me.LabelPreAcq.Size = New System.Drawing.Size(70, 16)
        Me.LabelPreAcq.TabIndex = 65
        Me.LabelPreAcq.Text = "LabelPreAcq"
        '
        'txtPreAcq
        '
        Me.txtPreAcq.Location = New System.Drawing.Point(604, 36)
        Me.txtPreAcq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPreAcq.Name = "txtPreAcq"
        Me.txtPreAcq.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPreAcq.Properties.Appearance.Options.UseBackColor = True
        Me.txtPreAcq.Properties.DisplayFormat.FormatString = "n2"
        Me.txtPreAcq.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPreAcq.Properties.EditFormat.FormatString = "n2"
        Me.txtPreAcq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPreAcq.Properties.Mask.EditMask = "n2"
        Me.txtPreAcq.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPreAcq.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPreAcq.Size = New System.Drawing.Size(192, 22)
        Me.txtPreAcq.TabIndex = 12
        '
        'LabelAmorAccre
        '
        Me.LabelAmorAccre.Location = New System.Drawing.Point(459, 120)
        Me.LabelAmorAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelAmorAccre.Name = "LabelAmorAccre"
        Me.LabelAmorAccre.Size = New System.Drawing.Size(93, 16)
        Me.LabelAmorAccre.TabIndex = 63
        Me.LabelAmorAccre.Text = "LabelAmorAccre"
        '
        'txtAmortAccre
        '
        Me.txtAmortAccre.Location = New System.Drawing.Point(604, 117)
        Me.txtAmortAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAmortAccre.Name = "txtAmortAccre"
        Me.txtAmortAccre.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmortAccre.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmortAccre.Properties.DisplayFormat.FormatString = "n2"
        Me.txtAmortAccre.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortAccre.Properties.EditFormat.FormatString = "n2"
        Me.txtAmortAccre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortAccre.Properties.Mask.EditMask = "n2"
        Me.txtAmortAccre.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmortAccre.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAmortAccre.Size = New System.Drawing.Size(192, 22)
        Me.txtAmortAccre.TabIndex = 15
        '
        'LabelPrice
        '
        Me.LabelPrice.Location = New System.Drawing.Point(26, 93)
        Me.LabelPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(58, 16)
        Me.LabelPrice.TabIndex = 50
        Me.LabelPrice.Text = "LabelPrice"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(171, 90)
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrice.Properties.DisplayFormat.FormatString = "n8"
        Me.txtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrice.Properties.EditFormat.FormatString = "n8"
        Me.txtPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrice.Properties.Mask.EditMask = "n8"
        Me.txtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPrice.Size = New System.Drawing.Size(192, 22)
        Me.txtPrice.TabIndex = 10
        '
        'LabelUnit
        '
        Me.LabelUnit.Location = New System.Drawing.Point(26, 39)
        Me.LabelUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(52, 16)
        Me.LabelUnit.TabIndex = 48
        Me.LabelUnit.Text = "LabelUnit"
        '
        'txtUnit
        '
        Me.txtUnit.Location = New System.Drawing.Point(171, 36)
        Me.txtUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnit.Properties.DisplayFormat.FormatString = "n4"
        Me.txtUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUnit.Properties.EditFormat.FormatString = "n4"
        Me.txtUnit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUnit.Properties.Mask.EditMask = "n4"
        Me.txtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtUnit.Size = New System.Drawing.Size(192, 22)
        Me.txtUnit.TabIndex = 8
        '
        'lstRemarks
        '
        Me.lstRemarks.Location = New System.Drawing.Point(602, 47)
        Me.lstRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(442, 22)
        Me.lstRemarks.TabIndex = 33
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Location = New System.Drawing.Point(460, 50)
        Me.LabelRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(80, 16)
        Me.LabelRemarks.TabIndex = 43
        Me.LabelRemarks.Text = "LabelRemarks"
        '
        'LabelExpenses
        '
        Me.LabelExpenses.Location = New System.Drawing.Point(459, 93)
        Me.LabelExpenses.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelExpenses.Name = "LabelExpenses"
        Me.LabelExpenses.Size = New System.Drawing.Size(83, 16)
        Me.LabelExpenses.TabIndex = 42
        Me.LabelExpenses.Text = "LabelExpenses"
        '
        'txtExpenses
        '
        Me.txtExpenses.Location = New System.Drawing.Point(604, 90)
        Me.txtExpenses.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtExpenses.Name = "txtExpenses"
        Me.txtExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.txtExpenses.Properties.DisplayFormat.FormatString = "n2"
        Me.txtExpenses.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExpenses.Properties.EditFormat.FormatString = "n2"
        Me.txtExpenses.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExpenses.Properties.Mask.EditMask = "n2"
        Me.txtExpenses.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtExpenses.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExpenses.Size = New System.Drawing.Size(192, 22)
        Me.txtExpenses.TabIndex = 14
        '
        'LabelNetProceed
        '
        Me.LabelNetProceed.Location = New System.Drawing.Point(908, 66)
        Me.LabelNetProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelNetProceed.Name = "LabelNetProceed"
        Me.LabelNetProceed.Size = New System.Drawing.Size(95, 16)
        Me.LabelNetProceed.TabIndex = 40
        Me.LabelNetProceed.Text = "LabelNetProceed"
        '
        'txtSCNetProceed
        '
        Me.txtSCNetProceed.Enabled = False
        Me.txtSCNetProceed.Location = New System.Drawing.Point(1053, 63)
        Me.txtSCNetProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCNetProceed.Name = "txtSCNetProceed"
        Me.txtSCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatString = "n2"
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSCNetProceed.Properties.EditFormat.FormatString = "n2"
        Me.txtSCNetProceed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSCNetProceed.Properties.Mask.EditMask = "n2"
        Me.txtSCNetProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCNetProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCNetProceed.Size = New System.Drawing.Size(192, 22)
        Me.txtSCNetProceed.TabIndex = 18
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelVoucherID)
        Me.PanelControl2.Controls.Add(Me.txtVoucherID)
        Me.PanelControl2.Controls.Add(Me.dtpAccDate)
        Me.PanelControl2.Controls.Add(Me.LabelAccDate)
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.lstRemarks)
        Me.PanelControl2.Controls.Add(Me.LabelRemarks)
        Me.PanelControl2.Controls.Add(Me.LabelCPCode)
        Me.PanelControl2.Controls.Add(Me.cmbCPCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 772)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1330, 88)
        Me.PanelControl2.TabIndex = 5
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnReset.Location = New System.Drawing.Point(1108, 2)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(110, 84)
        Me.btnReset.TabIndex = 34
        Me.btnReset.Text = "btnReset"
        Me.btnReset.ToolTip = "Click here to Upload"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(1218, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 84)
        ToolTipTitleItem10.Text = vbCrLf
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        Me.btnSave.SuperTip = SuperToolTip10
        Me.btnSave.TabIndex = 35
        Me.btnSave.Text = "btnSave"
        Me.btnSave.ToolTip = "Click here to settle the selected records"
        '
        'txtPurchaseYield
        '
        Me.txtPurchaseYield.Location = New System.Drawing.Point(171, 27)
        Me.txtPurchaseYield.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPurchaseYield.Name = "txtPurchaseYield"
        Me.txtPurchaseYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPurchaseYield.Properties.Appearance.Options.UseBackColor = True
        Me.txtPurchaseYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPurchaseYield.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPurchaseYield.Properties.Mask.EditMask = "p8"
        Me.txtPurchaseYield.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPurchaseYield.Size = New System.Drawing.Size(192, 22)
        Me.txtPurchaseYield.TabIndex = 20
        '
        'txtAmortYTM
        '
        Me.txtAmortYTM.Location = New System.Drawing.Point(171, 57)
        Me.txtAmortYTM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAmortYTM.Name = "txtAmortYTM"
        Me.txtAmortYTM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmortYTM.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmortYTM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortYTM.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortYTM.Properties.Mask.EditMask = "p8"
        Me.txtAmortYTM.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmortYTM.Size = New System.Drawing.Size(192, 22)
        Me.txtAmortYTM.TabIndex = 21
        '
        'txtGains
        '
        Me.txtGains.Location = New System.Drawing.Point(1053, 36)
        Me.txtGains.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGains.Name = "txtGains"
        Me.txtGains.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtGains.Properties.Appearance.Options.UseBackColor = True
        Me.txtGains.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGains.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGains.Properties.EditFormat.FormatString = "n2"
        Me.txtGains.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGains.Properties.Mask.EditMask = "n2"
        Me.txtGains.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGains.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGains.Size = New System.Drawing.Size(192, 22)
        Me.txtGains.TabIndex = 16
        '
        'txtExchgRate
        '
        Me.txtExchgRate.Location = New System.Drawing.Point(1053, 90)
        Me.txtExchgRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtExchgRate.Name = "txtExchgRate"
        Me.txtExchgRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExchgRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtExchgRate.Properties.DisplayFormat.FormatString = "n8"
        Me.txtExchgRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExchgRate.Properties.EditFormat.FormatString = "n8"
        Me.txtExchgRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExchgRate.Properties.Mask.EditMask = "n12"
        Me.txtExchgRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtExchgRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExchgRate.Size = New System.Drawing.Size(192, 22)
        Me.txtExchgRate.TabIndex = 19
        '
        'xtcMPEdit
        '
        Me.xtcMPEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.xtcMPEdit.Location = New System.Drawing.Point(0, 343)
        Me.xtcMPEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtcMPEdit.Name = "xtcMPEdit"
        Me.xtcMPEdit.SelectedTabPage = Me.xtpMPValue
        Me.xtcMPEdit.Size = New System.Drawing.Size(1330, 182)
        Me.xtcMPEdit.TabIndex = 89
        Me.xtcMPEdit.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpMPValue, Me.xtpMPRate, Me.xtpMPDateNOther})
        '
        'xtpMPValue
        '
        Me.xtpMPValue.Controls.Add(Me.txtExFaceValue)
        Me.xtpMPValue.Controls.Add(Me.LabelExFaceValue)
        Me.xtpMPValue.Controls.Add(Me.chkImpairment)
        Me.xtpMPValue.Controls.Add(Me.txtExchgRate)
        Me.xtpMPValue.Controls.Add(Me.LabelExchgRate)
        Me.xtpMPValue.Controls.Add(Me.LabelGains)
        Me.xtpMPValue.Controls.Add(Me.txtGains)
        Me.xtpMPValue.Controls.Add(Me.LabelCost)
        Me.xtpMPValue.Controls.Add(Me.txtCost)
        Me.xtpMPValue.Controls.Add(Me.txtSCNetProceed)
        Me.xtpMPValue.Controls.Add(Me.LabelNetProceed)
        Me.xtpMPValue.Controls.Add(Me.txtExpenses)
        Me.xtpMPValue.Controls.Add(Me.txtUnit)
        Me.xtpMPValue.Controls.Add(Me.LabelUnit)
        Me.xtpMPValue.Controls.Add(Me.LabelExpenses)
        Me.xtpMPValue.Controls.Add(Me.txtPrice)
        Me.xtpMPValue.Controls.Add(Me.LabelPrice)
        Me.xtpMPValue.Controls.Add(Me.LabelIncome)
        Me.xtpMPValue.Controls.Add(Me.LabelPreAcq)
        Me.xtpMPValue.Controls.Add(Me.txtAmortAccre)
        Me.xtpMPValue.Controls.Add(Me.txtPreAcq)
        Me.xtpMPValue.Controls.Add(Me.txtIncome)
        Me.xtpMPValue.Controls.Add(Me.LabelAmorAccre)
        Me.xtpMPValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpMPValue.Name = "xtpMPValue"
        Me.xtpMPValue.Size = New System.Drawing.Size(1328, 154)
        Me.xtpMPValue.Text = "xtpMPValue"
        '
        'txtExFaceValue
        '
        Me.txtExFaceValue.Location = New System.Drawing.Point(171, 63)
        Me.txtExFaceValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtExFaceValue.Name = "txtExFaceValue"
        Me.txtExFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.txtExFaceValue.Properties.DisplayFormat.FormatString = "n4"
        Me.txtExFaceValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExFaceValue.Properties.EditFormat.FormatString = "n4"
        Me.txtExFaceValue.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExFaceValue.Properties.Mask.EditMask = "n4"
        Me.txtExFaceValue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtExFaceValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExFaceValue.Size = New System.Drawing.Size(192, 22)
        Me.txtExFaceValue.TabIndex = 9
        '
        'LabelExFaceValue
        '
        Me.LabelExFaceValue.Location = New System.Drawing.Point(26, 66)
        Me.LabelExFaceValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelExFaceValue.Name = "LabelExFaceValue"
        Me.LabelExFaceValue.Size = New System.Drawing.Size(102, 16)
        Me.LabelExFaceValue.TabIndex = 98
        Me.LabelExFaceValue.Text = "LabelExFaceValue"
        '
        'chkImpairment
        '
        Me.chkImpairment.Location = New System.Drawing.Point(26, 10)
        Me.chkImpairment.Name = "chkImpairment"
        Me.chkImpairment.Properties.Caption = "chkImpairment"
        Me.chkImpairment.Size = New System.Drawing.Size(337, 21)
        Me.chkImpairment.TabIndex = 7
        '
        'LabelExchgRate
        '
        Me.LabelExchgRate.Location = New System.Drawing.Point(908, 93)
        Me.LabelExchgRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelExchgRate.Name = "LabelExchgRate"
        Me.LabelExchgRate.Size = New System.Drawing.Size(89, 16)
        Me.LabelExchgRate.TabIndex = 94
        Me.LabelExchgRate.Text = "LabelExchgRate"
        '
        'LabelGains
        '
        Me.LabelGains.Location = New System.Drawing.Point(908, 39)
        Me.LabelGains.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelGains.Name = "LabelGains"
        Me.LabelGains.Size = New System.Drawing.Size(61, 16)
        Me.LabelGains.TabIndex = 90
        Me.LabelGains.Text = "LabelGains"
        '
        'xtpMPRate
        '
        Me.xtpMPRate.Controls.Add(Me.LabelRefPrice)
        Me.xtpMPRate.Controls.Add(Me.txtRefPrice)
        Me.xtpMPRate.Controls.Add(Me.LabelAmortYTM)
        Me.xtpMPRate.Controls.Add(Me.txtAmortYTM)
        Me.xtpMPRate.Controls.Add(Me.LabelPurchaseYield)
        Me.xtpMPRate.Controls.Add(Me.txtPurchaseYield)
        Me.xtpMPRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpMPRate.Name = "xtpMPRate"
        Me.xtpMPRate.Size = New System.Drawing.Size(1328, 154)
        Me.xtpMPRate.Text = "xtpMPRate"
        '
        'LabelRefPrice
        '
        Me.LabelRefPrice.Location = New System.Drawing.Point(26, 93)
        Me.LabelRefPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelRefPrice.Name = "LabelRefPrice"
        Me.LabelRefPrice.Size = New System.Drawing.Size(77, 16)
        Me.LabelRefPrice.TabIndex = 96
        Me.LabelRefPrice.Text = "LabelRefPrice"
        '
        'txtRefPrice
        '
        Me.txtRefPrice.Location = New System.Drawing.Point(171, 87)
        Me.txtRefPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRefPrice.Name = "txtRefPrice"
        Me.txtRefPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRefPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtRefPrice.Properties.DisplayFormat.FormatString = "n8"
        Me.txtRefPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRefPrice.Properties.EditFormat.FormatString = "n8"
        Me.txtRefPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRefPrice.Properties.Mask.EditMask = "n8"
        Me.txtRefPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtRefPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRefPrice.Size = New System.Drawing.Size(192, 22)
        Me.txtRefPrice.TabIndex = 22
        '
        'LabelAmortYTM
        '
        Me.LabelAmortYTM.Location = New System.Drawing.Point(26, 60)
        Me.LabelAmortYTM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelAmortYTM.Name = "LabelAmortYTM"
        Me.LabelAmortYTM.Size = New System.Drawing.Size(90, 16)
        Me.LabelAmortYTM.TabIndex = 94
        Me.LabelAmortYTM.Text = "LabelAmortYTM"
        '
        'LabelPurchaseYield
        '
        Me.LabelPurchaseYield.Location = New System.Drawing.Point(26, 30)
        Me.LabelPurchaseYield.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelPurchaseYield.Name = "LabelPurchaseYield"
        Me.LabelPurchaseYield.Size = New System.Drawing.Size(109, 16)
        Me.LabelPurchaseYield.TabIndex = 88
        Me.LabelPurchaseYield.Text = "LabelPurchaseYield"
        '
        'xtpMPDateNOther
        '
        Me.xtpMPDateNOther.Controls.Add(Me.cmbCshAcrVal)
        Me.xtpMPDateNOther.Controls.Add(Me.chkCashAcrVal)
        Me.xtpMPDateNOther.Controls.Add(Me.chkValMethod)
        Me.xtpMPDateNOther.Controls.Add(Me.chkMatDate)
        Me.xtpMPDateNOther.Controls.Add(Me.cmbValMethod)
        Me.xtpMPDateNOther.Controls.Add(Me.LabelCashAcrVal)
        Me.xtpMPDateNOther.Controls.Add(Me.LabelValMethod)
        Me.xtpMPDateNOther.Controls.Add(Me.LabelMaturityDate)
        Me.xtpMPDateNOther.Controls.Add(Me.dtpMaturityDate)
        Me.xtpMPDateNOther.Name = "xtpMPDateNOther"
        Me.xtpMPDateNOther.Size = New System.Drawing.Size(1328, 154)
        Me.xtpMPDateNOther.Text = "xtpMPDateNOther"
        '
        'cmbCshAcrVal
        '
        Me.cmbCshAcrVal.Location = New System.Drawing.Point(171, 81)
        Me.cmbCshAcrVal.Name = "cmbCshAcrVal"
        Me.cmbCshAcrVal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCshAcrVal.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCshAcrVal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCshAcrVal.Properties.Items.AddRange(New Object() {"T", "T+1"})
        Me.cmbCshAcrVal.Size = New System.Drawing.Size(192, 22)
        Me.cmbCshAcrVal.TabIndex = 27
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCshAcrVal.SetValidationRule(Me.cmbCshAcrVal, ConditionValidationRule5)
        '
        'chkCashAcrVal
        '
        Me.chkCashAcrVal.Location = New System.Drawing.Point(391, 82)
        Me.chkCashAcrVal.Name = "chkCashAcrVal"
        Me.chkCashAcrVal.Properties.Caption = "chkCashAcrVal"
        Me.chkCashAcrVal.Size = New System.Drawing.Size(468, 21)
        Me.chkCashAcrVal.TabIndex = 28
        '
        'chkValMethod
        '
        Me.chkValMethod.Location = New System.Drawing.Point(391, 52)
        Me.chkValMethod.Name = "chkValMethod"
        Me.chkValMethod.Properties.Caption = "chkValMethod"
        Me.chkValMethod.Size = New System.Drawing.Size(468, 21)
        Me.chkValMethod.TabIndex = 26
        '
        'chkMatDate
        '
        Me.chkMatDate.Location = New System.Drawing.Point(391, 22)
        Me.chkMatDate.Name = "chkMatDate"
        Me.chkMatDate.Properties.Caption = "chkMatDate"
        Me.chkMatDate.Size = New System.Drawing.Size(468, 21)
        Me.chkMatDate.TabIndex = 24
        '
        'cmbValMethod
        '
        Me.cmbValMethod.Location = New System.Drawing.Point(171, 51)
        Me.cmbValMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbValMethod.Name = "cmbValMethod"
        Me.cmbValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbValMethod.Properties.DropDownRows = 8
        Me.cmbValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbValMethod.Properties.HotTrackItems = False
        Me.cmbValMethod.Properties.NullText = ""
        Me.cmbValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbValMethod.Size = New System.Drawing.Size(192, 22)
        Me.cmbValMethod.TabIndex = 25
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpValMethod.SetValidationRule(Me.cmbValMethod, ConditionValidationRule6)
        '
        'LabelCashAcrVal
        '
        Me.LabelCashAcrVal.Location = New System.Drawing.Point(26, 84)
        Me.LabelCashAcrVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelCashAcrVal.Name = "LabelCashAcrVal"
        Me.LabelCashAcrVal.Size = New System.Drawing.Size(95, 16)
        Me.LabelCashAcrVal.TabIndex = 100
        Me.LabelCashAcrVal.Text = "LabelCashAcrVal"
        '
        'LabelValMethod
        '
        Me.LabelValMethod.Location = New System.Drawing.Point(26, 54)
        Me.LabelValMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelValMethod.Name = "LabelValMethod"
        Me.LabelValMethod.Size = New System.Drawing.Size(90, 16)
        Me.LabelValMethod.TabIndex = 99
        Me.LabelValMethod.Text = "LabelValMethod"
        '
        'LabelMaturityDate
        '
        Me.LabelMaturityDate.Location = New System.Drawing.Point(26, 24)
        Me.LabelMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelMaturityDate.Name = "LabelMaturityDate"
        Me.LabelMaturityDate.Size = New System.Drawing.Size(102, 16)
        Me.LabelMaturityDate.TabIndex = 98
        Me.LabelMaturityDate.Text = "LabelMaturityDate"
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(171, 21)
        Me.dtpMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(192, 22)
        ToolTipTitleItem11.Text = "fStart Date"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "fPlease Select Start Date."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem10)
        Me.dtpMaturityDate.SuperTip = SuperToolTip11
        Me.dtpMaturityDate.TabIndex = 23
        '
        'grpHolBefore
        '
        Me.grpHolBefore.Controls.Add(Me.gcHolBefore)
        Me.grpHolBefore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpHolBefore.Location = New System.Drawing.Point(2, 2)
        Me.grpHolBefore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpHolBefore.Name = "grpHolBefore"
        Me.grpHolBefore.Size = New System.Drawing.Size(1326, 210)
        Me.grpHolBefore.TabIndex = 90
        Me.grpHolBefore.Text = "grpHolBefore"
        '
        'gcHolBefore
        '
        Me.gcHolBefore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcHolBefore.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcHolBefore.Location = New System.Drawing.Point(2, 28)
        Me.gcHolBefore.MainView = Me.gvHolBefore
        Me.gcHolBefore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcHolBefore.Name = "gcHolBefore"
        Me.gcHolBefore.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkSelect})
        Me.gcHolBefore.Size = New System.Drawing.Size(1322, 180)
        Me.gcHolBefore.TabIndex = 6
        Me.gcHolBefore.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHolBefore})
        '
        'gvHolBefore
        '
        Me.gvHolBefore.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccMasterID, Me.gccFundCode, Me.gccStockCode, Me.gccProductType, Me.gccUnit, Me.gccCostSC, Me.gccCostFC, Me.gccPreAcqSC, Me.gccPreAcqFC, Me.gccMaturityDate, Me.gccPurchaseytm, Me.gccAmortYTM, Me.gccValMethod, Me.gccCshMstAcrVal, Me.gccExFaceValue, Me.gccRefPrice})
        Me.gvHolBefore.DetailHeight = 431
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvHolBefore.FormatRules.Add(GridFormatRule1)
        Me.gvHolBefore.GridControl = Me.gcHolBefore
        Me.gvHolBefore.Name = "gvHolBefore"
        Me.gvHolBefore.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvHolBefore.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvHolBefore.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvHolBefore.OptionsView.ColumnAutoWidth = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.ColumnEdit = Me.chkSelect
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 25
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 94
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.MinWidth = 23
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 1
        Me.gccMasterID.Width = 87
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        Me.gccFundCode.Width = 87
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 25
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        Me.gccStockCode.Width = 94
        '
        'gccProductType
        '
        Me.gccProductType.Caption = "gccProductType"
        Me.gccProductType.FieldName = "qProductType"
        Me.gccProductType.MinWidth = 25
        Me.gccProductType.Name = "gccProductType"
        Me.gccProductType.OptionsColumn.ReadOnly = True
        Me.gccProductType.Visible = True
        Me.gccProductType.VisibleIndex = 4
        Me.gccProductType.Width = 94
        '
        'gccUnit
        '
        Me.gccUnit.Caption = "gccUnit"
        Me.gccUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "UnitFaceValue"
        Me.gccUnit.MinWidth = 23
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.OptionsColumn.ReadOnly = True
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 5
        Me.gccUnit.Width = 87
        '
        'gccCostSC
        '
        Me.gccCostSC.Caption = "gccCostSC"
        Me.gccCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSC.FieldName = "CostSC"
        Me.gccCostSC.MinWidth = 23
        Me.gccCostSC.Name = "gccCostSC"
        Me.gccCostSC.OptionsColumn.ReadOnly = True
        Me.gccCostSC.Visible = True
        Me.gccCostSC.VisibleIndex = 6
        Me.gccCostSC.Width = 87
        '
        'gccCostFC
        '
        Me.gccCostFC.Caption = "gccCostFC"
        Me.gccCostFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostFC.FieldName = "CostFC"
        Me.gccCostFC.MinWidth = 25
        Me.gccCostFC.Name = "gccCostFC"
        Me.gccCostFC.OptionsColumn.ReadOnly = True
        Me.gccCostFC.Visible = True
        Me.gccCostFC.VisibleIndex = 7
        Me.gccCostFC.Width = 94
        '
        'gccPreAcqSC
        '
        Me.gccPreAcqSC.Caption = "gccPreAcqSC"
        Me.gccPreAcqSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPreAcqSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPreAcqSC.FieldName = "PreAcqSC"
        Me.gccPreAcqSC.MinWidth = 23
        Me.gccPreAcqSC.Name = "gccPreAcqSC"
        Me.gccPreAcqSC.OptionsColumn.ReadOnly = True
        Me.gccPreAcqSC.Visible = True
        Me.gccPreAcqSC.VisibleIndex = 8
        Me.gccPreAcqSC.Width = 87
        '
        'gccPreAcqFC
        '
        Me.gccPreAcqFC.Caption = "gccPreAcqFC"
        Me.gccPreAcqFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPreAcqFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPreAcqFC.FieldName = "LastMarketValue"
        Me.gccPreAcqFC.MinWidth = 25
        Me.gccPreAcqFC.Name = "gccPreAcqFC"
        Me.gccPreAcqFC.OptionsColumn.ReadOnly = True
        Me.gccPreAcqFC.Visible = True
        Me.gccPreAcqFC.VisibleIndex = 9
        Me.gccPreAcqFC.Width = 94
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 23
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 10
        Me.gccMaturityDate.Width = 87
        '
        'gccPurchaseytm
        '
        Me.gccPurchaseytm.Caption = "gccPurchaseytm"
        Me.gccPurchaseytm.DisplayFormat.FormatString = "p4"
        Me.gccPurchaseytm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPurchaseytm.FieldName = "PurchaseYTM"
        Me.gccPurchaseytm.MinWidth = 23
        Me.gccPurchaseytm.Name = "gccPurchaseytm"
        Me.gccPurchaseytm.OptionsColumn.ReadOnly = True
        Me.gccPurchaseytm.Visible = True
        Me.gccPurchaseytm.VisibleIndex = 11
        Me.gccPurchaseytm.Width = 87
        '
        'gccAmortYTM
        '
        Me.gccAmortYTM.Caption = "gccAmortYTM"
        Me.gccAmortYTM.DisplayFormat.FormatString = "p4"
        Me.gccAmortYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmortYTM.FieldName = "AmortYTM"
        Me.gccAmortYTM.MinWidth = 23
        Me.gccAmortYTM.Name = "gccAmortYTM"
        Me.gccAmortYTM.OptionsColumn.ReadOnly = True
        Me.gccAmortYTM.Visible = True
        Me.gccAmortYTM.VisibleIndex = 12
        Me.gccAmortYTM.Width = 87
        '
        'gccValMethod
        '
        Me.gccValMethod.Caption = "gccValMethod"
        Me.gccValMethod.FieldName = "ValMethod"
        Me.gccValMethod.MinWidth = 23
        Me.gccValMethod.Name = "gccValMethod"
        Me.gccValMethod.OptionsColumn.ReadOnly = True
        Me.gccValMethod.Visible = True
        Me.gccValMethod.VisibleIndex = 13
        Me.gccValMethod.Width = 87
        '
        'gccCshMstAcrVal
        '
        Me.gccCshMstAcrVal.Caption = "gccCshMstAcrVal"
        Me.gccCshMstAcrVal.FieldName = "CshMstAccruedValuation"
        Me.gccCshMstAcrVal.MinWidth = 23
        Me.gccCshMstAcrVal.Name = "gccCshMstAcrVal"
        Me.gccCshMstAcrVal.OptionsColumn.ReadOnly = True
        Me.gccCshMstAcrVal.Visible = True
        Me.gccCshMstAcrVal.VisibleIndex = 14
        Me.gccCshMstAcrVal.Width = 87
        '
        'gccExFaceValue
        '
        Me.gccExFaceValue.Caption = "gccExFaceValue"
        Me.gccExFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExFaceValue.FieldName = "ExFaceValue"
        Me.gccExFaceValue.MinWidth = 25
        Me.gccExFaceValue.Name = "gccExFaceValue"
        Me.gccExFaceValue.OptionsColumn.ReadOnly = True
        Me.gccExFaceValue.Visible = True
        Me.gccExFaceValue.VisibleIndex = 15
        Me.gccExFaceValue.Width = 94
        '
        'gccRefPrice
        '
        Me.gccRefPrice.Caption = "gccRefPrice"
        Me.gccRefPrice.DisplayFormat.FormatString = "n6"
        Me.gccRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRefPrice.FieldName = "fRefPrice"
        Me.gccRefPrice.MinWidth = 25
        Me.gccRefPrice.Name = "gccRefPrice"
        Me.gccRefPrice.OptionsColumn.ReadOnly = True
        Me.gccRefPrice.Visible = True
        Me.gccRefPrice.VisibleIndex = 16
        Me.gccRefPrice.Width = 94
        '
        'grpHolAfter
        '
        Me.grpHolAfter.Controls.Add(Me.gcHolAfter)
        Me.grpHolAfter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpHolAfter.Location = New System.Drawing.Point(0, 525)
        Me.grpHolAfter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpHolAfter.Name = "grpHolAfter"
        Me.grpHolAfter.Size = New System.Drawing.Size(1330, 247)
        Me.grpHolAfter.TabIndex = 29
        Me.grpHolAfter.Text = "grpHolAfter"
        '
        'gcHolAfter
        '
        Me.gcHolAfter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcHolAfter.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcHolAfter.Location = New System.Drawing.Point(2, 28)
        Me.gcHolAfter.MainView = Me.gvHolAfter
        Me.gcHolAfter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcHolAfter.Name = "gcHolAfter"
        Me.gcHolAfter.Size = New System.Drawing.Size(1326, 217)
        Me.gcHolAfter.TabIndex = 1
        Me.gcHolAfter.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHolAfter})
        '
        'gvHolAfter
        '
        Me.gvHolAfter.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccAFMasterID, Me.gccAFFundCode, Me.gccAFStockCode, Me.gccAFUnit, Me.gccAFCostSC, Me.gccAFCostFC, Me.gccAFPreAcqSC, Me.gccAFPreAcqFC, Me.gccAFMaturityDate, Me.gccAFPurchaseYTM, Me.gccAFAmortYTM, Me.gccAFValMethod, Me.gccAFCshMstAcrVal, Me.gccAFExFaceValue, Me.gccAFRefPrice})
        Me.gvHolAfter.DetailHeight = 431
        Me.gvHolAfter.GridControl = Me.gcHolAfter
        Me.gvHolAfter.Name = "gvHolAfter"
        Me.gvHolAfter.OptionsBehavior.ReadOnly = True
        Me.gvHolAfter.OptionsCustomization.AllowGroup = False
        Me.gvHolAfter.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvHolAfter.OptionsView.ColumnAutoWidth = False
        Me.gvHolAfter.OptionsView.ShowGroupPanel = False
        '
        'gccAFMasterID
        '
        Me.gccAFMasterID.Caption = "gccAFMasterID"
        Me.gccAFMasterID.FieldName = "qMasterID"
        Me.gccAFMasterID.MinWidth = 23
        Me.gccAFMasterID.Name = "gccAFMasterID"
        Me.gccAFMasterID.Visible = True
        Me.gccAFMasterID.VisibleIndex = 0
        Me.gccAFMasterID.Width = 87
        '
        'gccAFFundCode
        '
        Me.gccAFFundCode.Caption = "gccAFFundCode"
        Me.gccAFFundCode.FieldName = "qFundCode"
        Me.gccAFFundCode.MinWidth = 23
        Me.gccAFFundCode.Name = "gccAFFundCode"
        Me.gccAFFundCode.Visible = True
        Me.gccAFFundCode.VisibleIndex = 1
        Me.gccAFFundCode.Width = 87
        '
        'gccAFStockCode
        '
        Me.gccAFStockCode.Caption = "gccAFStockCode"
        Me.gccAFStockCode.FieldName = "qStockCode"
        Me.gccAFStockCode.MinWidth = 25
        Me.gccAFStockCode.Name = "gccAFStockCode"
        Me.gccAFStockCode.Visible = True
        Me.gccAFStockCode.VisibleIndex = 2
        Me.gccAFStockCode.Width = 94
        '
        'gccAFUnit
        '
        Me.gccAFUnit.Caption = "gccAFUnit"
        Me.gccAFUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFUnit.FieldName = "UnitFaceValue"
        Me.gccAFUnit.MinWidth = 23
        Me.gccAFUnit.Name = "gccAFUnit"
        Me.gccAFUnit.Visible = True
        Me.gccAFUnit.VisibleIndex = 3
        Me.gccAFUnit.Width = 87
        '
        'gccAFCostSC
        '
        Me.gccAFCostSC.Caption = "gccAFCostSC"
        Me.gccAFCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFCostSC.FieldName = "CostSC"
        Me.gccAFCostSC.MinWidth = 23
        Me.gccAFCostSC.Name = "gccAFCostSC"
        Me.gccAFCostSC.Visible = True
        Me.gccAFCostSC.VisibleIndex = 4
        Me.gccAFCostSC.Width = 87
        '
        'gccAFCostFC
        '
        Me.gccAFCostFC.Caption = "gccAFCostFC"
        Me.gccAFCostFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFCostFC.FieldName = "CostFC"
        Me.gccAFCostFC.MinWidth = 25
        Me.gccAFCostFC.Name = "gccAFCostFC"
        Me.gccAFCostFC.Visible = True
        Me.gccAFCostFC.VisibleIndex = 5
        Me.gccAFCostFC.Width = 94
        '
        'gccAFPreAcqSC
        '
        Me.gccAFPreAcqSC.Caption = "gccAFPreAcqSC"
        Me.gccAFPreAcqSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFPreAcqSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFPreAcqSC.FieldName = "PreAcqSC"
        Me.gccAFPreAcqSC.MinWidth = 23
        Me.gccAFPreAcqSC.Name = "gccAFPreAcqSC"
        Me.gccAFPreAcqSC.Visible = True
        Me.gccAFPreAcqSC.VisibleIndex = 6
        Me.gccAFPreAcqSC.Width = 87
        '
        'gccAFPreAcqFC
        '
        Me.gccAFPreAcqFC.Caption = "gccAFPreAcqFC"
        Me.gccAFPreAcqFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFPreAcqFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFPreAcqFC.FieldName = "LastMarketValue"
        Me.gccAFPreAcqFC.MinWidth = 25
        Me.gccAFPreAcqFC.Name = "gccAFPreAcqFC"
        Me.gccAFPreAcqFC.Visible = True
        Me.gccAFPreAcqFC.VisibleIndex = 7
        Me.gccAFPreAcqFC.Width = 94
        '
        'gccAFMaturityDate
        '
        Me.gccAFMaturityDate.Caption = "gccAFMaturityDate"
        Me.gccAFMaturityDate.FieldName = "MaturityDate"
        Me.gccAFMaturityDate.MinWidth = 23
        Me.gccAFMaturityDate.Name = "gccAFMaturityDate"
        Me.gccAFMaturityDate.Visible = True
        Me.gccAFMaturityDate.VisibleIndex = 8
        Me.gccAFMaturityDate.Width = 87
        '
        'gccAFPurchaseYTM
        '
        Me.gccAFPurchaseYTM.Caption = "gccAFPurchaseYTM"
        Me.gccAFPurchaseYTM.DisplayFormat.FormatString = "p4"
        Me.gccAFPurchaseYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFPurchaseYTM.FieldName = "PurchaseYTM"
        Me.gccAFPurchaseYTM.MinWidth = 23
        Me.gccAFPurchaseYTM.Name = "gccAFPurchaseYTM"
        Me.gccAFPurchaseYTM.Visible = True
        Me.gccAFPurchaseYTM.VisibleIndex = 9
        Me.gccAFPurchaseYTM.Width = 87
        '
        'gccAFAmortYTM
        '
        Me.gccAFAmortYTM.Caption = "gccAFAmortYTM"
        Me.gccAFAmortYTM.DisplayFormat.FormatString = "p4"
        Me.gccAFAmortYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFAmortYTM.FieldName = "AmortYTM"
        Me.gccAFAmortYTM.MinWidth = 23
        Me.gccAFAmortYTM.Name = "gccAFAmortYTM"
        Me.gccAFAmortYTM.Visible = True
        Me.gccAFAmortYTM.VisibleIndex = 10
        Me.gccAFAmortYTM.Width = 87
        '
        'gccAFValMethod
        '
        Me.gccAFValMethod.Caption = "gccAFValMethod"
        Me.gccAFValMethod.FieldName = "ValMethod"
        Me.gccAFValMethod.MinWidth = 23
        Me.gccAFValMethod.Name = "gccAFValMethod"
        Me.gccAFValMethod.Visible = True
        Me.gccAFValMethod.VisibleIndex = 11
        Me.gccAFValMethod.Width = 87
        '
        'gccAFCshMstAcrVal
        '
        Me.gccAFCshMstAcrVal.Caption = "gccAFCshMstAcrVal"
        Me.gccAFCshMstAcrVal.FieldName = "CshMstAccruedValuation"
        Me.gccAFCshMstAcrVal.MinWidth = 23
        Me.gccAFCshMstAcrVal.Name = "gccAFCshMstAcrVal"
        Me.gccAFCshMstAcrVal.Visible = True
        Me.gccAFCshMstAcrVal.VisibleIndex = 12
        Me.gccAFCshMstAcrVal.Width = 87
        '
        'gccAFExFaceValue
        '
        Me.gccAFExFaceValue.Caption = "gccAFExFaceValue"
        Me.gccAFExFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFExFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFExFaceValue.FieldName = "ExFaceValue"
        Me.gccAFExFaceValue.MinWidth = 25
        Me.gccAFExFaceValue.Name = "gccAFExFaceValue"
        Me.gccAFExFaceValue.Visible = True
        Me.gccAFExFaceValue.VisibleIndex = 13
        Me.gccAFExFaceValue.Width = 94
        '
        'gccAFRefPrice
        '
        Me.gccAFRefPrice.Caption = "gccAFRefPrice"
        Me.gccAFRefPrice.DisplayFormat.FormatString = "n6"
        Me.gccAFRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFRefPrice.FieldName = "fRefPrice"
        Me.gccAFRefPrice.MinWidth = 25
        Me.gccAFRefPrice.Name = "gccAFRefPrice"
        Me.gccAFRefPrice.Visible = True
        Me.gccAFRefPrice.VisibleIndex = 14
        Me.gccAFRefPrice.Width = 94
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grpHolBefore)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 129)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1330, 214)
        Me.PanelControl1.TabIndex = 92
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(184, 17)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpAccDate.TabIndex = 30
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFilter.SetValidationRule(Me.dtpAccDate, ConditionValidationRule7)
        '
        'LabelAccDate
        '
        Me.LabelAccDate.Location = New System.Drawing.Point(14, 20)
        Me.LabelAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelAccDate.Name = "LabelAccDate"
        Me.LabelAccDate.Size = New System.Drawing.Size(76, 16)
        Me.LabelAccDate.TabIndex = 48
        Me.LabelAccDate.Text = "LabelAccDate"
        '
        'txtVoucherID
        '
        Me.txtVoucherID.Location = New System.Drawing.Point(602, 17)
        Me.txtVoucherID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtVoucherID.Name = "txtVoucherID"
        Me.txtVoucherID.Properties.MaxLength = 40
        Me.txtVoucherID.Size = New System.Drawing.Size(195, 22)
        Me.txtVoucherID.TabIndex = 32
        '
        'LabelVoucherID
        '
        Me.LabelVoucherID.Location = New System.Drawing.Point(460, 20)
        Me.LabelVoucherID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelVoucherID.Name = "LabelVoucherID"
        Me.LabelVoucherID.Size = New System.Drawing.Size(89, 16)
        Me.LabelVoucherID.TabIndex = 102
        Me.LabelVoucherID.Text = "LabelVoucherID"
        '
        'UcRPMultipurposeTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpHolAfter)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.xtcMPEdit)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gcMP)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPMultipurposeTran"
        Me.Size = New System.Drawing.Size(1330, 860)
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcMP.ResumeLayout(False)
        Me.gcMP.PerformLayout()
        CType(Me.rgEditType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmortAccre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtPurchaseYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmortYTM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchgRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcMPEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcMPEdit.ResumeLayout(False)
        Me.xtpMPValue.ResumeLayout(False)
        Me.xtpMPValue.PerformLayout()
        CType(Me.txtExFaceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpairment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpMPRate.ResumeLayout(False)
        Me.xtpMPRate.PerformLayout()
        CType(Me.txtRefPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpMPDateNOther.ResumeLayout(False)
        Me.xtpMPDateNOther.PerformLayout()
        CType(Me.cmbCshAcrVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCashAcrVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMatDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHolBefore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHolBefore.ResumeLayout(False)
        CType(Me.gcHolBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHolBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHolAfter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHolAfter.ResumeLayout(False)
        CType(Me.gcHolAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHolAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCshAcrVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpValMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVoucherID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
