Partial Public Class ucRPDevMultipurpose
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucRPDevMultipurpose))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelGrossProceed = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrossProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.DxVMultipurposeTrn = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtOtherFee = New DevExpress.XtraEditors.TextEdit()
        Me.txtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelCloseBy = New DevExpress.XtraEditors.LabelControl()
        Me.RadioCloseBy = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelOtherFeePerc = New DevExpress.XtraEditors.LabelControl()
        Me.txtOtherFeePerc = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtMultiplier = New DevExpress.XtraEditors.TextEdit()
        Me.LabelMultiplier = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCouponPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.txtCpnPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCouponRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtxDerType = New DevExpress.XtraEditors.TextEdit()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDerType = New DevExpress.XtraEditors.LabelControl()
        Me.txtCouponRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelOtherFee = New DevExpress.XtraEditors.LabelControl()
        Me.btnSetUL = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelCommPerc = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalCommPerc = New DevExpress.XtraEditors.TextEdit()
        Me.LabelUnit = New DevExpress.XtraEditors.LabelControl()
        Me.meRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.RadioLongShort = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelLongShort = New DevExpress.XtraEditors.LabelControl()
        Me.RadioTrnCode = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelTranType = New DevExpress.XtraEditors.LabelControl()
        Me.LabelTotalComm = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalComm = New DevExpress.XtraEditors.TextEdit()
        Me.LabelRefPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbEventID = New FendarenControls.FendarenLookUpEdit()
        Me.cmbMasterID = New FendarenControls.FendarenLookUpEdit()
        Me.LabelStock1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPrice = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEventID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LabelAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.labelAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpAllocation = New DevExpress.XtraEditors.GroupControl()
        Me.gcDevMP = New DevExpress.XtraGrid.GridControl()
        Me.gvDevMP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalComm = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxVMultipurposeTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.RadioCloseBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherFeePerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtMultiplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCpnPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtxDerType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCouponRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCommPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioLongShort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalComm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAllocation.SuspendLayout()
        CType(Me.gcDevMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDevMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.BtnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 588)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1121, 69)
        Me.PanelControl2.TabIndex = 83
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReset.Location = New System.Drawing.Point(931, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(94, 65)
        Me.btnReset.TabIndex = 22
        Me.btnReset.Text = "btnReset"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(1025, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(94, 65)
        ToolTipTitleItem1.Text = vbCrLf
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.BtnSave.SuperTip = SuperToolTip1
        Me.BtnSave.TabIndex = 23
        Me.BtnSave.Text = "BtnSave"
        '
        'LabelMaturityDate
        '
        Me.LabelMaturityDate.Location = New System.Drawing.Point(37, 76)
        Me.LabelMaturityDate.Name = "LabelMaturityDate"
        Me.LabelMaturityDate.Size = New System.Drawing.Size(88, 13)
        Me.LabelMaturityDate.TabIndex = 82
        Me.LabelMaturityDate.Text = "LabelMaturityDate"
        '
        'LabelGrossProceed
        '
        Me.LabelGrossProceed.Location = New System.Drawing.Point(20, 301)
        Me.LabelGrossProceed.Name = "LabelGrossProceed"
        Me.LabelGrossProceed.Size = New System.Drawing.Size(91, 13)
        Me.LabelGrossProceed.TabIndex = 79
        Me.LabelGrossProceed.Text = "LabelGrossProceed"
        '
        'txtGrossProceed
        '
        Me.txtGrossProceed.Location = New System.Drawing.Point(156, 298)
        Me.txtGrossProceed.Name = "txtGrossProceed"
        Me.txtGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtGrossProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGrossProceed.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGrossProceed.Properties.MaskSettings.Set("mask", "n2")
        Me.txtGrossProceed.Size = New System.Drawing.Size(151, 20)
        Me.txtGrossProceed.TabIndex = 13
        '
        'LabelCPCode
        '
        Me.LabelCPCode.Location = New System.Drawing.Point(21, 157)
        Me.LabelCPCode.Name = "LabelCPCode"
        Me.LabelCPCode.Size = New System.Drawing.Size(63, 13)
        Me.LabelCPCode.TabIndex = 70
        Me.LabelCPCode.Text = "LabelCPCode"
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Enabled = False
        Me.dtpMaturityDate.Location = New System.Drawing.Point(168, 73)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(151, 20)
        ToolTipTitleItem2.Text = "fStart Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fPlease Select Start Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpMaturityDate.SuperTip = SuperToolTip2
        Me.dtpMaturityDate.TabIndex = 17
        '
        'TxtOtherFee
        '
        Me.TxtOtherFee.Location = New System.Drawing.Point(156, 347)
        Me.TxtOtherFee.Name = "TxtOtherFee"
        Me.TxtOtherFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOtherFee.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherFee.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.TxtOtherFee.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TxtOtherFee.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtOtherFee.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtOtherFee.Properties.MaskSettings.Set("mask", "n2")
        Me.TxtOtherFee.Size = New System.Drawing.Size(152, 20)
        Me.TxtOtherFee.TabIndex = 15
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.TxtOtherFee, ConditionValidationRule1)
        '
        'txtUnit
        '
        Me.txtUnit.Location = New System.Drawing.Point(155, 249)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtUnit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtUnit.Properties.MaskSettings.Set("mask", "n2")
        Me.txtUnit.Size = New System.Drawing.Size(151, 20)
        Me.txtUnit.TabIndex = 11
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule2.ErrorText = "This value is not valid"
        ConditionValidationRule2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DxVMultipurposeTrn.SetValidationRule(Me.txtUnit, ConditionValidationRule2)
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(155, 154)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbCPCode.TabIndex = 7
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.cmbCPCode, ConditionValidationRule3)
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(155, 108)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem3.Text = "fStock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbStockCode.SuperTip = SuperToolTip3
        Me.cmbStockCode.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DxVMultipurposeTrn.SetValidationRule(Me.cmbStockCode, ConditionValidationRule4)
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelCloseBy)
        Me.GroupControl1.Controls.Add(Me.RadioCloseBy)
        Me.GroupControl1.Controls.Add(Me.LabelOtherFeePerc)
        Me.GroupControl1.Controls.Add(Me.txtOtherFeePerc)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelOtherFee)
        Me.GroupControl1.Controls.Add(Me.TxtOtherFee)
        Me.GroupControl1.Controls.Add(Me.btnSetUL)
        Me.GroupControl1.Controls.Add(Me.LabelCommPerc)
        Me.GroupControl1.Controls.Add(Me.txtTotalCommPerc)
        Me.GroupControl1.Controls.Add(Me.LabelUnit)
        Me.GroupControl1.Controls.Add(Me.txtUnit)
        Me.GroupControl1.Controls.Add(Me.meRemarks)
        Me.GroupControl1.Controls.Add(Me.RadioLongShort)
        Me.GroupControl1.Controls.Add(Me.LabelLongShort)
        Me.GroupControl1.Controls.Add(Me.RadioTrnCode)
        Me.GroupControl1.Controls.Add(Me.LabelTranType)
        Me.GroupControl1.Controls.Add(Me.LabelTotalComm)
        Me.GroupControl1.Controls.Add(Me.txtTotalComm)
        Me.GroupControl1.Controls.Add(Me.LabelRefPrice)
        Me.GroupControl1.Controls.Add(Me.txtRefPrice)
        Me.GroupControl1.Controls.Add(Me.LabelTradeDate)
        Me.GroupControl1.Controls.Add(Me.dtpTradeDate)
        Me.GroupControl1.Controls.Add(Me.LabelGrossProceed)
        Me.GroupControl1.Controls.Add(Me.txtGrossProceed)
        Me.GroupControl1.Controls.Add(Me.cmbCPCode)
        Me.GroupControl1.Controls.Add(Me.LabelCPCode)
        Me.GroupControl1.Controls.Add(Me.LabelValueDate)
        Me.GroupControl1.Controls.Add(Me.dtpValueDate)
        Me.GroupControl1.Controls.Add(Me.cmbEventID)
        Me.GroupControl1.Controls.Add(Me.cmbMasterID)
        Me.GroupControl1.Controls.Add(Me.cmbStockCode)
        Me.GroupControl1.Controls.Add(Me.LabelStock1)
        Me.GroupControl1.Controls.Add(Me.LabelMasterID)
        Me.GroupControl1.Controls.Add(Me.LabelPrice)
        Me.GroupControl1.Controls.Add(Me.TxtPrice)
        Me.GroupControl1.Controls.Add(Me.LabelEventID)
        Me.GroupControl1.Controls.Add(Me.LabelRemarks)
        Me.GroupControl1.Controls.Add(Me.LabelAmount)
        Me.GroupControl1.Controls.Add(Me.txtSCNetProceed)
        Me.GroupControl1.Controls.Add(Me.labelAccDate)
        Me.GroupControl1.Controls.Add(Me.dtpAccDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1121, 407)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "Derivative Structure Product Transaction"
        '
        'LabelCloseBy
        '
        Me.LabelCloseBy.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelCloseBy.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelCloseBy.Appearance.Options.UseImage = True
        Me.LabelCloseBy.Appearance.Options.UseImageAlign = True
        Me.LabelCloseBy.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelCloseBy.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelCloseBy.Location = New System.Drawing.Point(20, 58)
        Me.LabelCloseBy.Name = "LabelCloseBy"
        Me.LabelCloseBy.Size = New System.Drawing.Size(111, 19)
        Me.LabelCloseBy.TabIndex = 201
        Me.LabelCloseBy.Text = "LabelCloseBy"
        '
        'RadioCloseBy
        '
        Me.RadioCloseBy.AutoSizeInLayoutControl = True
        Me.RadioCloseBy.EditValue = "M"
        Me.RadioCloseBy.Location = New System.Drawing.Point(155, 57)
        Me.RadioCloseBy.Name = "RadioCloseBy"
        Me.RadioCloseBy.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioCloseBy.Properties.Appearance.Options.UseBackColor = True
        Me.RadioCloseBy.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioCloseBy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("M", "Master ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem("P", "Parcel ID")})
        Me.RadioCloseBy.Size = New System.Drawing.Size(197, 21)
        Me.RadioCloseBy.TabIndex = 2
        Me.RadioCloseBy.Tag = ""
        Me.RadioCloseBy.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'LabelOtherFeePerc
        '
        Me.LabelOtherFeePerc.Location = New System.Drawing.Point(20, 327)
        Me.LabelOtherFeePerc.Name = "LabelOtherFeePerc"
        Me.LabelOtherFeePerc.Size = New System.Drawing.Size(92, 13)
        Me.LabelOtherFeePerc.TabIndex = 199
        Me.LabelOtherFeePerc.Text = "LabelOtherFeePerc"
        '
        'txtOtherFeePerc
        '
        Me.txtOtherFeePerc.Location = New System.Drawing.Point(157, 323)
        Me.txtOtherFeePerc.Name = "txtOtherFeePerc"
        Me.txtOtherFeePerc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOtherFeePerc.Properties.Appearance.Options.UseBackColor = True
        Me.txtOtherFeePerc.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0%"
        Me.txtOtherFeePerc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtOtherFeePerc.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOtherFeePerc.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtOtherFeePerc.Properties.MaskSettings.Set("mask", "p")
        Me.txtOtherFeePerc.Size = New System.Drawing.Size(151, 20)
        Me.txtOtherFeePerc.TabIndex = 14
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtMultiplier)
        Me.PanelControl1.Controls.Add(Me.LabelMultiplier)
        Me.PanelControl1.Controls.Add(Me.LabelCouponPeriod)
        Me.PanelControl1.Controls.Add(Me.txtCpnPeriod)
        Me.PanelControl1.Controls.Add(Me.LabelMaturityDate)
        Me.PanelControl1.Controls.Add(Me.LabelEndDate)
        Me.PanelControl1.Controls.Add(Me.LabelStartDate)
        Me.PanelControl1.Controls.Add(Me.LabelCurrency)
        Me.PanelControl1.Controls.Add(Me.LabelCouponRate)
        Me.PanelControl1.Controls.Add(Me.txtCurrency)
        Me.PanelControl1.Controls.Add(Me.dtpMaturityDate)
        Me.PanelControl1.Controls.Add(Me.dtpEndDate)
        Me.PanelControl1.Controls.Add(Me.txtxDerType)
        Me.PanelControl1.Controls.Add(Me.dtpStartDate)
        Me.PanelControl1.Controls.Add(Me.LabelDerType)
        Me.PanelControl1.Controls.Add(Me.txtCouponRate)
        Me.PanelControl1.Location = New System.Drawing.Point(471, 198)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(382, 191)
        Me.PanelControl1.TabIndex = 20
        '
        'txtMultiplier
        '
        Me.txtMultiplier.Enabled = False
        Me.txtMultiplier.Location = New System.Drawing.Point(168, 51)
        Me.txtMultiplier.Name = "txtMultiplier"
        Me.txtMultiplier.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMultiplier.Properties.Appearance.Options.UseBackColor = True
        Me.txtMultiplier.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMultiplier.Size = New System.Drawing.Size(151, 20)
        Me.txtMultiplier.TabIndex = 199
        '
        'LabelMultiplier
        '
        Me.LabelMultiplier.Location = New System.Drawing.Point(37, 54)
        Me.LabelMultiplier.Name = "LabelMultiplier"
        Me.LabelMultiplier.Size = New System.Drawing.Size(67, 13)
        Me.LabelMultiplier.TabIndex = 200
        Me.LabelMultiplier.Text = "LabelMultiplier"
        '
        'LabelCouponPeriod
        '
        Me.LabelCouponPeriod.Location = New System.Drawing.Point(37, 119)
        Me.LabelCouponPeriod.Name = "LabelCouponPeriod"
        Me.LabelCouponPeriod.Size = New System.Drawing.Size(92, 13)
        Me.LabelCouponPeriod.TabIndex = 198
        Me.LabelCouponPeriod.Text = "LabelCouponPeriod"
        '
        'txtCpnPeriod
        '
        Me.txtCpnPeriod.Enabled = False
        Me.txtCpnPeriod.Location = New System.Drawing.Point(168, 117)
        Me.txtCpnPeriod.Name = "txtCpnPeriod"
        Me.txtCpnPeriod.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCpnPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.txtCpnPeriod.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCpnPeriod.Size = New System.Drawing.Size(151, 20)
        Me.txtCpnPeriod.TabIndex = 19
        '
        'LabelEndDate
        '
        Me.LabelEndDate.Location = New System.Drawing.Point(36, 163)
        Me.LabelEndDate.Name = "LabelEndDate"
        Me.LabelEndDate.Size = New System.Drawing.Size(66, 13)
        Me.LabelEndDate.TabIndex = 196
        Me.LabelEndDate.Text = "LabelEndDate"
        '
        'LabelStartDate
        '
        Me.LabelStartDate.Location = New System.Drawing.Point(36, 141)
        Me.LabelStartDate.Name = "LabelStartDate"
        Me.LabelStartDate.Size = New System.Drawing.Size(72, 13)
        Me.LabelStartDate.TabIndex = 195
        Me.LabelStartDate.Text = "LabelStartDate"
        '
        'LabelCurrency
        '
        Me.LabelCurrency.Location = New System.Drawing.Point(37, 11)
        Me.LabelCurrency.Name = "LabelCurrency"
        Me.LabelCurrency.Size = New System.Drawing.Size(69, 13)
        Me.LabelCurrency.TabIndex = 183
        Me.LabelCurrency.Text = "LabelCurrency"
        '
        'LabelCouponRate
        '
        Me.LabelCouponRate.Location = New System.Drawing.Point(36, 98)
        Me.LabelCouponRate.Name = "LabelCouponRate"
        Me.LabelCouponRate.Size = New System.Drawing.Size(85, 13)
        Me.LabelCouponRate.TabIndex = 194
        Me.LabelCouponRate.Text = "LabelCouponRate"
        '
        'txtCurrency
        '
        Me.txtCurrency.Enabled = False
        Me.txtCurrency.Location = New System.Drawing.Point(168, 9)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.txtCurrency.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCurrency.Size = New System.Drawing.Size(151, 20)
        Me.txtCurrency.TabIndex = 15
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Enabled = False
        Me.dtpEndDate.Location = New System.Drawing.Point(168, 161)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem4.Text = "fStart Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "fPlease Select Start Date."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpEndDate.SuperTip = SuperToolTip4
        Me.dtpEndDate.TabIndex = 21
        '
        'txtxDerType
        '
        Me.txtxDerType.Enabled = False
        Me.txtxDerType.Location = New System.Drawing.Point(168, 31)
        Me.txtxDerType.Name = "txtxDerType"
        Me.txtxDerType.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtxDerType.Properties.Appearance.Options.UseBackColor = True
        Me.txtxDerType.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtxDerType.Size = New System.Drawing.Size(151, 20)
        Me.txtxDerType.TabIndex = 16
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Enabled = False
        Me.dtpStartDate.Location = New System.Drawing.Point(168, 139)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem5.Text = "fStart Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "fPlease Select Start Date."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpStartDate.SuperTip = SuperToolTip5
        Me.dtpStartDate.TabIndex = 20
        '
        'LabelDerType
        '
        Me.LabelDerType.Location = New System.Drawing.Point(36, 33)
        Me.LabelDerType.Name = "LabelDerType"
        Me.LabelDerType.Size = New System.Drawing.Size(66, 13)
        Me.LabelDerType.TabIndex = 190
        Me.LabelDerType.Text = "LabelDerType"
        '
        'txtCouponRate
        '
        Me.txtCouponRate.Enabled = False
        Me.txtCouponRate.Location = New System.Drawing.Point(168, 95)
        Me.txtCouponRate.Name = "txtCouponRate"
        Me.txtCouponRate.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCouponRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtCouponRate.Properties.DisplayFormat.FormatString = "p4"
        Me.txtCouponRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCouponRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCouponRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCouponRate.Properties.MaskSettings.Set("mask", "p")
        Me.txtCouponRate.Size = New System.Drawing.Size(151, 20)
        Me.txtCouponRate.TabIndex = 18
        '
        'LabelOtherFee
        '
        Me.LabelOtherFee.Location = New System.Drawing.Point(20, 352)
        Me.LabelOtherFee.Name = "LabelOtherFee"
        Me.LabelOtherFee.Size = New System.Drawing.Size(71, 13)
        Me.LabelOtherFee.TabIndex = 188
        Me.LabelOtherFee.Text = "LabelOtherFee"
        '
        'btnSetUL
        '
        Me.btnSetUL.ImageOptions.Image = CType(resources.GetObject("btnSetUL.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSetUL.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSetUL.Location = New System.Drawing.Point(335, 107)
        Me.btnSetUL.Name = "btnSetUL"
        Me.btnSetUL.Size = New System.Drawing.Size(99, 65)
        Me.btnSetUL.TabIndex = 6
        Me.btnSetUL.TabStop = False
        Me.btnSetUL.Text = "Set | View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Event"
        '
        'LabelCommPerc
        '
        Me.LabelCommPerc.Location = New System.Drawing.Point(503, 149)
        Me.LabelCommPerc.Name = "LabelCommPerc"
        Me.LabelCommPerc.Size = New System.Drawing.Size(75, 13)
        Me.LabelCommPerc.TabIndex = 181
        Me.LabelCommPerc.Text = "LabelCommPerc"
        '
        'txtTotalCommPerc
        '
        Me.txtTotalCommPerc.Location = New System.Drawing.Point(634, 146)
        Me.txtTotalCommPerc.Name = "txtTotalCommPerc"
        Me.txtTotalCommPerc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTotalCommPerc.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalCommPerc.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0%"
        Me.txtTotalCommPerc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalCommPerc.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalCommPerc.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalCommPerc.Properties.MaskSettings.Set("mask", "p4")
        Me.txtTotalCommPerc.Size = New System.Drawing.Size(151, 20)
        Me.txtTotalCommPerc.TabIndex = 18
        '
        'LabelUnit
        '
        Me.LabelUnit.Location = New System.Drawing.Point(20, 254)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(44, 13)
        Me.LabelUnit.TabIndex = 179
        Me.LabelUnit.Text = "LabelUnit"
        '
        'meRemarks
        '
        Me.meRemarks.Location = New System.Drawing.Point(634, 85)
        Me.meRemarks.Name = "meRemarks"
        Me.meRemarks.Size = New System.Drawing.Size(219, 57)
        Me.meRemarks.TabIndex = 17
        '
        'RadioLongShort
        '
        Me.RadioLongShort.AutoSizeInLayoutControl = True
        Me.RadioLongShort.EditValue = "L"
        Me.RadioLongShort.Location = New System.Drawing.Point(155, 80)
        Me.RadioLongShort.Name = "RadioLongShort"
        Me.RadioLongShort.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioLongShort.Properties.Appearance.Options.UseBackColor = True
        Me.RadioLongShort.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioLongShort.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("L", "Long (Buy)"), New DevExpress.XtraEditors.Controls.RadioGroupItem("S", "Short (Sell)")})
        Me.RadioLongShort.Properties.NullText = "L"
        Me.RadioLongShort.Properties.Tag = "OP"
        Me.RadioLongShort.Size = New System.Drawing.Size(197, 21)
        Me.RadioLongShort.TabIndex = 3
        Me.RadioLongShort.Tag = ""
        Me.RadioLongShort.ToolTip = "Select Long/Short"
        Me.RadioLongShort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'LabelLongShort
        '
        Me.LabelLongShort.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelLongShort.Appearance.Options.UseImageAlign = True
        Me.LabelLongShort.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelLongShort.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelLongShort.Location = New System.Drawing.Point(21, 81)
        Me.LabelLongShort.Name = "LabelLongShort"
        Me.LabelLongShort.Size = New System.Drawing.Size(111, 19)
        Me.LabelLongShort.TabIndex = 99
        Me.LabelLongShort.Text = "lblLong |Short"
        '
        'RadioTrnCode
        '
        Me.RadioTrnCode.AutoSizeInLayoutControl = True
        Me.RadioTrnCode.EditValue = "DO"
        Me.RadioTrnCode.Location = New System.Drawing.Point(155, 35)
        Me.RadioTrnCode.Name = "RadioTrnCode"
        Me.RadioTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioTrnCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioTrnCode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("DO", "Open"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DG", "Fixing"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DC", "Close")})
        Me.RadioTrnCode.Size = New System.Drawing.Size(293, 21)
        Me.RadioTrnCode.TabIndex = 1
        Me.RadioTrnCode.Tag = "OP"
        Me.RadioTrnCode.ToolTip = "Select Transaction Code"
        Me.RadioTrnCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'LabelTranType
        '
        Me.LabelTranType.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelTranType.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTranType.Appearance.Options.UseImage = True
        Me.LabelTranType.Appearance.Options.UseImageAlign = True
        Me.LabelTranType.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelTranType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelTranType.Location = New System.Drawing.Point(21, 36)
        Me.LabelTranType.Name = "LabelTranType"
        Me.LabelTranType.Size = New System.Drawing.Size(111, 19)
        Me.LabelTranType.TabIndex = 96
        Me.LabelTranType.Text = "lblTransaction Type"
        '
        'LabelTotalComm
        '
        Me.LabelTotalComm.Location = New System.Drawing.Point(503, 171)
        Me.LabelTotalComm.Name = "LabelTotalComm"
        Me.LabelTotalComm.Size = New System.Drawing.Size(78, 13)
        Me.LabelTotalComm.TabIndex = 94
        Me.LabelTotalComm.Text = "LabelTotalComm"
        '
        'txtTotalComm
        '
        Me.txtTotalComm.Location = New System.Drawing.Point(634, 169)
        Me.txtTotalComm.Name = "txtTotalComm"
        Me.txtTotalComm.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTotalComm.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalComm.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtTotalComm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalComm.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalComm.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalComm.Properties.MaskSettings.Set("mask", "n2")
        Me.txtTotalComm.Size = New System.Drawing.Size(151, 20)
        Me.txtTotalComm.TabIndex = 19
        '
        'LabelRefPrice
        '
        Me.LabelRefPrice.Location = New System.Drawing.Point(921, 65)
        Me.LabelRefPrice.Name = "LabelRefPrice"
        Me.LabelRefPrice.Size = New System.Drawing.Size(65, 13)
        Me.LabelRefPrice.TabIndex = 92
        Me.LabelRefPrice.Text = "LabelRefPrice"
        Me.LabelRefPrice.Visible = False
        '
        'txtRefPrice
        '
        Me.txtRefPrice.Location = New System.Drawing.Point(910, 104)
        Me.txtRefPrice.Name = "txtRefPrice"
        Me.txtRefPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRefPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtRefPrice.Properties.DisplayFormat.FormatString = "f8"
        Me.txtRefPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRefPrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRefPrice.Size = New System.Drawing.Size(151, 20)
        Me.txtRefPrice.TabIndex = 13
        Me.txtRefPrice.Visible = False
        '
        'LabelTradeDate
        '
        Me.LabelTradeDate.Location = New System.Drawing.Point(21, 179)
        Me.LabelTradeDate.Name = "LabelTradeDate"
        Me.LabelTradeDate.Size = New System.Drawing.Size(76, 13)
        Me.LabelTradeDate.TabIndex = 90
        Me.LabelTradeDate.Text = "LabelTradeDate"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(156, 176)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem6.Text = "fStart Date"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "fPlease Select Start Date."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.dtpTradeDate.SuperTip = SuperToolTip6
        Me.dtpTradeDate.TabIndex = 8
        '
        'LabelValueDate
        '
        Me.LabelValueDate.Location = New System.Drawing.Point(21, 203)
        Me.LabelValueDate.Name = "LabelValueDate"
        Me.LabelValueDate.Size = New System.Drawing.Size(74, 13)
        Me.LabelValueDate.TabIndex = 61
        Me.LabelValueDate.Text = "LabelValueDate"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(156, 201)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(151, 20)
        ToolTipTitleItem7.Text = "fStart Date"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "fPlease Select Start Date."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dtpValueDate.SuperTip = SuperToolTip7
        Me.dtpValueDate.TabIndex = 9
        '
        'cmbEventID
        '
        Me.cmbEventID.Location = New System.Drawing.Point(910, 82)
        Me.cmbEventID.Name = "cmbEventID"
        Me.cmbEventID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbEventID.Properties.DropDownRows = 8
        Me.cmbEventID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEventID.Properties.HotTrackItems = False
        Me.cmbEventID.Properties.NullText = ""
        Me.cmbEventID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbEventID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEventID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEventID.Size = New System.Drawing.Size(150, 20)
        Me.cmbEventID.TabIndex = 0
        Me.cmbEventID.Visible = False
        '
        'cmbMasterID
        '
        Me.cmbMasterID.Location = New System.Drawing.Point(155, 132)
        Me.cmbMasterID.Name = "cmbMasterID"
        Me.cmbMasterID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbMasterID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMasterID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbMasterID.Properties.DropDownRows = 8
        Me.cmbMasterID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMasterID.Properties.HotTrackItems = False
        Me.cmbMasterID.Properties.NullText = ""
        Me.cmbMasterID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbMasterID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbMasterID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMasterID.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem8.Text = "fStock Code"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.cmbMasterID.SuperTip = SuperToolTip8
        Me.cmbMasterID.TabIndex = 5
        '
        'LabelStock1
        '
        Me.LabelStock1.Location = New System.Drawing.Point(21, 110)
        Me.LabelStock1.Name = "LabelStock1"
        Me.LabelStock1.Size = New System.Drawing.Size(58, 13)
        Me.LabelStock1.TabIndex = 35
        Me.LabelStock1.Text = "fStock Code"
        '
        'LabelMasterID
        '
        Me.LabelMasterID.Location = New System.Drawing.Point(21, 135)
        Me.LabelMasterID.Name = "LabelMasterID"
        Me.LabelMasterID.Size = New System.Drawing.Size(69, 13)
        Me.LabelMasterID.TabIndex = 51
        Me.LabelMasterID.Text = "LabelMasterID"
        '
        'LabelPrice
        '
        Me.LabelPrice.Location = New System.Drawing.Point(20, 276)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(48, 13)
        Me.LabelPrice.TabIndex = 50
        Me.LabelPrice.Text = "LabelPrice"
        '
        'TxtPrice
        '
        Me.TxtPrice.Location = New System.Drawing.Point(156, 274)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrice.Properties.DisplayFormat.FormatString = "f8"
        Me.TxtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtPrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtPrice.Size = New System.Drawing.Size(151, 20)
        Me.TxtPrice.TabIndex = 12
        '
        'LabelEventID
        '
        Me.LabelEventID.Location = New System.Drawing.Point(921, 43)
        Me.LabelEventID.Name = "LabelEventID"
        Me.LabelEventID.Size = New System.Drawing.Size(64, 13)
        Me.LabelEventID.TabIndex = 45
        Me.LabelEventID.Text = "LabelEventID"
        Me.LabelEventID.Visible = False
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Location = New System.Drawing.Point(503, 87)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(66, 13)
        Me.LabelRemarks.TabIndex = 43
        Me.LabelRemarks.Text = "LabelRemarks"
        '
        'LabelAmount
        '
        Me.LabelAmount.Location = New System.Drawing.Point(20, 376)
        Me.LabelAmount.Name = "LabelAmount"
        Me.LabelAmount.Size = New System.Drawing.Size(56, 13)
        Me.LabelAmount.TabIndex = 40
        Me.LabelAmount.Text = "LabelAmout"
        '
        'txtSCNetProceed
        '
        Me.txtSCNetProceed.Enabled = False
        Me.txtSCNetProceed.Location = New System.Drawing.Point(156, 371)
        Me.txtSCNetProceed.Name = "txtSCNetProceed"
        Me.txtSCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCNetProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCNetProceed.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtSCNetProceed.Properties.MaskSettings.Set("mask", "n2")
        Me.txtSCNetProceed.Size = New System.Drawing.Size(151, 20)
        Me.txtSCNetProceed.TabIndex = 16
        '
        'labelAccDate
        '
        Me.labelAccDate.Location = New System.Drawing.Point(21, 228)
        Me.labelAccDate.Name = "labelAccDate"
        Me.labelAccDate.Size = New System.Drawing.Size(62, 13)
        Me.labelAccDate.TabIndex = 32
        Me.labelAccDate.Text = "labelAccDate"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(156, 225)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem9.Text = "fStart Date"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "fPlease Select Start Date."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.dtpAccDate.SuperTip = SuperToolTip9
        Me.dtpAccDate.TabIndex = 10
        '
        'grpAllocation
        '
        Me.grpAllocation.Controls.Add(Me.gcDevMP)
        Me.grpAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAllocation.Location = New System.Drawing.Point(0, 407)
        Me.grpAllocation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpAllocation.Name = "grpAllocation"
        Me.grpAllocation.Size = New System.Drawing.Size(1121, 181)
        Me.grpAllocation.TabIndex = 21
        Me.grpAllocation.Text = "Allocation"
        '
        'gcDevMP
        '
        Me.gcDevMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDevMP.Location = New System.Drawing.Point(2, 23)
        Me.gcDevMP.MainView = Me.gvDevMP
        Me.gcDevMP.Name = "gcDevMP"
        Me.gcDevMP.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbFundCode})
        Me.gcDevMP.Size = New System.Drawing.Size(1117, 156)
        Me.gcDevMP.TabIndex = 21
        Me.gcDevMP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDevMP})
        '
        'gvDevMP
        '
        Me.gvDevMP.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccFundName, Me.gccCurrentHolding, Me.gccUnit, Me.gccGrossProceed, Me.gccExpenses, Me.gccAmount, Me.gccExchgRate, Me.gccTotalComm})
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Lime
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Uploaded"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Failed"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = 0.0R
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = False
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.gvDevMP.FormatRules.Add(GridFormatRule1)
        Me.gvDevMP.FormatRules.Add(GridFormatRule2)
        Me.gvDevMP.FormatRules.Add(GridFormatRule3)
        Me.gvDevMP.FormatRules.Add(GridFormatRule4)
        Me.gvDevMP.GridControl = Me.gcDevMP
        Me.gvDevMP.Name = "gvDevMP"
        Me.gvDevMP.OptionsCustomization.AllowSort = False
        Me.gvDevMP.OptionsEditForm.PopupEditFormWidth = 686
        Me.gvDevMP.OptionsNavigation.EnterMoveNextColumn = True
        Me.gvDevMP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvDevMP.OptionsView.ColumnAutoWidth = False
        Me.gvDevMP.OptionsView.ShowFooter = True
        Me.gvDevMP.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.Caption = "Port. Fund Code"
        Me.gccFundCode.ColumnEdit = Me.cmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qFundCode", "Total")})
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.DisplayMember = "FundName"
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        Me.cmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.ValueMember = "qFundCode"
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Port. Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 86
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 1
        Me.gccFundName.Width = 86
        '
        'gccCurrentHolding
        '
        Me.gccCurrentHolding.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gccCurrentHolding.AppearanceCell.Options.UseBackColor = True
        Me.gccCurrentHolding.Caption = "Current Holding"
        Me.gccCurrentHolding.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCurrentHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCurrentHolding.FieldName = "CurrentHolding"
        Me.gccCurrentHolding.MinWidth = 21
        Me.gccCurrentHolding.Name = "gccCurrentHolding"
        Me.gccCurrentHolding.OptionsColumn.AllowEdit = False
        Me.gccCurrentHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentHolding", "{0:n}")})
        Me.gccCurrentHolding.Visible = True
        Me.gccCurrentHolding.VisibleIndex = 2
        Me.gccCurrentHolding.Width = 81
        '
        'gccUnit
        '
        Me.gccUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccUnit.AppearanceCell.Options.UseBackColor = True
        Me.gccUnit.Caption = "Units"
        Me.gccUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "UnitFaceValue"
        Me.gccUnit.MinWidth = 21
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n}")})
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 3
        Me.gccUnit.Width = 81
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.Caption = "Gross Proceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "GrossProceed"
        Me.gccGrossProceed.MinWidth = 21
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", "{0:n}")})
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 4
        Me.gccGrossProceed.Width = 81
        '
        'gccExpenses
        '
        Me.gccExpenses.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExpenses.AppearanceCell.Options.UseBackColor = True
        Me.gccExpenses.Caption = "Other Fee"
        Me.gccExpenses.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExpenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExpenses.FieldName = "OtherFee"
        Me.gccExpenses.MinWidth = 21
        Me.gccExpenses.Name = "gccExpenses"
        Me.gccExpenses.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OtherFee", "{0:n}")})
        Me.gccExpenses.Visible = True
        Me.gccExpenses.VisibleIndex = 5
        Me.gccExpenses.Width = 81
        '
        'gccAmount
        '
        Me.gccAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAmount.AppearanceCell.Options.UseBackColor = True
        Me.gccAmount.Caption = "Net Proceed"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "NetProceed"
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n}")})
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 6
        '
        'gccExchgRate
        '
        Me.gccExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gccExchgRate.Caption = "Ex. Rate"
        Me.gccExchgRate.FieldName = "ExchgRateSF"
        Me.gccExchgRate.MinWidth = 21
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 7
        Me.gccExchgRate.Width = 81
        '
        'gccTotalComm
        '
        Me.gccTotalComm.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccTotalComm.AppearanceCell.Options.UseBackColor = True
        Me.gccTotalComm.Caption = "Total Commission"
        Me.gccTotalComm.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTotalComm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotalComm.FieldName = "TotalComm"
        Me.gccTotalComm.MinWidth = 21
        Me.gccTotalComm.Name = "gccTotalComm"
        Me.gccTotalComm.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalComm", "{0:n}")})
        Me.gccTotalComm.Visible = True
        Me.gccTotalComm.VisibleIndex = 8
        Me.gccTotalComm.Width = 120
        '
        'ucRPDevMultipurpose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpAllocation)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "ucRPDevMultipurpose"
        Me.Size = New System.Drawing.Size(1121, 657)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxVMultipurposeTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.RadioCloseBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherFeePerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtMultiplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCpnPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtxDerType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCouponRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCommPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioLongShort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalComm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAllocation.ResumeLayout(False)
        CType(Me.gcDevMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDevMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
