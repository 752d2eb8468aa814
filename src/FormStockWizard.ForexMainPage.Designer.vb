Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule24 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule25 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule26 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule27 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule28 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule29 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule30 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule31 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule32 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule33 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule34 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule35 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule36 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule37 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule38 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule39 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule40 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gcFrxMain.Controls.Add(Me.lblFrxStockName)
        Me.gcFrxMain.Controls.Add(Me.lblFrxStockCode)
        Me.gcFrxMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFrxMain.Location = New System.Drawing.Point(0, 0)
        Me.gcFrxMain.Margin = New System.Windows.Forms.Padding(4)
        Me.gcFrxMain.Name = "gcFrxMain"
        Me.gcFrxMain.Size = New System.Drawing.Size(925, 543)
        Me.gcFrxMain.TabIndex = 1
        Me.gcFrxMain.Text = "gcFrxMain"
        '
        'cmbFrxCommAssetClass
        '
        Me.cmbFrxCommAssetClass.Location = New System.Drawing.Point(229, 364)
        Me.cmbFrxCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxCommAssetClass.Name = "cmbFrxCommAssetClass"
        Me.cmbFrxCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFrxCommAssetClass.Properties.DropDownRows = 8
        Me.cmbFrxCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxCommAssetClass.Properties.HotTrackItems = False
        Me.cmbFrxCommAssetClass.Properties.NullText = ""
        Me.cmbFrxCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxCommAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbFrxCommAssetClass.TabIndex = 14
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxCommAssetClass, ConditionValidationRule21)
        '
        'lblFrxCommAssetClass
        '
        Me.lblFrxCommAssetClass.Location = New System.Drawing.Point(63, 367)
        Me.lblFrxCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxCommAssetClass.Name = "lblFrxCommAssetClass"
        Me.lblFrxCommAssetClass.Size = New System.Drawing.Size(129, 16)
        Me.lblFrxCommAssetClass.TabIndex = 1023
        Me.lblFrxCommAssetClass.Text = "lblFrxCommAssetClass"
        '
        'cmbFrxValMethod
        '
        Me.cmbFrxValMethod.Location = New System.Drawing.Point(695, 206)
        Me.cmbFrxValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxValMethod.Name = "cmbFrxValMethod"
        Me.cmbFrxValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxValMethod.Properties.DropDownRows = 8
        Me.cmbFrxValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxValMethod.Properties.HotTrackItems = False
        Me.cmbFrxValMethod.Properties.NullText = ""
        Me.cmbFrxValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxValMethod.Size = New System.Drawing.Size(175, 22)
        Me.cmbFrxValMethod.TabIndex = 19
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxValMethod, ConditionValidationRule22)
        '
        'lblFrxValMethod
        '
        Me.lblFrxValMethod.Location = New System.Drawing.Point(532, 207)
        Me.lblFrxValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblFrxValMethod.Name = "lblFrxValMethod"
        Me.lblFrxValMethod.Size = New System.Drawing.Size(91, 16)
        Me.lblFrxValMethod.TabIndex = 1022
        Me.lblFrxValMethod.Text = "lblFrxValMethod"
        '
        'lblFrxComplianceAssetClass
        '
        Me.lblFrxComplianceAssetClass.Location = New System.Drawing.Point(63, 336)
        Me.lblFrxComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxComplianceAssetClass.Name = "lblFrxComplianceAssetClass"
        Me.lblFrxComplianceAssetClass.Size = New System.Drawing.Size(158, 16)
        Me.lblFrxComplianceAssetClass.TabIndex = 1021
        Me.lblFrxComplianceAssetClass.Text = "lblFrxComplianceAssetClass"
        '
        'cmbFrxComplianceAssetClass
        '
        Me.cmbFrxComplianceAssetClass.Location = New System.Drawing.Point(229, 332)
        Me.cmbFrxComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxComplianceAssetClass.Name = "cmbFrxComplianceAssetClass"
        Me.cmbFrxComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxComplianceAssetClass.Properties.DropDownRows = 8
        Me.cmbFrxComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxComplianceAssetClass.Properties.HotTrackItems = False
        Me.cmbFrxComplianceAssetClass.Properties.NullText = ""
        Me.cmbFrxComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbFrxComplianceAssetClass.TabIndex = 13
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxComplianceAssetClass, ConditionValidationRule23)
        '
        'cmbFrxStockCycle
        '
        Me.cmbFrxStockCycle.Location = New System.Drawing.Point(695, 396)
        Me.cmbFrxStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxStockCycle.Name = "cmbFrxStockCycle"
        Me.cmbFrxStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFrxStockCycle.Properties.DropDownRows = 8
        Me.cmbFrxStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxStockCycle.Properties.HotTrackItems = False
        Me.cmbFrxStockCycle.Properties.NullText = ""
        Me.cmbFrxStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxStockCycle.Size = New System.Drawing.Size(146, 22)
        Me.cmbFrxStockCycle.TabIndex = 25
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxStockCycle, ConditionValidationRule24)
        '
        'lblFrxCPCode
        '
        Me.lblFrxCPCode.Location = New System.Drawing.Point(63, 176)
        Me.lblFrxCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxCPCode.Name = "lblFrxCPCode"
        Me.lblFrxCPCode.Size = New System.Drawing.Size(75, 16)
        Me.lblFrxCPCode.TabIndex = 1019
        Me.lblFrxCPCode.Text = "lblFrxCPCode"
        '
        'txtFrxCPCode
        '
        Me.txtFrxCPCode.Location = New System.Drawing.Point(229, 172)
        Me.txtFrxCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFrxCPCode.Name = "txtFrxCPCode"
        Me.txtFrxCPCode.Properties.MaxLength = 15
        Me.txtFrxCPCode.Properties.ReadOnly = True
        Me.txtFrxCPCode.Size = New System.Drawing.Size(175, 22)
        Me.txtFrxCPCode.TabIndex = 8
        ConditionValidationRule25.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule25.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.txtFrxCPCode, ConditionValidationRule25)
        '
        'txtFrxCshCP
        '
        Me.txtFrxCshCP.Location = New System.Drawing.Point(505, 42)
        Me.txtFrxCshCP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFrxCshCP.Name = "txtFrxCshCP"
        Me.txtFrxCshCP.Properties.MaxLength = 15
        Me.txtFrxCshCP.Properties.ReadOnly = True
        Me.txtFrxCshCP.Size = New System.Drawing.Size(153, 22)
        Me.txtFrxCshCP.TabIndex = 4
        ConditionValidationRule26.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule26.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.txtFrxCshCP, ConditionValidationRule26)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(485, 48)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl3.TabIndex = 1017
        Me.LabelControl3.Text = "*"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(397, 48)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl2.TabIndex = 1016
        Me.LabelControl2.Text = "*"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(303, 49)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl1.TabIndex = 1015
        Me.LabelControl1.Text = "*"
        '
        'txtFrxWithHoldingTax
        '
        Me.txtFrxWithHoldingTax.Location = New System.Drawing.Point(695, 460)
        Me.txtFrxWithHoldingTax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFrxWithHoldingTax.Name = "txtFrxWithHoldingTax"
        Me.txtFrxWithHoldingTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFrxWithHoldingTax.Properties.Appearance.Options.UseBackColor = True
        Me.txtFrxWithHoldingTax.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtFrxWithHoldingTax.Size = New System.Drawing.Size(146, 22)
        Me.txtFrxWithHoldingTax.TabIndex = 27
        ConditionValidationRule27.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule27.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.txtFrxWithHoldingTax, ConditionValidationRule27)
        '
        'lblFrxDecla
        '
        Me.lblFrxDecla.Location = New System.Drawing.Point(532, 272)
        Me.lblFrxDecla.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxDecla.Name = "lblFrxDecla"
        Me.lblFrxDecla.Size = New System.Drawing.Size(62, 16)
        Me.lblFrxDecla.TabIndex = 1013
        Me.lblFrxDecla.Text = "lblFrxDecla"
        '
        'cmbFrxDecla
        '
        Me.cmbFrxDecla.Location = New System.Drawing.Point(695, 268)
        Me.cmbFrxDecla.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxDecla.Name = "cmbFrxDecla"
        Me.cmbFrxDecla.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxDecla.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxDecla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFrxDecla.Size = New System.Drawing.Size(146, 22)
        Me.cmbFrxDecla.TabIndex = 21
        '
        'lblFrxIDSource
        '
        Me.lblFrxIDSource.Location = New System.Drawing.Point(532, 176)
        Me.lblFrxIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxIDSource.Name = "lblFrxIDSource"
        Me.lblFrxIDSource.Size = New System.Drawing.Size(83, 16)
        Me.lblFrxIDSource.TabIndex = 1011
        Me.lblFrxIDSource.Text = "lblFrxIDSource"
        '
        'cmbFrxIDSource
        '
        Me.cmbFrxIDSource.Location = New System.Drawing.Point(695, 172)
        Me.cmbFrxIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxIDSource.Name = "cmbFrxIDSource"
        Me.cmbFrxIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxIDSource.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFrxIDSource.Properties.DropDownRows = 8
        Me.cmbFrxIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxIDSource.Properties.HotTrackItems = False
        Me.cmbFrxIDSource.Properties.NullText = ""
        Me.cmbFrxIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxIDSource.Size = New System.Drawing.Size(175, 22)
        Me.cmbFrxIDSource.TabIndex = 18
        ConditionValidationRule28.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule28.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxIDSource, ConditionValidationRule28)
        '
        'lblFrxWithHoldingTax
        '
        Me.lblFrxWithHoldingTax.Location = New System.Drawing.Point(532, 464)
        Me.lblFrxWithHoldingTax.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxWithHoldingTax.Name = "lblFrxWithHoldingTax"
        Me.lblFrxWithHoldingTax.Size = New System.Drawing.Size(121, 16)
        Me.lblFrxWithHoldingTax.TabIndex = 1009
        Me.lblFrxWithHoldingTax.Text = "lblFrxWithHoldingTax"
        '
        'calcFrxRebateRate
        '
        Me.calcFrxRebateRate.Location = New System.Drawing.Point(229, 460)
        Me.calcFrxRebateRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calcFrxRebateRate.Name = "calcFrxRebateRate"
        Me.calcFrxRebateRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFrxRebateRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcFrxRebateRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFrxRebateRate.Size = New System.Drawing.Size(175, 22)
        Me.calcFrxRebateRate.TabIndex = 17
        ConditionValidationRule29.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule29.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.calcFrxRebateRate, ConditionValidationRule29)
        '
        'lblFrxRebateRate
        '
        Me.lblFrxRebateRate.Location = New System.Drawing.Point(63, 464)
        Me.lblFrxRebateRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxRebateRate.Name = "lblFrxRebateRate"
        Me.lblFrxRebateRate.Size = New System.Drawing.Size(97, 16)
        Me.lblFrxRebateRate.TabIndex = 1007
        Me.lblFrxRebateRate.Text = "lblFrxRebateRate"
        '
        'cmbFrxRebatableFlag
        '
        Me.cmbFrxRebatableFlag.Location = New System.Drawing.Point(229, 428)
        Me.cmbFrxRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxRebatableFlag.Name = "cmbFrxRebatableFlag"
        Me.cmbFrxRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFrxRebatableFlag.Size = New System.Drawing.Size(146, 22)
        Me.cmbFrxRebatableFlag.TabIndex = 16
        ConditionValidationRule30.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule30.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxRebatableFlag, ConditionValidationRule30)
        '
        'lblFrxRebateFlag
        '
        Me.lblFrxRebateFlag.Location = New System.Drawing.Point(63, 432)
        Me.lblFrxRebateFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxRebateFlag.Name = "lblFrxRebateFlag"
        Me.lblFrxRebateFlag.Size = New System.Drawing.Size(95, 16)
        Me.lblFrxRebateFlag.TabIndex = 1006
        Me.lblFrxRebateFlag.Text = "lblFrxRebateFlag"
        '
        'cmbFrxCountryID
        '
        Me.cmbFrxCountryID.Location = New System.Drawing.Point(229, 396)
        Me.cmbFrxCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxCountryID.Name = "cmbFrxCountryID"
        Me.cmbFrxCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxCountryID.Properties.DropDownRows = 8
        Me.cmbFrxCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxCountryID.Properties.HotTrackItems = False
        Me.cmbFrxCountryID.Properties.NullText = ""
        Me.cmbFrxCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxCountryID.Size = New System.Drawing.Size(175, 22)
        Me.cmbFrxCountryID.TabIndex = 15
        ConditionValidationRule31.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule31.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxCountryID, ConditionValidationRule31)
        '
        'cmbFrxAssetClass
        '
        Me.cmbFrxAssetClass.Location = New System.Drawing.Point(229, 300)
        Me.cmbFrxAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxAssetClass.Name = "cmbFrxAssetClass"
        Me.cmbFrxAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxAssetClass.Properties.DropDownRows = 8
        Me.cmbFrxAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxAssetClass.Properties.HotTrackItems = False
        Me.cmbFrxAssetClass.Properties.NullText = ""
        Me.cmbFrxAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbFrxAssetClass.TabIndex = 12
        ConditionValidationRule32.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule32.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxAssetClass, ConditionValidationRule32)
        '
        'cmbFrxAccType
        '
        Me.cmbFrxAccType.Location = New System.Drawing.Point(229, 268)
        Me.cmbFrxAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxAccType.Name = "cmbFrxAccType"
        Me.cmbFrxAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxAccType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxAccType.Properties.DropDownRows = 8
        Me.cmbFrxAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxAccType.Properties.HotTrackItems = False
        Me.cmbFrxAccType.Properties.NullText = ""
        Me.cmbFrxAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxAccType.Size = New System.Drawing.Size(175, 22)
        Me.cmbFrxAccType.TabIndex = 11
        ConditionValidationRule33.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule33.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxAccType, ConditionValidationRule33)
        '
        'cmbFrxCshCP
        '
        Me.cmbFrxCshCP.Location = New System.Drawing.Point(229, 140)
        Me.cmbFrxCshCP.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxCshCP.Name = "cmbFrxCshCP"
        Me.cmbFrxCshCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxCshCP.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxCshCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxCshCP.Properties.DropDownRows = 8
        Me.cmbFrxCshCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxCshCP.Properties.HotTrackItems = False
        Me.cmbFrxCshCP.Properties.NullText = ""
        Me.cmbFrxCshCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxCshCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxCshCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxCshCP.Size = New System.Drawing.Size(173, 22)
        Me.cmbFrxCshCP.TabIndex = 7
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule34.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxCshCP, ConditionValidationRule34)
        '
        'cmbFrxCurr1
        '
        Me.cmbFrxCurr1.Location = New System.Drawing.Point(229, 76)
        Me.cmbFrxCurr1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxCurr1.Name = "cmbFrxCurr1"
        Me.cmbFrxCurr1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxCurr1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxCurr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxCurr1.Properties.DropDownRows = 8
        Me.cmbFrxCurr1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxCurr1.Properties.HotTrackItems = False
        Me.cmbFrxCurr1.Properties.NullText = ""
        Me.cmbFrxCurr1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxCurr1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxCurr1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxCurr1.Size = New System.Drawing.Size(173, 22)
        Me.cmbFrxCurr1.TabIndex = 5
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule35.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxCurr1, ConditionValidationRule35)
        '
        'cmbFrxCurr2
        '
        Me.cmbFrxCurr2.Location = New System.Drawing.Point(229, 108)
        Me.cmbFrxCurr2.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxCurr2.Name = "cmbFrxCurr2"
        Me.cmbFrxCurr2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxCurr2.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxCurr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbFrxCurr2.Properties.DropDownRows = 8
        Me.cmbFrxCurr2.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFrxCurr2.Properties.HotTrackItems = False
        Me.cmbFrxCurr2.Properties.NullText = ""
        Me.cmbFrxCurr2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFrxCurr2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFrxCurr2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFrxCurr2.Size = New System.Drawing.Size(173, 22)
        Me.cmbFrxCurr2.TabIndex = 6
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxCurr2, ConditionValidationRule36)
        '
        'cmbFrxListedTrade
        '
        Me.cmbFrxListedTrade.Location = New System.Drawing.Point(695, 428)
        Me.cmbFrxListedTrade.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxListedTrade.Name = "cmbFrxListedTrade"
        Me.cmbFrxListedTrade.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxListedTrade.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxListedTrade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFrxListedTrade.Size = New System.Drawing.Size(146, 22)
        Me.cmbFrxListedTrade.TabIndex = 26
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxListedTrade, ConditionValidationRule37)
        '
        'lblFrxListed
        '
        Me.lblFrxListed.Location = New System.Drawing.Point(532, 432)
        Me.lblFrxListed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxListed.Name = "lblFrxListed"
        Me.lblFrxListed.Size = New System.Drawing.Size(64, 16)
        Me.lblFrxListed.TabIndex = 1003
        Me.lblFrxListed.Text = "lblFrxListed"
        '
        'cmbFrxBasis
        '
        Me.cmbFrxBasis.Location = New System.Drawing.Point(695, 364)
        Me.cmbFrxBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxBasis.Name = "cmbFrxBasis"
        Me.cmbFrxBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFrxBasis.Properties.Items.AddRange(New Object() {"365", "360"})
        Me.cmbFrxBasis.Size = New System.Drawing.Size(146, 22)
        Me.cmbFrxBasis.TabIndex = 24
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxBasis, ConditionValidationRule38)
        '
        'cmbFrxFBank
        '
        Me.cmbFrxFBank.Location = New System.Drawing.Point(695, 332)
        Me.cmbFrxFBank.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxFBank.Name = "cmbFrxFBank"
        Me.cmbFrxFBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxFBank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxFBank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFrxFBank.Size = New System.Drawing.Size(146, 22)
        Me.cmbFrxFBank.TabIndex = 23
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxFBank, ConditionValidationRule39)
        '
        'cmbFrxIslamic
        '
        Me.cmbFrxIslamic.Location = New System.Drawing.Point(695, 300)
        Me.cmbFrxIslamic.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFrxIslamic.Name = "cmbFrxIslamic"
        Me.cmbFrxIslamic.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFrxIslamic.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFrxIslamic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFrxIslamic.Size = New System.Drawing.Size(146, 22)
        Me.cmbFrxIslamic.TabIndex = 22
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.dvpFrx.SetValidationRule(Me.cmbFrxIslamic, ConditionValidationRule40)
        '
        'lblFrxISINCode
        '
        Me.lblFrxISINCode.Location = New System.Drawing.Point(532, 240)
        Me.lblFrxISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxISINCode.Name = "lblFrxISINCode"
        Me.lblFrxISINCode.Size = New System.Drawing.Size(84, 16)
        Me.lblFrxISINCode.TabIndex = 36
        Me.lblFrxISINCode.Text = "lblFrxISINCode"
        '
        'txtFrxISINCode
        '
        Me.txtFrxISINCode.Location = New System.Drawing.Point(695, 236)
        Me.txtFrxISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFrxISINCode.Name = "txtFrxISINCode"
        Me.txtFrxISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFrxISINCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtFrxISINCode.Size = New System.Drawing.Size(146, 22)
        Me.txtFrxISINCode.TabIndex = 20
        '
        'lblFrxStockCycle
        '
        Me.lblFrxStockCycle.Location = New System.Drawing.Point(532, 400)
        Me.lblFrxStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxStockCycle.Name = "lblFrxStockCycle"
        Me.lblFrxStockCycle.Size = New System.Drawing.Size(92, 16)
        Me.lblFrxStockCycle.TabIndex = 32
        Me.lblFrxStockCycle.Text = "lblFrxStockCycle"
        '
        'lblFrxBasis
        '
        Me.lblFrxBasis.Location = New System.Drawing.Point(532, 368)
        Me.lblFrxBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxBasis.Name = "lblFrxBasis"
        Me.lblFrxBasis.Size = New System.Drawing.Size(60, 16)
        Me.lblFrxBasis.TabIndex = 30
        Me.lblFrxBasis.Text = "lblFrxBasis"
        '
        'lblFrxForBank
        '
        Me.lblFrxForBank.Location = New System.Drawing.Point(532, 336)
        Me.lblFrxForBank.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxForBank.Name = "lblFrxForBank"
        Me.lblFrxForBank.Size = New System.Drawing.Size(78, 16)
        Me.lblFrxForBank.TabIndex = 28
        Me.lblFrxForBank.Text = "lblFrxForBank"
        '
        'lblFrxIslamic
        '
        Me.lblFrxIslamic.Location = New System.Drawing.Point(532, 304)
        Me.lblFrxIslamic.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxIslamic.Name = "lblFrxIslamic"
        Me.lblFrxIslamic.Size = New System.Drawing.Size(71, 16)
        Me.lblFrxIslamic.TabIndex = 26
        Me.lblFrxIslamic.Text = "lblFrxIslamic"
        '
        'lblFrxCountryID
        '
        Me.lblFrxCountryID.Location = New System.Drawing.Point(63, 400)
        Me.lblFrxCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxCountryID.Name = "lblFrxCountryID"
        Me.lblFrxCountryID.Size = New System.Drawing.Size(87, 16)
        Me.lblFrxCountryID.TabIndex = 24
        Me.lblFrxCountryID.Text = "lblFrxCountryID"
        '
        'lblFrxAssetClass
        '
        Me.lblFrxAssetClass.Location = New System.Drawing.Point(63, 304)
        Me.lblFrxAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxAssetClass.Name = "lblFrxAssetClass"
        Me.lblFrxAssetClass.Size = New System.Drawing.Size(92, 16)
        Me.lblFrxAssetClass.TabIndex = 22
        Me.lblFrxAssetClass.Text = "lblFrxAssetClass"
        '
        'lblFrxAccType
        '
        Me.lblFrxAccType.Location = New System.Drawing.Point(63, 272)
        Me.lblFrxAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrxAccType.Name = "lblFrxAccType"
        Me.lblFrxAccType.Size = New System.Drawing.Size(79, 16)
        Me.lblFrxAccType.TabIndex = 20
        Me.lblFrxAccType.Text = "lblFrxAccType"
        '
        'lblFrxCurr2
        '
        Me.lblFrxCurr2.Location = New System.Drawing.Point(63, 108)
        Me.lblFrxCurr2.Margin = New System.Windows.Forms.Padding(4)
    End Sub

End Class
