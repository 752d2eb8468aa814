<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUnitPricingClassFundSwitch
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim CompareAgainstControlValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingClassFundSwitch))
        Me.cmbFundCodeFrom = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCodeTo = New FendarenControls.FendarenLookUpEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.grpUPTDetails = New DevExpress.XtraEditors.GroupControl()
        Me.calcSwitchExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.grpSwitchDetails = New DevExpress.XtraEditors.GroupControl()
        Me.txtCurFundTo = New DevExpress.XtraEditors.TextEdit()
        Me.CalcEditUnitFrom = New DevExpress.XtraEditors.CalcEdit()
        Me.txtCurFundFrom = New DevExpress.XtraEditors.TextEdit()
        Me.CalcEditAmountFrom = New DevExpress.XtraEditors.CalcEdit()
        Me.LblUnitFrom = New System.Windows.Forms.Label()
        Me.LblUnitTo = New System.Windows.Forms.Label()
        Me.CalcEditUnitTo = New DevExpress.XtraEditors.CalcEdit()
        Me.LblAmountFrom = New System.Windows.Forms.Label()
        Me.CalcEditAmountTo = New DevExpress.XtraEditors.CalcEdit()
        Me.LblAmountTo = New System.Windows.Forms.Label()
        Me.cmbCurrPair = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBaseFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblSwitchExRate = New System.Windows.Forms.Label()
        Me.LblBaseFundCode = New System.Windows.Forms.Label()
        Me.LblCurrencyPair = New System.Windows.Forms.Label()
        Me.DateEditValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblFundCodeFrom = New System.Windows.Forms.Label()
        Me.LblFundCodeTo = New System.Windows.Forms.Label()
        Me.LblValueDate = New System.Windows.Forms.Label()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSW = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBaseFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.cmbFundCodeFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCodeTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUPTDetails.SuspendLayout()
        CType(Me.calcSwitchExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSwitchDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSwitchDetails.SuspendLayout()
        CType(Me.txtCurFundTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurFundFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditAmountFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditAmountTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaseFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.dvpSW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBaseFund, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbFundCodeFrom
        '
        Me.cmbFundCodeFrom.Location = New System.Drawing.Point(172, 95)
        Me.cmbFundCodeFrom.Name = "cmbFundCodeFrom"
        Me.cmbFundCodeFrom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCodeFrom.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCodeFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCodeFrom.Properties.DropDownRows = 8
        Me.cmbFundCodeFrom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCodeFrom.Properties.HotTrackItems = False
        Me.cmbFundCodeFrom.Properties.NullText = ""
        Me.cmbFundCodeFrom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCodeFrom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCodeFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCodeFrom.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCodeFrom.TabIndex = 2
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.NotEqual
        CompareAgainstControlValidationRule1.Control = Me.cmbFundCodeTo
        CompareAgainstControlValidationRule1.ErrorText = "Fund From and To cannot be the same"
        Me.dvpSW.SetValidationRule(Me.cmbFundCodeFrom, CompareAgainstControlValidationRule1)
        '
        'cmbFundCodeTo
        '
        Me.cmbFundCodeTo.Location = New System.Drawing.Point(171, 121)
        Me.cmbFundCodeTo.Name = "cmbFundCodeTo"
        Me.cmbFundCodeTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCodeTo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCodeTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCodeTo.Properties.DropDownRows = 8
        Me.cmbFundCodeTo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCodeTo.Properties.HotTrackItems = False
        Me.cmbFundCodeTo.Properties.NullText = ""
        Me.cmbFundCodeTo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCodeTo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCodeTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCodeTo.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCodeTo.TabIndex = 3
        CompareAgainstControlValidationRule2.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.NotEqual
        CompareAgainstControlValidationRule2.Control = Me.cmbFundCodeFrom
        CompareAgainstControlValidationRule2.ErrorText = "Fund From and To cannot be the same"
        Me.dvpSW.SetValidationRule(Me.cmbFundCodeTo, CompareAgainstControlValidationRule2)
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(666, 50)
        Me.PnHeader.TabIndex = 65
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Fendaren_Switch
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'grpUPTDetails
        '
        Me.grpUPTDetails.Controls.Add(Me.calcSwitchExRate)
        Me.grpUPTDetails.Controls.Add(Me.grpSwitchDetails)
        Me.grpUPTDetails.Controls.Add(Me.cmbCurrPair)
        Me.grpUPTDetails.Controls.Add(Me.cmbBaseFundCode)
        Me.grpUPTDetails.Controls.Add(Me.LblSwitchExRate)
        Me.grpUPTDetails.Controls.Add(Me.LblBaseFundCode)
        Me.grpUPTDetails.Controls.Add(Me.LblCurrencyPair)
        Me.grpUPTDetails.Controls.Add(Me.DateEditValueDate)
        Me.grpUPTDetails.Controls.Add(Me.LblFundCodeFrom)
        Me.grpUPTDetails.Controls.Add(Me.LblFundCodeTo)
        Me.grpUPTDetails.Controls.Add(Me.LblValueDate)
        Me.grpUPTDetails.Controls.Add(Me.cmbFundCodeTo)
        Me.grpUPTDetails.Controls.Add(Me.cmbFundCodeFrom)
        Me.grpUPTDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpUPTDetails.Location = New System.Drawing.Point(0, 50)
        Me.grpUPTDetails.Name = "grpUPTDetails"
        Me.grpUPTDetails.Size = New System.Drawing.Size(666, 309)
        Me.grpUPTDetails.TabIndex = 66
        Me.grpUPTDetails.Text = "grpUPTDetails"
        '
        'calcSwitchExRate
        '
        Me.calcSwitchExRate.Location = New System.Drawing.Point(172, 173)
        Me.calcSwitchExRate.Name = "calcSwitchExRate"
        Me.calcSwitchExRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSwitchExRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcSwitchExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcSwitchExRate.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000)"
        Me.calcSwitchExRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSwitchExRate.Properties.Mask.EditMask = "n12"
        Me.calcSwitchExRate.Size = New System.Drawing.Size(150, 20)
        Me.calcSwitchExRate.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = 0R
        Me.dvpSW.SetValidationRule(Me.calcSwitchExRate, ConditionValidationRule1)
        '
        'grpSwitchDetails
        '
        Me.grpSwitchDetails.Controls.Add(Me.txtCurFundTo)
        Me.grpSwitchDetails.Controls.Add(Me.CalcEditUnitFrom)
        Me.grpSwitchDetails.Controls.Add(Me.txtCurFundFrom)
        Me.grpSwitchDetails.Controls.Add(Me.CalcEditAmountFrom)
        Me.grpSwitchDetails.Controls.Add(Me.LblUnitFrom)
        Me.grpSwitchDetails.Controls.Add(Me.LblUnitTo)
        Me.grpSwitchDetails.Controls.Add(Me.CalcEditUnitTo)
        Me.grpSwitchDetails.Controls.Add(Me.LblAmountFrom)
        Me.grpSwitchDetails.Controls.Add(Me.CalcEditAmountTo)
        Me.grpSwitchDetails.Controls.Add(Me.LblAmountTo)
        Me.grpSwitchDetails.Location = New System.Drawing.Point(12, 199)
        Me.grpSwitchDetails.Name = "grpSwitchDetails"
        Me.grpSwitchDetails.Size = New System.Drawing.Size(642, 98)
        Me.grpSwitchDetails.TabIndex = 43
        Me.grpSwitchDetails.Text = "grpSwitchDetails"
        '
        'txtCurFundTo
        '
        Me.txtCurFundTo.Enabled = False
        Me.txtCurFundTo.Location = New System.Drawing.Point(433, 55)
        Me.txtCurFundTo.Name = "txtCurFundTo"
        Me.txtCurFundTo.Size = New System.Drawing.Size(39, 20)
        Me.txtCurFundTo.TabIndex = 40
        '
        'CalcEditUnitFrom
        '
        Me.CalcEditUnitFrom.Location = New System.Drawing.Point(160, 29)
        Me.CalcEditUnitFrom.Name = "CalcEditUnitFrom"
        Me.CalcEditUnitFrom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditUnitFrom.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditUnitFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitFrom.Properties.Mask.BeepOnError = True
        Me.CalcEditUnitFrom.Size = New System.Drawing.Size(150, 20)
        Me.CalcEditUnitFrom.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule2.ErrorText = "This value is not valid"
        ConditionValidationRule2.Value1 = 0R
        Me.dvpSW.SetValidationRule(Me.CalcEditUnitFrom, ConditionValidationRule2)
        '
        'txtCurFundFrom
        '
        Me.txtCurFundFrom.Enabled = False
        Me.txtCurFundFrom.Location = New System.Drawing.Point(115, 55)
        Me.txtCurFundFrom.Name = "txtCurFundFrom"
        Me.txtCurFundFrom.Size = New System.Drawing.Size(39, 20)
        Me.txtCurFundFrom.TabIndex = 39
        '
        'CalcEditAmountFrom
        '
        Me.CalcEditAmountFrom.Location = New System.Drawing.Point(160, 55)
        Me.CalcEditAmountFrom.Name = "CalcEditAmountFrom"
        Me.CalcEditAmountFrom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditAmountFrom.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditAmountFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditAmountFrom.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditAmountFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditAmountFrom.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditAmountFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditAmountFrom.Properties.Mask.EditMask = "n2"
        Me.CalcEditAmountFrom.Size = New System.Drawing.Size(150, 20)
        Me.CalcEditAmountFrom.TabIndex = 7
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule3.ErrorText = "This value is not valid"
        ConditionValidationRule3.Value1 = 0R
        Me.dvpSW.SetValidationRule(Me.CalcEditAmountFrom, ConditionValidationRule3)
        '
        'LblUnitFrom
        '
        Me.LblUnitFrom.AutoSize = True
        Me.LblUnitFrom.Location = New System.Drawing.Point(14, 32)
        Me.LblUnitFrom.Name = "LblUnitFrom"
        Me.LblUnitFrom.Size = New System.Drawing.Size(63, 13)
        Me.LblUnitFrom.TabIndex = 38
        Me.LblUnitFrom.Text = "LblUnitFrom"
        '
        'LblUnitTo
        '
        Me.LblUnitTo.AutoSize = True
        Me.LblUnitTo.Location = New System.Drawing.Point(349, 32)
        Me.LblUnitTo.Name = "LblUnitTo"
        Me.LblUnitTo.Size = New System.Drawing.Size(51, 13)
        Me.LblUnitTo.TabIndex = 37
        Me.LblUnitTo.Text = "LblUnitTo"
        '
        'CalcEditUnitTo
        '
        Me.CalcEditUnitTo.Location = New System.Drawing.Point(478, 29)
        Me.CalcEditUnitTo.Name = "CalcEditUnitTo"
        Me.CalcEditUnitTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditUnitTo.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditUnitTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitTo.Properties.Mask.BeepOnError = True
        Me.CalcEditUnitTo.Size = New System.Drawing.Size(150, 20)
        Me.CalcEditUnitTo.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule4.ErrorText = "This value is not valid"
        ConditionValidationRule4.Value1 = 0R
        Me.dvpSW.SetValidationRule(Me.CalcEditUnitTo, ConditionValidationRule4)
        '
        'LblAmountFrom
        '
        Me.LblAmountFrom.AutoSize = True
        Me.LblAmountFrom.Location = New System.Drawing.Point(14, 58)
        Me.LblAmountFrom.Name = "LblAmountFrom"
        Me.LblAmountFrom.Size = New System.Drawing.Size(81, 13)
        Me.LblAmountFrom.TabIndex = 36
        Me.LblAmountFrom.Text = "LblAmountFrom"
        '
        'CalcEditAmountTo
        '
        Me.CalcEditAmountTo.Location = New System.Drawing.Point(478, 55)
        Me.CalcEditAmountTo.Name = "CalcEditAmountTo"
        Me.CalcEditAmountTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditAmountTo.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditAmountTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditAmountTo.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditAmountTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditAmountTo.Properties.EditFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditAmountTo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditAmountTo.Properties.Mask.EditMask = "n2"
        Me.CalcEditAmountTo.Size = New System.Drawing.Size(150, 20)
        Me.CalcEditAmountTo.TabIndex = 9
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule5.ErrorText = "This value is not valid"
        ConditionValidationRule5.Value1 = 0R
        Me.dvpSW.SetValidationRule(Me.CalcEditAmountTo, ConditionValidationRule5)
        '
        'LblAmountTo
        '
        Me.LblAmountTo.AutoSize = True
        Me.LblAmountTo.Location = New System.Drawing.Point(349, 58)
        Me.LblAmountTo.Name = "LblAmountTo"
        Me.LblAmountTo.Size = New System.Drawing.Size(69, 13)
        Me.LblAmountTo.TabIndex = 35
        Me.LblAmountTo.Text = "LblAmountTo"
        '
        'cmbCurrPair
        '
        Me.cmbCurrPair.Location = New System.Drawing.Point(171, 147)
        Me.cmbCurrPair.Name = "cmbCurrPair"
        Me.cmbCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbCurrPair.Properties.DropDownRows = 8
        Me.cmbCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrPair.Properties.HotTrackItems = False
        Me.cmbCurrPair.Properties.NullText = ""
        Me.cmbCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrPair.Size = New System.Drawing.Size(150, 20)
        Me.cmbCurrPair.TabIndex = 4
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpSW.SetValidationRule(Me.cmbCurrPair, ConditionValidationRule6)
        '
        'cmbBaseFundCode
        '
        Me.cmbBaseFundCode.Location = New System.Drawing.Point(171, 71)
        Me.cmbBaseFundCode.Name = "cmbBaseFundCode"
        Me.cmbBaseFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBaseFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBaseFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBaseFundCode.Properties.DropDownRows = 8
        Me.cmbBaseFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBaseFundCode.Properties.HotTrackItems = False
        Me.cmbBaseFundCode.Properties.NullText = ""
        Me.cmbBaseFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBaseFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBaseFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBaseFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbBaseFundCode.TabIndex = 1
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpBaseFund.SetValidationRule(Me.cmbBaseFundCode, ConditionValidationRule7)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSW.SetValidationRule(Me.cmbBaseFundCode, ConditionValidationRule8)
        '
        'LblSwitchExRate
        '
        Me.LblSwitchExRate.AutoSize = True
        Me.LblSwitchExRate.Location = New System.Drawing.Point(26, 176)
        Me.LblSwitchExRate.Name = "LblSwitchExRate"
        Me.LblSwitchExRate.Size = New System.Drawing.Size(86, 13)
        Me.LblSwitchExRate.TabIndex = 42
        Me.LblSwitchExRate.Text = "LblSwitchExRate"
        '
        'LblBaseFundCode
        '
        Me.LblBaseFundCode.AutoSize = True
        Me.LblBaseFundCode.Location = New System.Drawing.Point(27, 74)
        Me.LblBaseFundCode.Name = "LblBaseFundCode"
        Me.LblBaseFundCode.Size = New System.Drawing.Size(92, 13)
        Me.LblBaseFundCode.TabIndex = 42
        Me.LblBaseFundCode.Text = "LblBaseFundCode"
        '
        'LblCurrencyPair
        '
        Me.LblCurrencyPair.AutoSize = True
        Me.LblCurrencyPair.Location = New System.Drawing.Point(26, 150)
        Me.LblCurrencyPair.Name = "LblCurrencyPair"
        Me.LblCurrencyPair.Size = New System.Drawing.Size(82, 13)
        Me.LblCurrencyPair.TabIndex = 41
        Me.LblCurrencyPair.Text = "LblCurrencyPair"
        '
        'DateEditValueDate
        '
        Me.DateEditValueDate.EditValue = Nothing
        Me.DateEditValueDate.Location = New System.Drawing.Point(172, 45)
        Me.DateEditValueDate.Name = "DateEditValueDate"
        Me.DateEditValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValueDate.Size = New System.Drawing.Size(150, 20)
        Me.DateEditValueDate.TabIndex = 0
        '
        'LblFundCodeFrom
        '
        Me.LblFundCodeFrom.AutoSize = True
        Me.LblFundCodeFrom.Location = New System.Drawing.Point(26, 98)
        Me.LblFundCodeFrom.Name = "LblFundCodeFrom"
        Me.LblFundCodeFrom.Size = New System.Drawing.Size(93, 13)
        Me.LblFundCodeFrom.TabIndex = 32
        Me.LblFundCodeFrom.Text = "LblFundCodeFrom"
        '
        'LblFundCodeTo
        '
        Me.LblFundCodeTo.AutoSize = True
        Me.LblFundCodeTo.Location = New System.Drawing.Point(27, 124)
        Me.LblFundCodeTo.Name = "LblFundCodeTo"
        Me.LblFundCodeTo.Size = New System.Drawing.Size(81, 13)
        Me.LblFundCodeTo.TabIndex = 21
        Me.LblFundCodeTo.Text = "LblFundCodeTo"
        '
        'LblValueDate
        '
        Me.LblValueDate.AutoSize = True
        Me.LblValueDate.Location = New System.Drawing.Point(26, 48)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(69, 13)
        Me.LblValueDate.TabIndex = 20
        Me.LblValueDate.Text = "LblValueDate"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnOk)
        Me.pFooter.Controls.Add(Me.btnClear)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 359)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(666, 65)
        Me.pFooter.TabIndex = 67
        '
        'BtnOk
        '
        Me.BtnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnOk.ImageOptions.Image = CType(resources.GetObject("BtnOk.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOk.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnOk.Location = New System.Drawing.Point(464, 2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 61)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.Text = "BtnOk"
        '
        'dvpSW
        '
        '
        'dvpBaseFund
        '
        '
        'btnClear
        '
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(564, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 61)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "btnClear"
        '
        'FormUnitPricingClassFundSwitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 424)
        Me.Controls.Add(Me.grpUPTDetails)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.pFooter)
        Me.Name = "FormUnitPricingClassFundSwitch"
        Me.Text = "FormUnitPricingClassFundSwitch"
        CType(Me.cmbFundCodeFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCodeTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUPTDetails.ResumeLayout(False)
        Me.grpUPTDetails.PerformLayout()
        CType(Me.calcSwitchExRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSwitchDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSwitchDetails.ResumeLayout(False)
        Me.grpSwitchDetails.PerformLayout()
        CType(Me.txtCurFundTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurFundFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditAmountFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditAmountTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaseFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.dvpSW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBaseFund, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents grpUPTDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CalcEditAmountFrom As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditUnitFrom As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cmbFundCodeTo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DateEditValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblFundCodeTo As System.Windows.Forms.Label
    Friend WithEvents LblValueDate As System.Windows.Forms.Label
    Friend WithEvents cmbFundCodeFrom As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCodeFrom As System.Windows.Forms.Label
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSW As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CalcEditAmountTo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditUnitTo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblUnitFrom As Label
    Friend WithEvents LblUnitTo As Label
    Friend WithEvents LblAmountFrom As Label
    Friend WithEvents LblAmountTo As Label
    Friend WithEvents txtCurFundTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCurFundFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpSwitchDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbBaseFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblBaseFundCode As Label
    Friend WithEvents dvpBaseFund As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblCurrencyPair As Label
    Friend WithEvents LblSwitchExRate As Label
    Friend WithEvents cmbCurrPair As FendarenControls.FendarenLookUpEdit
    Friend WithEvents calcSwitchExRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
End Class
