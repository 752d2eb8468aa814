Partial Class UcRPBNDEarlyMaturity
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBNDEarlyMaturity))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gcMP = New DevExpress.XtraEditors.GroupControl()
        Me.LabelEditType = New DevExpress.XtraEditors.LabelControl()
        Me.rgEditType = New DevExpress.XtraEditors.RadioGroup()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpValDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpHolBefore = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelVoucherID = New DevExpress.XtraEditors.LabelControl()
        Me.txtVoucherID = New DevExpress.XtraEditors.TextEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lstRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LabelRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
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
        Me.xtcMPEdit = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpMPValue = New DevExpress.XtraTab.XtraTabPage()
        Me.chkImpairment = New DevExpress.XtraEditors.CheckEdit()
        Me.txtExFaceValue = New DevExpress.XtraEditors.TextEdit()
        Me.LabelExFaceValue = New DevExpress.XtraEditors.LabelControl()
        Me.chkMatDate = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtExchgRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelExchgRate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelGains = New DevExpress.XtraEditors.LabelControl()
        Me.txtGains = New DevExpress.XtraEditors.TextEdit()
        Me.LabelCost = New DevExpress.XtraEditors.LabelControl()
        Me.txtCost = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.txtExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.txtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelUnit = New DevExpress.XtraEditors.LabelControl()
        Me.LabelExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LabelIncome = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPreAcq = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmortAccre = New DevExpress.XtraEditors.TextEdit()
        Me.txtPreAcq = New DevExpress.XtraEditors.TextEdit()
        Me.txtIncome = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAmorAccre = New DevExpress.XtraEditors.LabelControl()
        Me.xtpMPRate = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelRefPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAmortYTM = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmortYTM = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPurchaseYield = New DevExpress.XtraEditors.LabelControl()
        Me.txtPurchaseYield = New DevExpress.XtraEditors.TextEdit()
        Me.xtpMPDateNOther = New DevExpress.XtraTab.XtraTabPage()
        Me.cmbCshAcrVal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkCashAcrVal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkValMethod = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbValMethod = New FendarenControls.FendarenLookUpEdit()
        Me.LabelCashAcrVal = New DevExpress.XtraEditors.LabelControl()
        Me.LabelValMethod = New DevExpress.XtraEditors.LabelControl()
        Me.gcHolBefore = New DevExpress.XtraGrid.GridControl()
        Me.gvHolBefore = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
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
        Me.dvpFilter = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCshAcrVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpValMethod = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.gcMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcMP.SuspendLayout()
        CType(Me.rgEditType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHolBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHolBefore.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtVoucherID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHolAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHolAfter.SuspendLayout()
        CType(Me.gcHolAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvHolAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcMPEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcMPEdit.SuspendLayout()
        Me.xtpMPValue.SuspendLayout()
        CType(Me.chkImpairment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMatDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchgRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmortAccre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpMPRate.SuspendLayout()
        CType(Me.txtRefPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmortYTM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaseYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpMPDateNOther.SuspendLayout()
        CType(Me.cmbCshAcrVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCashAcrVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkValMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbValMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcHolBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvHolBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCshAcrVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpValMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.gcMP.Name = "gcMP"
        Me.gcMP.Size = New System.Drawing.Size(1490, 105)
        Me.gcMP.TabIndex = 5
        Me.gcMP.Text = "gcMP"
        '
        'LabelEditType
        '
        Me.LabelEditType.Location = New System.Drawing.Point(392, 35)
        Me.LabelEditType.Name = "LabelEditType"
        Me.LabelEditType.Size = New System.Drawing.Size(67, 13)
        Me.LabelEditType.TabIndex = 46
        Me.LabelEditType.Text = "LabelEditType"
        '
        'rgEditType
        '
        Me.rgEditType.Location = New System.Drawing.Point(516, 35)
        Me.rgEditType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rgEditType.Name = "rgEditType"
        Me.rgEditType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Value", True, "V")})
        Me.rgEditType.Size = New System.Drawing.Size(217, 58)
        Me.rgEditType.TabIndex = 4
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(801, 35)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(94, 58)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "btnSearch"
        '
        'dtpValDate
        '
        Me.dtpValDate.EditValue = Nothing
        Me.dtpValDate.Location = New System.Drawing.Point(147, 76)
        Me.dtpValDate.Name = "dtpValDate"
        Me.dtpValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpValDate.TabIndex = 3
        '
        'LabelFundCode
        '
        Me.LabelFundCode.Location = New System.Drawing.Point(23, 35)
        Me.LabelFundCode.Name = "LabelFundCode"
        Me.LabelFundCode.Size = New System.Drawing.Size(74, 13)
        Me.LabelFundCode.TabIndex = 34
        Me.LabelFundCode.Text = "LabelFundCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(147, 32)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'LabelValueDate
        '
        Me.LabelValueDate.Location = New System.Drawing.Point(23, 78)
        Me.LabelValueDate.Name = "LabelValueDate"
        Me.LabelValueDate.Size = New System.Drawing.Size(74, 13)
        Me.LabelValueDate.TabIndex = 32
        Me.LabelValueDate.Text = "LabelValueDate"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(147, 54)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbStockCode.TabIndex = 2
        '
        'LabelStockCode
        '
        Me.LabelStockCode.Location = New System.Drawing.Point(23, 57)
        Me.LabelStockCode.Name = "LabelStockCode"
        Me.LabelStockCode.Size = New System.Drawing.Size(76, 13)
        Me.LabelStockCode.TabIndex = 35
        Me.LabelStockCode.Text = "LabelStockCode"
        '
        'grpHolBefore
        '
        Me.grpHolBefore.Controls.Add(Me.PanelControl2)
        Me.grpHolBefore.Controls.Add(Me.grpHolAfter)
        Me.grpHolBefore.Controls.Add(Me.xtcMPEdit)
        Me.grpHolBefore.Controls.Add(Me.gcHolBefore)
        Me.grpHolBefore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpHolBefore.Location = New System.Drawing.Point(0, 105)
        Me.grpHolBefore.Name = "grpHolBefore"
        Me.grpHolBefore.Size = New System.Drawing.Size(1490, 613)
        Me.grpHolBefore.TabIndex = 91
        Me.grpHolBefore.Text = "grpHolBefore"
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
        Me.PanelControl2.Location = New System.Drawing.Point(2, 539)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1486, 72)
        Me.PanelControl2.TabIndex = 92
        '
        'LabelVoucherID
        '
        Me.LabelVoucherID.Location = New System.Drawing.Point(394, 16)
        Me.LabelVoucherID.Name = "LabelVoucherID"
        Me.LabelVoucherID.Size = New System.Drawing.Size(75, 13)
        Me.LabelVoucherID.TabIndex = 102
        Me.LabelVoucherID.Text = "LabelVoucherID"
        '
        'txtVoucherID
        '
        Me.txtVoucherID.Location = New System.Drawing.Point(516, 14)
        Me.txtVoucherID.Name = "txtVoucherID"
        Me.txtVoucherID.Properties.MaxLength = 40
        Me.txtVoucherID.Size = New System.Drawing.Size(167, 20)
        Me.txtVoucherID.TabIndex = 32
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(158, 14)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAccDate.TabIndex = 30
        '
        'LabelAccDate
        '
        Me.LabelAccDate.Location = New System.Drawing.Point(12, 16)
        Me.LabelAccDate.Name = "LabelAccDate"
        Me.LabelAccDate.Size = New System.Drawing.Size(65, 13)
        Me.LabelAccDate.TabIndex = 48
        Me.LabelAccDate.Text = "LabelAccDate"
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReset.Location = New System.Drawing.Point(1296, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(94, 68)
        Me.btnReset.TabIndex = 34
        Me.btnReset.Text = "btnReset"
        Me.btnReset.ToolTip = "Click here to Upload"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(1390, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(94, 68)
        ToolTipTitleItem1.Text = vbCrLf
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.btnSave.SuperTip = SuperToolTip1
        Me.btnSave.TabIndex = 35
        Me.btnSave.Text = "btnSave"
        Me.btnSave.ToolTip = "Click here to settle the selected records"
        '
        'lstRemarks
        '
        Me.lstRemarks.Location = New System.Drawing.Point(516, 38)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(379, 20)
        Me.lstRemarks.TabIndex = 33
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Location = New System.Drawing.Point(394, 41)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(66, 13)
        Me.LabelRemarks.TabIndex = 43
        Me.LabelRemarks.Text = "LabelRemarks"
        '
        'LabelCPCode
        '
        Me.LabelCPCode.Location = New System.Drawing.Point(12, 40)
        Me.LabelCPCode.Name = "LabelCPCode"
        Me.LabelCPCode.Size = New System.Drawing.Size(63, 13)
        Me.LabelCPCode.TabIndex = 70
        Me.LabelCPCode.Text = "LabelCPCode"
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(158, 37)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "fStock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2" &
    ". Click the ... for Stock List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.cmbCPCode.SuperTip = SuperToolTip2
        Me.cmbCPCode.TabIndex = 31
        '
        'grpHolAfter
        '
        Me.grpHolAfter.Controls.Add(Me.gcHolAfter)
        Me.grpHolAfter.Location = New System.Drawing.Point(6, 328)
        Me.grpHolAfter.Name = "grpHolAfter"
        Me.grpHolAfter.Size = New System.Drawing.Size(1454, 200)
        Me.grpHolAfter.TabIndex = 91
        Me.grpHolAfter.Text = "grpHolAfter"
        '
        'gcHolAfter
        '
        Me.gcHolAfter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcHolAfter.Location = New System.Drawing.Point(2, 23)
        Me.gcHolAfter.MainView = Me.gvHolAfter
        Me.gcHolAfter.Name = "gcHolAfter"
        Me.gcHolAfter.Size = New System.Drawing.Size(1450, 175)
        Me.gcHolAfter.TabIndex = 1
        Me.gcHolAfter.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHolAfter})
        '
        'gvHolAfter
        '
        Me.gvHolAfter.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccAFMasterID, Me.gccAFFundCode, Me.gccAFStockCode, Me.gccAFUnit, Me.gccAFCostSC, Me.gccAFCostFC, Me.gccAFPreAcqSC, Me.gccAFPreAcqFC, Me.gccAFMaturityDate, Me.gccAFPurchaseYTM, Me.gccAFAmortYTM, Me.gccAFValMethod, Me.gccAFCshMstAcrVal, Me.gccAFExFaceValue, Me.gccAFRefPrice})
        Me.gvHolAfter.GridControl = Me.gcHolAfter
        Me.gvHolAfter.Name = "gvHolAfter"
        Me.gvHolAfter.OptionsBehavior.ReadOnly = True
        Me.gvHolAfter.OptionsCustomization.AllowGroup = False
        Me.gvHolAfter.OptionsEditForm.PopupEditFormWidth = 686
        Me.gvHolAfter.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvHolAfter.OptionsView.ColumnAutoWidth = False
        Me.gvHolAfter.OptionsView.ShowGroupPanel = False
        '
        'gccAFMasterID
        '
        Me.gccAFMasterID.Caption = "gccAFMasterID"
        Me.gccAFMasterID.FieldName = "qMasterID"
        Me.gccAFMasterID.Name = "gccAFMasterID"
        Me.gccAFMasterID.Visible = True
        Me.gccAFMasterID.VisibleIndex = 0
        '
        'gccAFFundCode
        '
        Me.gccAFFundCode.Caption = "gccAFFundCode"
        Me.gccAFFundCode.FieldName = "qFundCode"
        Me.gccAFFundCode.Name = "gccAFFundCode"
        Me.gccAFFundCode.Visible = True
        Me.gccAFFundCode.VisibleIndex = 1
        '
        'gccAFStockCode
        '
        Me.gccAFStockCode.Caption = "gccAFStockCode"
        Me.gccAFStockCode.FieldName = "qStockCode"
        Me.gccAFStockCode.MinWidth = 21
        Me.gccAFStockCode.Name = "gccAFStockCode"
        Me.gccAFStockCode.Visible = True
        Me.gccAFStockCode.VisibleIndex = 2
        Me.gccAFStockCode.Width = 81
        '
        'gccAFUnit
        '
        Me.gccAFUnit.Caption = "gccAFUnit"
        Me.gccAFUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFUnit.FieldName = "UnitFaceValue"
        Me.gccAFUnit.Name = "gccAFUnit"
        Me.gccAFUnit.Visible = True
        Me.gccAFUnit.VisibleIndex = 3
        '
        'gccAFCostSC
        '
        Me.gccAFCostSC.Caption = "gccAFCostSC"
        Me.gccAFCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFCostSC.FieldName = "CostSC"
        Me.gccAFCostSC.Name = "gccAFCostSC"
        Me.gccAFCostSC.Visible = True
        Me.gccAFCostSC.VisibleIndex = 4
        '
        'gccAFCostFC
        '
        Me.gccAFCostFC.Caption = "gccAFCostFC"
        Me.gccAFCostFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFCostFC.FieldName = "CostFC"
        Me.gccAFCostFC.MinWidth = 21
        Me.gccAFCostFC.Name = "gccAFCostFC"
        Me.gccAFCostFC.Visible = True
        Me.gccAFCostFC.VisibleIndex = 5
        Me.gccAFCostFC.Width = 81
        '
        'gccAFPreAcqSC
        '
        Me.gccAFPreAcqSC.Caption = "gccAFPreAcqSC"
        Me.gccAFPreAcqSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFPreAcqSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFPreAcqSC.FieldName = "PreAcqSC"
        Me.gccAFPreAcqSC.Name = "gccAFPreAcqSC"
        Me.gccAFPreAcqSC.Visible = True
        Me.gccAFPreAcqSC.VisibleIndex = 6
        '
        'gccAFPreAcqFC
        '
        Me.gccAFPreAcqFC.Caption = "gccAFPreAcqFC"
        Me.gccAFPreAcqFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFPreAcqFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFPreAcqFC.FieldName = "LastMarketValue"
        Me.gccAFPreAcqFC.MinWidth = 21
        Me.gccAFPreAcqFC.Name = "gccAFPreAcqFC"
        Me.gccAFPreAcqFC.Visible = True
        Me.gccAFPreAcqFC.VisibleIndex = 7
        Me.gccAFPreAcqFC.Width = 81
        '
        'gccAFMaturityDate
        '
        Me.gccAFMaturityDate.Caption = "gccAFMaturityDate"
        Me.gccAFMaturityDate.FieldName = "MaturityDate"
        Me.gccAFMaturityDate.Name = "gccAFMaturityDate"
        Me.gccAFMaturityDate.Visible = True
        Me.gccAFMaturityDate.VisibleIndex = 8
        '
        'gccAFPurchaseYTM
        '
        Me.gccAFPurchaseYTM.Caption = "gccAFPurchaseYTM"
        Me.gccAFPurchaseYTM.DisplayFormat.FormatString = "p4"
        Me.gccAFPurchaseYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFPurchaseYTM.FieldName = "PurchaseYTM"
        Me.gccAFPurchaseYTM.Name = "gccAFPurchaseYTM"
        Me.gccAFPurchaseYTM.Visible = True
        Me.gccAFPurchaseYTM.VisibleIndex = 9
        '
        'gccAFAmortYTM
        '
        Me.gccAFAmortYTM.Caption = "gccAFAmortYTM"
        Me.gccAFAmortYTM.DisplayFormat.FormatString = "p4"
        Me.gccAFAmortYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFAmortYTM.FieldName = "AmortYTM"
        Me.gccAFAmortYTM.Name = "gccAFAmortYTM"
        Me.gccAFAmortYTM.Visible = True
        Me.gccAFAmortYTM.VisibleIndex = 10
        '
        'gccAFValMethod
        '
        Me.gccAFValMethod.Caption = "gccAFValMethod"
        Me.gccAFValMethod.FieldName = "ValMethod"
        Me.gccAFValMethod.Name = "gccAFValMethod"
        Me.gccAFValMethod.Visible = True
        Me.gccAFValMethod.VisibleIndex = 11
        '
        'gccAFCshMstAcrVal
        '
        Me.gccAFCshMstAcrVal.Caption = "gccAFCshMstAcrVal"
        Me.gccAFCshMstAcrVal.FieldName = "CshMstAccruedValuation"
        Me.gccAFCshMstAcrVal.Name = "gccAFCshMstAcrVal"
        Me.gccAFCshMstAcrVal.Visible = True
        Me.gccAFCshMstAcrVal.VisibleIndex = 12
        '
        'gccAFExFaceValue
        '
        Me.gccAFExFaceValue.Caption = "gccAFExFaceValue"
        Me.gccAFExFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAFExFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFExFaceValue.FieldName = "ExFaceValue"
        Me.gccAFExFaceValue.MinWidth = 21
        Me.gccAFExFaceValue.Name = "gccAFExFaceValue"
        Me.gccAFExFaceValue.Visible = True
        Me.gccAFExFaceValue.VisibleIndex = 13
        Me.gccAFExFaceValue.Width = 81
        '
        'gccAFRefPrice
        '
        Me.gccAFRefPrice.Caption = "gccAFRefPrice"
        Me.gccAFRefPrice.DisplayFormat.FormatString = "n6"
        Me.gccAFRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAFRefPrice.FieldName = "fRefPrice"
        Me.gccAFRefPrice.MinWidth = 21
        Me.gccAFRefPrice.Name = "gccAFRefPrice"
        Me.gccAFRefPrice.Visible = True
        Me.gccAFRefPrice.VisibleIndex = 14
        Me.gccAFRefPrice.Width = 81
        '
        'xtcMPEdit
        '
        Me.xtcMPEdit.Location = New System.Drawing.Point(6, 174)
        Me.xtcMPEdit.Name = "xtcMPEdit"
        Me.xtcMPEdit.SelectedTabPage = Me.xtpMPValue
        Me.xtcMPEdit.Size = New System.Drawing.Size(1456, 148)
        Me.xtcMPEdit.TabIndex = 90
        Me.xtcMPEdit.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpMPValue, Me.xtpMPRate, Me.xtpMPDateNOther})
        '
        'xtpMPValue
        '
        Me.xtpMPValue.Controls.Add(Me.chkImpairment)
        Me.xtpMPValue.Controls.Add(Me.txtExFaceValue)
        Me.xtpMPValue.Controls.Add(Me.LabelExFaceValue)
        Me.xtpMPValue.Controls.Add(Me.chkMatDate)
        Me.xtpMPValue.Controls.Add(Me.dtpMaturityDate)
        Me.xtpMPValue.Controls.Add(Me.LabelMaturityDate)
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
        Me.xtpMPValue.Name = "xtpMPValue"
        Me.xtpMPValue.Size = New System.Drawing.Size(1454, 125)
        Me.xtpMPValue.Text = "xtpMPValue"
        '
        'chkImpairment
        '
        Me.chkImpairment.Location = New System.Drawing.Point(16, 6)
        Me.chkImpairment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkImpairment.Name = "chkImpairment"
        Me.chkImpairment.Properties.Caption = "chkImpairment"
        Me.chkImpairment.Size = New System.Drawing.Size(289, 18)
        Me.chkImpairment.TabIndex = 107
        Me.chkImpairment.Visible = False
        '
        'txtExFaceValue
        '
        Me.txtExFaceValue.Location = New System.Drawing.Point(147, 95)
        Me.txtExFaceValue.Name = "txtExFaceValue"
        Me.txtExFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.txtExFaceValue.Properties.DisplayFormat.FormatString = "n4"
        Me.txtExFaceValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExFaceValue.Properties.EditFormat.FormatString = "n4"
        Me.txtExFaceValue.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExFaceValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExFaceValue.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtExFaceValue.Properties.MaskSettings.Set("mask", "n4")
        Me.txtExFaceValue.Size = New System.Drawing.Size(165, 20)
        Me.txtExFaceValue.TabIndex = 106
        Me.txtExFaceValue.Visible = False
        '
        'LabelExFaceValue
        '
        Me.LabelExFaceValue.Location = New System.Drawing.Point(16, 95)
        Me.LabelExFaceValue.Name = "LabelExFaceValue"
        Me.LabelExFaceValue.Size = New System.Drawing.Size(86, 13)
        Me.LabelExFaceValue.TabIndex = 105
        Me.LabelExFaceValue.Text = "LabelExFaceValue"
        Me.LabelExFaceValue.Visible = False
        '
        'chkMatDate
        '
        Me.chkMatDate.Location = New System.Drawing.Point(1074, 96)
        Me.chkMatDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkMatDate.Name = "chkMatDate"
        Me.chkMatDate.Properties.Caption = "chkMatDate"
        Me.chkMatDate.Size = New System.Drawing.Size(165, 18)
        Me.chkMatDate.TabIndex = 104
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(903, 95)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(165, 20)
        ToolTipTitleItem3.Text = "fStart Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fPlease Select Start Date."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.dtpMaturityDate.SuperTip = SuperToolTip3
        Me.dtpMaturityDate.TabIndex = 103
        '
        'LabelMaturityDate
        '
        Me.LabelMaturityDate.Location = New System.Drawing.Point(778, 95)
        Me.LabelMaturityDate.Name = "LabelMaturityDate"
        Me.LabelMaturityDate.Size = New System.Drawing.Size(88, 13)
        Me.LabelMaturityDate.TabIndex = 102
        Me.LabelMaturityDate.Text = "LabelMaturityDate"
        '
        'txtExchgRate
        '
        Me.txtExchgRate.Location = New System.Drawing.Point(903, 73)
        Me.txtExchgRate.Name = "txtExchgRate"
        Me.txtExchgRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExchgRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtExchgRate.Properties.DisplayFormat.FormatString = "n8"
        Me.txtExchgRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExchgRate.Properties.EditFormat.FormatString = "n8"
        Me.txtExchgRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExchgRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExchgRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtExchgRate.Properties.MaskSettings.Set("mask", "n12")
        Me.txtExchgRate.Size = New System.Drawing.Size(165, 20)
        Me.txtExchgRate.TabIndex = 19
        '
        'LabelExchgRate
        '
        Me.LabelExchgRate.Location = New System.Drawing.Point(778, 76)
        Me.LabelExchgRate.Name = "LabelExchgRate"
        Me.LabelExchgRate.Size = New System.Drawing.Size(77, 13)
        Me.LabelExchgRate.TabIndex = 94
        Me.LabelExchgRate.Text = "LabelExchgRate"
        '
        'LabelGains
        '
        Me.LabelGains.Location = New System.Drawing.Point(778, 32)
        Me.LabelGains.Name = "LabelGains"
        Me.LabelGains.Size = New System.Drawing.Size(51, 13)
        Me.LabelGains.TabIndex = 90
        Me.LabelGains.Text = "LabelGains"
        '
        'txtGains
        '
        Me.txtGains.Location = New System.Drawing.Point(903, 29)
        Me.txtGains.Name = "txtGains"
        Me.txtGains.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtGains.Properties.Appearance.Options.UseBackColor = True
        Me.txtGains.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGains.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGains.Properties.EditFormat.FormatString = "n2"
        Me.txtGains.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGains.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGains.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGains.Properties.MaskSettings.Set("mask", "n2")
        Me.txtGains.Size = New System.Drawing.Size(165, 20)
        Me.txtGains.TabIndex = 16
        '
        'LabelCost
        '
        Me.LabelCost.Location = New System.Drawing.Point(16, 70)
        Me.LabelCost.Name = "LabelCost"
        Me.LabelCost.Size = New System.Drawing.Size(47, 13)
        Me.LabelCost.TabIndex = 88
        Me.LabelCost.Text = "LabelCost"
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(147, 73)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCost.Properties.Appearance.Options.UseBackColor = True
        Me.txtCost.Properties.DisplayFormat.FormatString = "n2"
        Me.txtCost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCost.Properties.EditFormat.FormatString = "n2"
        Me.txtCost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCost.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCost.Properties.MaskSettings.Set("mask", "n2")
        Me.txtCost.Size = New System.Drawing.Size(165, 20)
        Me.txtCost.TabIndex = 11
        '
        'txtSCNetProceed
        '
        Me.txtSCNetProceed.Enabled = False
        Me.txtSCNetProceed.Location = New System.Drawing.Point(903, 51)
        Me.txtSCNetProceed.Name = "txtSCNetProceed"
        Me.txtSCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatString = "n2"
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSCNetProceed.Properties.EditFormat.FormatString = "n2"
        Me.txtSCNetProceed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSCNetProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCNetProceed.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtSCNetProceed.Properties.MaskSettings.Set("mask", "n2")
        Me.txtSCNetProceed.Size = New System.Drawing.Size(165, 20)
        Me.txtSCNetProceed.TabIndex = 18
        '
        'LabelNetProceed
        '
        Me.LabelNetProceed.Location = New System.Drawing.Point(778, 54)
        Me.LabelNetProceed.Name = "LabelNetProceed"
        Me.LabelNetProceed.Size = New System.Drawing.Size(81, 13)
        Me.LabelNetProceed.TabIndex = 40
        Me.LabelNetProceed.Text = "LabelNetProceed"
        '
        'txtExpenses
        '
        Me.txtExpenses.Location = New System.Drawing.Point(518, 51)
        Me.txtExpenses.Name = "txtExpenses"
        Me.txtExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.txtExpenses.Properties.DisplayFormat.FormatString = "n2"
        Me.txtExpenses.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExpenses.Properties.EditFormat.FormatString = "n2"
        Me.txtExpenses.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtExpenses.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExpenses.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtExpenses.Properties.MaskSettings.Set("mask", "n2")
        Me.txtExpenses.Size = New System.Drawing.Size(165, 20)
        Me.txtExpenses.TabIndex = 14
        '
        'txtUnit
        '
        Me.txtUnit.Location = New System.Drawing.Point(147, 29)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnit.Properties.DisplayFormat.FormatString = "n4"
        Me.txtUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUnit.Properties.EditFormat.FormatString = "n4"
        Me.txtUnit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtUnit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtUnit.Properties.MaskSettings.Set("mask", "n4")
        Me.txtUnit.Size = New System.Drawing.Size(165, 20)
        Me.txtUnit.TabIndex = 8
        '
        'LabelUnit
        '
        Me.LabelUnit.Location = New System.Drawing.Point(16, 32)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(44, 13)
        Me.LabelUnit.TabIndex = 48
        Me.LabelUnit.Text = "LabelUnit"
        '
        'LabelExpenses
        '
        Me.LabelExpenses.Location = New System.Drawing.Point(392, 54)
        Me.LabelExpenses.Name = "LabelExpenses"
        Me.LabelExpenses.Size = New System.Drawing.Size(71, 13)
        Me.LabelExpenses.TabIndex = 42
        Me.LabelExpenses.Text = "LabelExpenses"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(147, 51)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrice.Properties.DisplayFormat.FormatString = "n8"
        Me.txtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrice.Properties.EditFormat.FormatString = "n8"
        Me.txtPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPrice.Properties.MaskSettings.Set("mask", "n8")
        Me.txtPrice.Size = New System.Drawing.Size(165, 20)
        Me.txtPrice.TabIndex = 10
        '
        'LabelPrice
        '
        Me.LabelPrice.Location = New System.Drawing.Point(16, 51)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(48, 13)
        Me.LabelPrice.TabIndex = 50
        Me.LabelPrice.Text = "LabelPrice"
        '
        'LabelIncome
        '
        Me.LabelIncome.Location = New System.Drawing.Point(389, 36)
        Me.LabelIncome.Name = "LabelIncome"
        Me.LabelIncome.Size = New System.Drawing.Size(60, 13)
        Me.LabelIncome.TabIndex = 75
        Me.LabelIncome.Text = "LabelIncome"
        '
        'LabelPreAcq
        '
        Me.LabelPreAcq.Location = New System.Drawing.Point(392, 95)
        Me.LabelPreAcq.Name = "LabelPreAcq"
        Me.LabelPreAcq.Size = New System.Drawing.Size(59, 13)
        Me.LabelPreAcq.TabIndex = 65
        Me.LabelPreAcq.Text = "LabelPreAcq"
        Me.LabelPreAcq.Visible = False
        '
        'txtAmortAccre
        '
        Me.txtAmortAccre.Location = New System.Drawing.Point(518, 73)
        Me.txtAmortAccre.Name = "txtAmortAccre"
        Me.txtAmortAccre.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmortAccre.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmortAccre.Properties.DisplayFormat.FormatString = "n2"
        Me.txtAmortAccre.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortAccre.Properties.EditFormat.FormatString = "n2"
        Me.txtAmortAccre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortAccre.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAmortAccre.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAmortAccre.Properties.MaskSettings.Set("mask", "n2")
        Me.txtAmortAccre.Size = New System.Drawing.Size(165, 20)
        Me.txtAmortAccre.TabIndex = 15
        '
        'txtPreAcq
        '
        Me.txtPreAcq.Location = New System.Drawing.Point(518, 95)
        Me.txtPreAcq.Name = "txtPreAcq"
        Me.txtPreAcq.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPreAcq.Properties.Appearance.Options.UseBackColor = True
        Me.txtPreAcq.Properties.DisplayFormat.FormatString = "n2"
        Me.txtPreAcq.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPreAcq.Properties.EditFormat.FormatString = "n2"
        Me.txtPreAcq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPreAcq.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPreAcq.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPreAcq.Properties.MaskSettings.Set("mask", "n2")
        Me.txtPreAcq.Size = New System.Drawing.Size(165, 20)
        Me.txtPreAcq.TabIndex = 12
        Me.txtPreAcq.Visible = False
        '
        'txtIncome
        '
        Me.txtIncome.Location = New System.Drawing.Point(518, 29)
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIncome.Properties.Appearance.Options.UseBackColor = True
        Me.txtIncome.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIncome.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIncome.Properties.EditFormat.FormatString = "n2"
        Me.txtIncome.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIncome.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtIncome.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtIncome.Properties.MaskSettings.Set("mask", "n2")
        Me.txtIncome.Size = New System.Drawing.Size(165, 20)
        Me.txtIncome.TabIndex = 13
        '
        'LabelAmorAccre
        '
        Me.LabelAmorAccre.Location = New System.Drawing.Point(392, 76)
        Me.LabelAmorAccre.Name = "LabelAmorAccre"
        Me.LabelAmorAccre.Size = New System.Drawing.Size(77, 13)
        Me.LabelAmorAccre.TabIndex = 63
        Me.LabelAmorAccre.Text = "LabelAmorAccre"
        '
        'xtpMPRate
        '
        Me.xtpMPRate.Controls.Add(Me.LabelRefPrice)
        Me.xtpMPRate.Controls.Add(Me.txtRefPrice)
        Me.xtpMPRate.Controls.Add(Me.LabelAmortYTM)
        Me.xtpMPRate.Controls.Add(Me.txtAmortYTM)
        Me.xtpMPRate.Controls.Add(Me.LabelPurchaseYield)
        Me.xtpMPRate.Controls.Add(Me.txtPurchaseYield)
        Me.xtpMPRate.Name = "xtpMPRate"
        Me.xtpMPRate.PageVisible = False
        Me.xtpMPRate.Size = New System.Drawing.Size(1454, 125)
        Me.xtpMPRate.Text = "xtpMPRate"
        '
        'LabelRefPrice
        '
        Me.LabelRefPrice.Location = New System.Drawing.Point(22, 76)
        Me.LabelRefPrice.Name = "LabelRefPrice"
        Me.LabelRefPrice.Size = New System.Drawing.Size(65, 13)
        Me.LabelRefPrice.TabIndex = 96
        Me.LabelRefPrice.Text = "LabelRefPrice"
        '
        'txtRefPrice
        '
        Me.txtRefPrice.Location = New System.Drawing.Point(147, 71)
        Me.txtRefPrice.Name = "txtRefPrice"
        Me.txtRefPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRefPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtRefPrice.Properties.DisplayFormat.FormatString = "n8"
        Me.txtRefPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRefPrice.Properties.EditFormat.FormatString = "n8"
        Me.txtRefPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRefPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRefPrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRefPrice.Properties.MaskSettings.Set("mask", "n8")
        Me.txtRefPrice.Size = New System.Drawing.Size(165, 20)
        Me.txtRefPrice.TabIndex = 22
        '
        'LabelAmortYTM
        '
        Me.LabelAmortYTM.Location = New System.Drawing.Point(22, 49)
        Me.LabelAmortYTM.Name = "LabelAmortYTM"
        Me.LabelAmortYTM.Size = New System.Drawing.Size(74, 13)
        Me.LabelAmortYTM.TabIndex = 94
        Me.LabelAmortYTM.Text = "LabelAmortYTM"
        '
        'txtAmortYTM
        '
        Me.txtAmortYTM.Location = New System.Drawing.Point(147, 46)
        Me.txtAmortYTM.Name = "txtAmortYTM"
        Me.txtAmortYTM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmortYTM.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmortYTM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortYTM.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmortYTM.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAmortYTM.Properties.MaskSettings.Set("mask", "p8")
        Me.txtAmortYTM.Size = New System.Drawing.Size(165, 20)
        Me.txtAmortYTM.TabIndex = 21
        '
        'LabelPurchaseYield
        '
        Me.LabelPurchaseYield.Location = New System.Drawing.Point(22, 24)
        Me.LabelPurchaseYield.Name = "LabelPurchaseYield"
        Me.LabelPurchaseYield.Size = New System.Drawing.Size(91, 13)
        Me.LabelPurchaseYield.TabIndex = 88
        Me.LabelPurchaseYield.Text = "LabelPurchaseYield"
        '
        'txtPurchaseYield
        '
        Me.txtPurchaseYield.Location = New System.Drawing.Point(147, 22)
        Me.txtPurchaseYield.Name = "txtPurchaseYield"
        Me.txtPurchaseYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPurchaseYield.Properties.Appearance.Options.UseBackColor = True
        Me.txtPurchaseYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPurchaseYield.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPurchaseYield.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPurchaseYield.Properties.MaskSettings.Set("mask", "p8")
        Me.txtPurchaseYield.Size = New System.Drawing.Size(165, 20)
        Me.txtPurchaseYield.TabIndex = 20
        '
        'xtpMPDateNOther
        '
        Me.xtpMPDateNOther.Controls.Add(Me.cmbCshAcrVal)
        Me.xtpMPDateNOther.Controls.Add(Me.chkCashAcrVal)
        Me.xtpMPDateNOther.Controls.Add(Me.chkValMethod)
        Me.xtpMPDateNOther.Controls.Add(Me.cmbValMethod)
        Me.xtpMPDateNOther.Controls.Add(Me.LabelCashAcrVal)
        Me.xtpMPDateNOther.Controls.Add(Me.LabelValMethod)
        Me.xtpMPDateNOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xtpMPDateNOther.Name = "xtpMPDateNOther"
        Me.xtpMPDateNOther.PageVisible = False
        Me.xtpMPDateNOther.Size = New System.Drawing.Size(1454, 125)
        Me.xtpMPDateNOther.Text = "xtpMPDateNOther"
        '
        'cmbCshAcrVal
        '
        Me.cmbCshAcrVal.Location = New System.Drawing.Point(147, 66)
        Me.cmbCshAcrVal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbCshAcrVal.Name = "cmbCshAcrVal"
        Me.cmbCshAcrVal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCshAcrVal.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCshAcrVal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCshAcrVal.Properties.Items.AddRange(New Object() {"T", "T+1"})
        Me.cmbCshAcrVal.Size = New System.Drawing.Size(165, 20)
        Me.cmbCshAcrVal.TabIndex = 27
        '
        'chkCashAcrVal
        '
        Me.chkCashAcrVal.Location = New System.Drawing.Point(335, 67)
        Me.chkCashAcrVal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkCashAcrVal.Name = "chkCashAcrVal"
        Me.chkCashAcrVal.Properties.Caption = "chkCashAcrVal"
        Me.chkCashAcrVal.Size = New System.Drawing.Size(401, 18)
        Me.chkCashAcrVal.TabIndex = 28
        '
        'chkValMethod
        '
        Me.chkValMethod.Location = New System.Drawing.Point(335, 42)
        Me.chkValMethod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkValMethod.Name = "chkValMethod"
        Me.chkValMethod.Properties.Caption = "chkValMethod"
        Me.chkValMethod.Size = New System.Drawing.Size(401, 18)
        Me.chkValMethod.TabIndex = 26
        '
        'cmbValMethod
        '
        Me.cmbValMethod.Location = New System.Drawing.Point(147, 41)
        Me.cmbValMethod.Name = "cmbValMethod"
        Me.cmbValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbValMethod.Properties.DropDownRows = 8
        Me.cmbValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbValMethod.Properties.HotTrackItems = False
        Me.cmbValMethod.Properties.NullText = ""
        Me.cmbValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbValMethod.Size = New System.Drawing.Size(165, 20)
        Me.cmbValMethod.TabIndex = 25
        '
        'LabelCashAcrVal
        '
        Me.LabelCashAcrVal.Location = New System.Drawing.Point(22, 68)
        Me.LabelCashAcrVal.Name = "LabelCashAcrVal"
        Me.LabelCashAcrVal.Size = New System.Drawing.Size(79, 13)
        Me.LabelCashAcrVal.TabIndex = 100
        Me.LabelCashAcrVal.Text = "LabelCashAcrVal"
        '
        'LabelValMethod
        '
        Me.LabelValMethod.Location = New System.Drawing.Point(22, 44)
        Me.LabelValMethod.Name = "LabelValMethod"
        Me.LabelValMethod.Size = New System.Drawing.Size(75, 13)
        Me.LabelValMethod.TabIndex = 99
        Me.LabelValMethod.Text = "LabelValMethod"
        '
        'gcHolBefore
        '
        Me.gcHolBefore.Location = New System.Drawing.Point(2, 23)
        Me.gcHolBefore.MainView = Me.gvHolBefore
        Me.gcHolBefore.Name = "gcHolBefore"
        Me.gcHolBefore.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkSelect})
        Me.gcHolBefore.Size = New System.Drawing.Size(1459, 145)
        Me.gcHolBefore.TabIndex = 6
        Me.gcHolBefore.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHolBefore})
        '
        'gvHolBefore
        '
        Me.gvHolBefore.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccMasterID, Me.gccFundCode, Me.gccStockCode, Me.gccProductType, Me.gccUnit, Me.gccCostSC, Me.gccCostFC, Me.gccPreAcqSC, Me.gccPreAcqFC, Me.gccMaturityDate, Me.gccPurchaseytm, Me.gccAmortYTM, Me.gccValMethod, Me.gccCshMstAcrVal, Me.gccExFaceValue, Me.gccRefPrice})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue4
        Me.gvHolBefore.FormatRules.Add(GridFormatRule1)
        Me.gvHolBefore.GridControl = Me.gcHolBefore
        Me.gvHolBefore.Name = "gvHolBefore"
        Me.gvHolBefore.OptionsEditForm.PopupEditFormWidth = 686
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
        Me.gccSelect.MinWidth = 21
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 81
        '
        'chkSelect
        '
        Me.chkSelect.AutoHeight = False
        Me.chkSelect.Name = "chkSelect"
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 1
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 21
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        Me.gccStockCode.Width = 81
        '
        'gccProductType
        '
        Me.gccProductType.Caption = "gccProductType"
        Me.gccProductType.FieldName = "qProductType"
        Me.gccProductType.MinWidth = 21
        Me.gccProductType.Name = "gccProductType"
        Me.gccProductType.OptionsColumn.ReadOnly = True
        Me.gccProductType.Visible = True
        Me.gccProductType.VisibleIndex = 4
        Me.gccProductType.Width = 81
        '
        'gccUnit
        '
        Me.gccUnit.Caption = "gccUnit"
        Me.gccUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "UnitFaceValue"
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.OptionsColumn.ReadOnly = True
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 5
        '
        'gccCostSC
        '
        Me.gccCostSC.Caption = "gccCostSC"
        Me.gccCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSC.FieldName = "CostSC"
        Me.gccCostSC.Name = "gccCostSC"
        Me.gccCostSC.OptionsColumn.ReadOnly = True
        Me.gccCostSC.Visible = True
        Me.gccCostSC.VisibleIndex = 6
        '
        'gccCostFC
        '
        Me.gccCostFC.Caption = "gccCostFC"
        Me.gccCostFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostFC.FieldName = "CostFC"
        Me.gccCostFC.MinWidth = 21
        Me.gccCostFC.Name = "gccCostFC"
        Me.gccCostFC.OptionsColumn.ReadOnly = True
        Me.gccCostFC.Visible = True
        Me.gccCostFC.VisibleIndex = 7
        Me.gccCostFC.Width = 81
        '
        'gccPreAcqSC
        '
        Me.gccPreAcqSC.Caption = "gccPreAcqSC"
        Me.gccPreAcqSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPreAcqSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPreAcqSC.FieldName = "PreAcqSC"
        Me.gccPreAcqSC.Name = "gccPreAcqSC"
        Me.gccPreAcqSC.OptionsColumn.ReadOnly = True
        Me.gccPreAcqSC.Visible = True
        Me.gccPreAcqSC.VisibleIndex = 8
        '
        'gccPreAcqFC
        '
        Me.gccPreAcqFC.Caption = "gccPreAcqFC"
        Me.gccPreAcqFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPreAcqFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPreAcqFC.FieldName = "LastMarketValue"
        Me.gccPreAcqFC.MinWidth = 21
        Me.gccPreAcqFC.Name = "gccPreAcqFC"
        Me.gccPreAcqFC.OptionsColumn.ReadOnly = True
        Me.gccPreAcqFC.Visible = True
        Me.gccPreAcqFC.VisibleIndex = 9
        Me.gccPreAcqFC.Width = 81
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 10
        '
        'gccPurchaseytm
        '
        Me.gccPurchaseytm.Caption = "gccPurchaseytm"
        Me.gccPurchaseytm.DisplayFormat.FormatString = "p4"
        Me.gccPurchaseytm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPurchaseytm.FieldName = "PurchaseYTM"
        Me.gccPurchaseytm.Name = "gccPurchaseytm"
        Me.gccPurchaseytm.OptionsColumn.ReadOnly = True
        Me.gccPurchaseytm.Visible = True
        Me.gccPurchaseytm.VisibleIndex = 11
        '
        'gccAmortYTM
        '
        Me.gccAmortYTM.Caption = "gccAmortYTM"
        Me.gccAmortYTM.DisplayFormat.FormatString = "p4"
        Me.gccAmortYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmortYTM.FieldName = "AmortYTM"
        Me.gccAmortYTM.Name = "gccAmortYTM"
        Me.gccAmortYTM.OptionsColumn.ReadOnly = True
        Me.gccAmortYTM.Visible = True
        Me.gccAmortYTM.VisibleIndex = 12
        '
        'gccValMethod
        '
        Me.gccValMethod.Caption = "gccValMethod"
        Me.gccValMethod.FieldName = "ValMethod"
        Me.gccValMethod.Name = "gccValMethod"
        Me.gccValMethod.OptionsColumn.ReadOnly = True
        Me.gccValMethod.Visible = True
        Me.gccValMethod.VisibleIndex = 13
        '
        'gccCshMstAcrVal
        '
        Me.gccCshMstAcrVal.Caption = "gccCshMstAcrVal"
        Me.gccCshMstAcrVal.FieldName = "CshMstAccruedValuation"
        Me.gccCshMstAcrVal.Name = "gccCshMstAcrVal"
        Me.gccCshMstAcrVal.OptionsColumn.ReadOnly = True
        Me.gccCshMstAcrVal.Visible = True
        Me.gccCshMstAcrVal.VisibleIndex = 14
        '
        'gccExFaceValue
        '
        Me.gccExFaceValue.Caption = "gccExFaceValue"
        Me.gccExFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExFaceValue.FieldName = "ExFaceValue"
        Me.gccExFaceValue.MinWidth = 21
        Me.gccExFaceValue.Name = "gccExFaceValue"
        Me.gccExFaceValue.OptionsColumn.ReadOnly = True
        Me.gccExFaceValue.Visible = True
        Me.gccExFaceValue.VisibleIndex = 15
        Me.gccExFaceValue.Width = 81
        '
        'gccRefPrice
        '
        Me.gccRefPrice.Caption = "gccRefPrice"
        Me.gccRefPrice.DisplayFormat.FormatString = "n6"
        Me.gccRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRefPrice.FieldName = "fRefPrice"
        Me.gccRefPrice.MinWidth = 21
        Me.gccRefPrice.Name = "gccRefPrice"
        Me.gccRefPrice.OptionsColumn.ReadOnly = True
        Me.gccRefPrice.Visible = True
        Me.gccRefPrice.VisibleIndex = 16
        Me.gccRefPrice.Width = 81
        '
        'UcRPBNDEarlyMaturity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpHolBefore)
        Me.Controls.Add(Me.gcMP)
        Me.Name = "UcRPBNDEarlyMaturity"
        Me.Size = New System.Drawing.Size(1490, 718)
        CType(Me.gcMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcMP.ResumeLayout(False)
        Me.gcMP.PerformLayout()
        CType(Me.rgEditType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHolBefore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHolBefore.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtVoucherID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHolAfter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHolAfter.ResumeLayout(False)
        CType(Me.gcHolAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHolAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcMPEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcMPEdit.ResumeLayout(False)
        Me.xtpMPValue.ResumeLayout(False)
        Me.xtpMPValue.PerformLayout()
        CType(Me.chkImpairment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExFaceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMatDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchgRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmortAccre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpMPRate.ResumeLayout(False)
        Me.xtpMPRate.PerformLayout()
        CType(Me.txtRefPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmortYTM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaseYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpMPDateNOther.ResumeLayout(False)
        Me.xtpMPDateNOther.PerformLayout()
        CType(Me.cmbCshAcrVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCashAcrVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbValMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcHolBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHolBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCshAcrVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpValMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
