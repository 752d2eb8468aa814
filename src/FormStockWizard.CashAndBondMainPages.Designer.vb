Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim ValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        '
        'CmbCshIDSource
        '
        CmbCshIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbCshIDSource.Properties.DropDownRows = 8
        CmbCshIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCshIDSource.Properties.HotTrackItems = False
        CmbCshIDSource.Properties.NullText = ""
        CmbCshIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbCshIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCshIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCshIDSource.Size = New System.Drawing.Size(175, 22)
        CmbCshIDSource.TabIndex = 15
        ValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshIDSource, ValidationRule1)
        '
        'lblCashWithHoldingTax
        '
        lblCashWithHoldingTax.Location = New System.Drawing.Point(503, 411)
        lblCashWithHoldingTax.Margin = New System.Windows.Forms.Padding(4)
        lblCashWithHoldingTax.Name = "lblCashWithHoldingTax"
        lblCashWithHoldingTax.Size = New System.Drawing.Size(131, 16)
        lblCashWithHoldingTax.TabIndex = 1009
        lblCashWithHoldingTax.Text = "lblCashWithHoldingTax"
        '
        'calCshRebatableRate
        '
        calCshRebatableRate.Location = New System.Drawing.Point(266, 442)
        calCshRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        calCshRebatableRate.Name = "calCshRebatableRate"
        calCshRebatableRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        calCshRebatableRate.Properties.Appearance.Options.UseBackColor = True
        calCshRebatableRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calCshRebatableRate.Size = New System.Drawing.Size(175, 22)
        calCshRebatableRate.TabIndex = 14
        ValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(calCshRebatableRate, ValidationRule2)
        '
        'lblCashRebateRate
        '
        lblCashRebateRate.Location = New System.Drawing.Point(92, 446)
        lblCashRebateRate.Margin = New System.Windows.Forms.Padding(4)
        lblCashRebateRate.Name = "lblCashRebateRate"
        lblCashRebateRate.Size = New System.Drawing.Size(107, 16)
        lblCashRebateRate.TabIndex = 1007
        lblCashRebateRate.Text = "lblCashRebateRate"
        '
        'CmbCshRebatableFlag
        '
        CmbCshRebatableFlag.Location = New System.Drawing.Point(266, 410)
        CmbCshRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        CmbCshRebatableFlag.Name = "CmbCshRebatableFlag"
        CmbCshRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        CmbCshRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbCshRebatableFlag.Size = New System.Drawing.Size(146, 22)
        CmbCshRebatableFlag.TabIndex = 13
        ValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshRebatableFlag, ValidationRule3)
        '
        'lblCashRebateFlag
        '
        lblCashRebateFlag.Location = New System.Drawing.Point(92, 414)
        lblCashRebateFlag.Margin = New System.Windows.Forms.Padding(4)
        lblCashRebateFlag.Name = "lblCashRebateFlag"
        lblCashRebateFlag.Size = New System.Drawing.Size(105, 16)
        lblCashRebateFlag.TabIndex = 1006
        lblCashRebateFlag.Text = "lblCashRebateFlag"
        '
        'CmbCshCountryID
        '
        CmbCshCountryID.Location = New System.Drawing.Point(668, 183)
        CmbCshCountryID.Margin = New System.Windows.Forms.Padding(4)
        CmbCshCountryID.Name = "CmbCshCountryID"
        CmbCshCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshCountryID.Properties.Appearance.Options.UseBackColor = True
        CmbCshCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbCshCountryID.Properties.DropDownRows = 8
        CmbCshCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCshCountryID.Properties.HotTrackItems = False
        CmbCshCountryID.Properties.NullText = ""
        CmbCshCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbCshCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCshCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCshCountryID.Size = New System.Drawing.Size(146, 22)
        CmbCshCountryID.TabIndex = 17
        ValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshCountryID, ValidationRule4)
        '
        'CmbCshAssetClass
        '
        CmbCshAssetClass.Location = New System.Drawing.Point(266, 277)
        CmbCshAssetClass.Margin = New System.Windows.Forms.Padding(4)
        CmbCshAssetClass.Name = "CmbCshAssetClass"
        CmbCshAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshAssetClass.Properties.Appearance.Options.UseBackColor = True
        CmbCshAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbCshAssetClass.Properties.DropDownRows = 8
        CmbCshAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCshAssetClass.Properties.HotTrackItems = False
        CmbCshAssetClass.Properties.NullText = ""
        CmbCshAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbCshAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCshAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCshAssetClass.Size = New System.Drawing.Size(175, 22)
        CmbCshAssetClass.TabIndex = 9
        ValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshAssetClass, ValidationRule5)
        '
        'CmbCshAccType
        '
        CmbCshAccType.Location = New System.Drawing.Point(266, 245)
        CmbCshAccType.Margin = New System.Windows.Forms.Padding(4)
        CmbCshAccType.Name = "CmbCshAccType"
        CmbCshAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshAccType.Properties.Appearance.Options.UseBackColor = True
        CmbCshAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbCshAccType.Properties.DropDownRows = 8
        CmbCshAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCshAccType.Properties.HotTrackItems = False
        CmbCshAccType.Properties.NullText = ""
        CmbCshAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbCshAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCshAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCshAccType.Size = New System.Drawing.Size(175, 22)
        CmbCshAccType.TabIndex = 8
        ValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshAccType, ValidationRule6)
        '
        'CmbCshCP
        '
        CmbCshCP.Location = New System.Drawing.Point(513, 53)
        CmbCshCP.Margin = New System.Windows.Forms.Padding(4)
        CmbCshCP.Name = "CmbCshCP"
        CmbCshCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshCP.Properties.Appearance.Options.UseBackColor = True
        CmbCshCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbCshCP.Properties.DropDownRows = 8
        CmbCshCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCshCP.Properties.HotTrackItems = False
        CmbCshCP.Properties.NullText = ""
        CmbCshCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbCshCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCshCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCshCP.Size = New System.Drawing.Size(146, 22)
        CmbCshCP.TabIndex = 2
        '
        'CmbCshCurCode
        '
        CmbCshCurCode.Location = New System.Drawing.Point(390, 53)
        CmbCshCurCode.Margin = New System.Windows.Forms.Padding(4)
        CmbCshCurCode.Name = "CmbCshCurCode"
        CmbCshCurCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshCurCode.Properties.Appearance.Options.UseBackColor = True
        CmbCshCurCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbCshCurCode.Properties.DropDownRows = 8
        CmbCshCurCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCshCurCode.Properties.HotTrackItems = False
        CmbCshCurCode.Properties.NullText = ""
        CmbCshCurCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbCshCurCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCshCurCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCshCurCode.Size = New System.Drawing.Size(117, 22)
        CmbCshCurCode.TabIndex = 1
        ValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule7.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshCurCode, ValidationRule7)
        '
        'CmbCshType
        '
        CmbCshType.Location = New System.Drawing.Point(266, 53)
        CmbCshType.Margin = New System.Windows.Forms.Padding(4)
        CmbCshType.Name = "CmbCshType"
        CmbCshType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshType.Properties.Appearance.Options.UseBackColor = True
        CmbCshType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbCshType.Properties.DropDownRows = 8
        CmbCshType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCshType.Properties.HotTrackItems = False
        CmbCshType.Properties.NullText = ""
        CmbCshType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbCshType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCshType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCshType.Size = New System.Drawing.Size(117, 22)
        CmbCshType.TabIndex = 0
        ValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule8.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshType, ValidationRule8)
        '
        'CmbCshListedTrade
        '
        CmbCshListedTrade.Location = New System.Drawing.Point(668, 375)
        CmbCshListedTrade.Margin = New System.Windows.Forms.Padding(4)
        CmbCshListedTrade.Name = "CmbCshListedTrade"
        CmbCshListedTrade.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshListedTrade.Properties.Appearance.Options.UseBackColor = True
        CmbCshListedTrade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbCshListedTrade.Size = New System.Drawing.Size(146, 22)
        CmbCshListedTrade.TabIndex = 23
        ValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule9.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshListedTrade, ValidationRule9)
        '
        'lblCashListed
        '
        lblCashListed.Location = New System.Drawing.Point(503, 379)
        lblCashListed.Margin = New System.Windows.Forms.Padding(4)
        lblCashListed.Name = "lblCashListed"
        lblCashListed.Size = New System.Drawing.Size(74, 16)
        lblCashListed.TabIndex = 1003
        lblCashListed.Text = "lblCashListed"
        '
        'CmbCshBasis
        '
        CmbCshBasis.Location = New System.Drawing.Point(668, 311)
        CmbCshBasis.Margin = New System.Windows.Forms.Padding(4)
        CmbCshBasis.Name = "CmbCshBasis"
        CmbCshBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshBasis.Properties.Appearance.Options.UseBackColor = True
        CmbCshBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbCshBasis.Properties.Items.AddRange(New Object() {"365", "360"})
        CmbCshBasis.Size = New System.Drawing.Size(146, 22)
        CmbCshBasis.TabIndex = 21
        ValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule10.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshBasis, ValidationRule10)
        '
        'CmbCshFBank
        '
        CmbCshFBank.Location = New System.Drawing.Point(668, 279)
        CmbCshFBank.Margin = New System.Windows.Forms.Padding(4)
        CmbCshFBank.Name = "CmbCshFBank"
        CmbCshFBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshFBank.Properties.Appearance.Options.UseBackColor = True
        CmbCshFBank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbCshFBank.Size = New System.Drawing.Size(146, 22)
        CmbCshFBank.TabIndex = 20
        ValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule11.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshFBank, ValidationRule11)
        '
        'CmbCshIslamic
        '
        CmbCshIslamic.Location = New System.Drawing.Point(668, 247)
        CmbCshIslamic.Margin = New System.Windows.Forms.Padding(4)
        CmbCshIslamic.Name = "CmbCshIslamic"
        CmbCshIslamic.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCshIslamic.Properties.Appearance.Options.UseBackColor = True
        CmbCshIslamic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbCshIslamic.Size = New System.Drawing.Size(146, 22)
        CmbCshIslamic.TabIndex = 19
        ValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule12.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(CmbCshIslamic, ValidationRule12)
        '
        'lblCashISINCode
        '
        lblCashISINCode.Location = New System.Drawing.Point(92, 382)
        lblCashISINCode.Margin = New System.Windows.Forms.Padding(4)
        lblCashISINCode.Name = "lblCashISINCode"
        lblCashISINCode.Size = New System.Drawing.Size(94, 16)
        lblCashISINCode.TabIndex = 36
        lblCashISINCode.Text = "lblCashISINCode"
        '
        'txtCshISINCode
        '
        txtCshISINCode.Location = New System.Drawing.Point(266, 378)
        txtCshISINCode.Margin = New System.Windows.Forms.Padding(4)
        txtCshISINCode.Name = "txtCshISINCode"
        txtCshISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtCshISINCode.Properties.Appearance.Options.UseBackColor = True
        txtCshISINCode.Size = New System.Drawing.Size(175, 22)
        txtCshISINCode.TabIndex = 12
        '
        'lblCashStockCycle
        '
        lblCashStockCycle.Location = New System.Drawing.Point(503, 347)
        lblCashStockCycle.Margin = New System.Windows.Forms.Padding(4)
        lblCashStockCycle.Name = "lblCashStockCycle"
        lblCashStockCycle.Size = New System.Drawing.Size(102, 16)
        lblCashStockCycle.TabIndex = 32
        lblCashStockCycle.Text = "lblCashStockCycle"
        '
        'lblCashBasis
        '
        lblCashBasis.Location = New System.Drawing.Point(503, 315)
        lblCashBasis.Margin = New System.Windows.Forms.Padding(4)
        lblCashBasis.Name = "lblCashBasis"
        lblCashBasis.Size = New System.Drawing.Size(70, 16)
        lblCashBasis.TabIndex = 30
        lblCashBasis.Text = "lblCashBasis"
        '
        'lblCashForBank
        '
        lblCashForBank.Location = New System.Drawing.Point(503, 283)
        lblCashForBank.Margin = New System.Windows.Forms.Padding(4)
        lblCashForBank.Name = "lblCashForBank"
        lblCashForBank.Size = New System.Drawing.Size(88, 16)
        lblCashForBank.TabIndex = 28
        lblCashForBank.Text = "lblCashForBank"
        '
        'lblCashIslamic
        '
        lblCashIslamic.Location = New System.Drawing.Point(503, 251)
        lblCashIslamic.Margin = New System.Windows.Forms.Padding(4)
        lblCashIslamic.Name = "lblCashIslamic"
        lblCashIslamic.Size = New System.Drawing.Size(81, 16)
        lblCashIslamic.TabIndex = 26
        lblCashIslamic.Text = "lblCashIslamic"
        '
        'lblCashCountryID
        '
        lblCashCountryID.Location = New System.Drawing.Point(503, 187)
        lblCashCountryID.Margin = New System.Windows.Forms.Padding(4)
        lblCashCountryID.Name = "lblCashCountryID"
        lblCashCountryID.Size = New System.Drawing.Size(97, 16)
        lblCashCountryID.TabIndex = 24
        lblCashCountryID.Text = "lblCashCountryID"
        '
        'lblCashAssetClass
        '
        lblCashAssetClass.Location = New System.Drawing.Point(92, 281)
        lblCashAssetClass.Margin = New System.Windows.Forms.Padding(4)
        lblCashAssetClass.Name = "lblCashAssetClass"
        lblCashAssetClass.Size = New System.Drawing.Size(102, 16)
        lblCashAssetClass.TabIndex = 22
        lblCashAssetClass.Text = "lblCashAssetClass"
        '
        'lblCashAccType
        '
        lblCashAccType.Location = New System.Drawing.Point(92, 249)
        lblCashAccType.Margin = New System.Windows.Forms.Padding(4)
        lblCashAccType.Name = "lblCashAccType"
        lblCashAccType.Size = New System.Drawing.Size(89, 16)
        lblCashAccType.TabIndex = 20
        lblCashAccType.Text = "lblCashAccType"
        '
        'lblCashType
        '
        lblCashType.Location = New System.Drawing.Point(92, 217)
        lblCashType.Margin = New System.Windows.Forms.Padding(4)
        lblCashType.Name = "lblCashType"
        lblCashType.Size = New System.Drawing.Size(69, 16)
        lblCashType.TabIndex = 18
        lblCashType.Text = "lblCashType"
        '
        'txtCshType
        '
        txtCshType.Location = New System.Drawing.Point(266, 213)
        txtCshType.Margin = New System.Windows.Forms.Padding(4)
        txtCshType.Name = "txtCshType"
        txtCshType.Properties.MaxLength = 15
        txtCshType.Properties.ReadOnly = True
        txtCshType.Size = New System.Drawing.Size(175, 22)
        txtCshType.TabIndex = 7
        '
        'lblCashCurrency
        '
        lblCashCurrency.Location = New System.Drawing.Point(92, 185)
        lblCashCurrency.Margin = New System.Windows.Forms.Padding(4)
        lblCashCurrency.Name = "lblCashCurrency"
        lblCashCurrency.Size = New System.Drawing.Size(92, 16)
        lblCashCurrency.TabIndex = 16
        lblCashCurrency.Text = "lblCashCurrency"
        '
        'txtCshCurCode
        '
        txtCshCurCode.Location = New System.Drawing.Point(266, 181)
        txtCshCurCode.Margin = New System.Windows.Forms.Padding(4)
        txtCshCurCode.Name = "txtCshCurCode"
        txtCshCurCode.Properties.MaxLength = 15
        txtCshCurCode.Properties.ReadOnly = True
        txtCshCurCode.Size = New System.Drawing.Size(175, 22)
        txtCshCurCode.TabIndex = 6
        '
        'lblCashCPCode
        '
        lblCashCPCode.Location = New System.Drawing.Point(92, 153)
        lblCashCPCode.Margin = New System.Windows.Forms.Padding(4)
        lblCashCPCode.Name = "lblCashCPCode"
        lblCashCPCode.Size = New System.Drawing.Size(85, 16)
        lblCashCPCode.TabIndex = 12
        lblCashCPCode.Text = "lblCashCPCode"
        '
        'txtCshCPCode
        '
        txtCshCPCode.Location = New System.Drawing.Point(266, 149)
        txtCshCPCode.Margin = New System.Windows.Forms.Padding(4)
        txtCshCPCode.Name = "txtCshCPCode"
        txtCshCPCode.Properties.MaxLength = 15
        txtCshCPCode.Properties.ReadOnly = True
        txtCshCPCode.Size = New System.Drawing.Size(175, 22)
        txtCshCPCode.TabIndex = 5
        '
        'lblCashDesc
        '
        lblCashDesc.Location = New System.Drawing.Point(92, 121)
        lblCashDesc.Margin = New System.Windows.Forms.Padding(4)
        lblCashDesc.Name = "lblCashDesc"
        lblCashDesc.Size = New System.Drawing.Size(68, 16)
        lblCashDesc.TabIndex = 10
        lblCashDesc.Text = "lblCashDesc"
        '
        'txtCshDescription
        '
        txtCshDescription.Location = New System.Drawing.Point(266, 117)
        txtCshDescription.Margin = New System.Windows.Forms.Padding(4)
        txtCshDescription.Name = "txtCshDescription"
        txtCshDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtCshDescription.Properties.Appearance.Options.UseBackColor = True
        txtCshDescription.Properties.MaxLength = 500
        txtCshDescription.Size = New System.Drawing.Size(548, 22)
        txtCshDescription.TabIndex = 4
        ValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule13.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(txtCshDescription, ValidationRule13)
        '
        'txtCshStockName
        '
        txtCshStockName.Location = New System.Drawing.Point(266, 85)
        txtCshStockName.Margin = New System.Windows.Forms.Padding(4)
        txtCshStockName.Name = "txtCshStockName"
        txtCshStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtCshStockName.Properties.Appearance.Options.UseBackColor = True
        txtCshStockName.Properties.MaxLength = 200
        txtCshStockName.Size = New System.Drawing.Size(548, 22)
        txtCshStockName.TabIndex = 3
        ValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule14.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(txtCshStockName, ValidationRule14)
        '
        'lblCashStockName
        '
        lblCashStockName.Location = New System.Drawing.Point(92, 89)
        lblCashStockName.Margin = New System.Windows.Forms.Padding(4)
        lblCashStockName.Name = "lblCashStockName"
        lblCashStockName.Size = New System.Drawing.Size(105, 16)
        lblCashStockName.TabIndex = 7
        lblCashStockName.Text = "lblCashStockName"
        '
        'lblCashStockCode
        '
        lblCashStockCode.Location = New System.Drawing.Point(92, 57)
        lblCashStockCode.Margin = New System.Windows.Forms.Padding(4)
        lblCashStockCode.Name = "lblCashStockCode"
        lblCashStockCode.Size = New System.Drawing.Size(101, 16)
        lblCashStockCode.TabIndex = 3
        lblCashStockCode.Text = "lblCashStockCode"
        '
        'BondMainPage
        '
        BondMainPage.Controls.Add(gcBondMain)
        BondMainPage.DescriptionText = ""
        BondMainPage.Margin = New System.Windows.Forms.Padding(4)
        BondMainPage.Name = "BondMainPage"
        BondMainPage.Size = New System.Drawing.Size(925, 543)
        BondMainPage.Text = "BondMainPageText"
        '
        'gcBondMain
        '
        gcBondMain.Controls.Add(CmbBndCommAssetClass)
        gcBondMain.Controls.Add(lblBndCommAssetClass)
        gcBondMain.Controls.Add(lblLocalStockCode)
        gcBondMain.Controls.Add(txtLocalStockCode)
        gcBondMain.Controls.Add(lblBndFacilityCode)
        gcBondMain.Controls.Add(txtBndFacilityCode)
        gcBondMain.Controls.Add(lblBndComplianceAssetClass)
        gcBondMain.Controls.Add(CmbBndComplianceAssetClass)
        gcBondMain.Controls.Add(LblBndNewCodeStatus)
        gcBondMain.Controls.Add(TxtBndIssuedSize)
        gcBondMain.Controls.Add(lblBndDeclare)
        gcBondMain.Controls.Add(CmbBndDeclare)
        gcBondMain.Controls.Add(lblBndIDSource)
        gcBondMain.Controls.Add(CmbBndIDSource)
        gcBondMain.Controls.Add(calBndRebatableRate)
        gcBondMain.Controls.Add(lblBndRebatableRate)
        gcBondMain.Controls.Add(CmbBndRebatableFlag)
        gcBondMain.Controls.Add(lblBndRebatableFlag)
        gcBondMain.Controls.Add(CmbBndCountryID)
        gcBondMain.Controls.Add(CmbBndAssetClass)
        gcBondMain.Controls.Add(CmbBndCurCode)
        gcBondMain.Controls.Add(CmbBndIntSector)
        gcBondMain.Controls.Add(CmbBndKLSESector)
        gcBondMain.Controls.Add(CmbBndAccType)
        gcBondMain.Controls.Add(CmbBndIssuerCode)
        gcBondMain.Controls.Add(CmbBndIslamicFlag)
        gcBondMain.Controls.Add(lblBndIslamic)
        gcBondMain.Controls.Add(lblBndListed)
        gcBondMain.Controls.Add(CmbBndListedTrade)
        gcBondMain.Controls.Add(lblBndISINCode)
        gcBondMain.Controls.Add(txtBndISINCode)
        gcBondMain.Controls.Add(lblBndCountryID)
        gcBondMain.Controls.Add(lblBndAssetClass)
        gcBondMain.Controls.Add(lblBndCurrCode)
        gcBondMain.Controls.Add(lblBndInternalSector)
        gcBondMain.Controls.Add(lblBndKLSESector)
        gcBondMain.Controls.Add(lblBndAccountType)
        gcBondMain.Controls.Add(lblBndIssuedSize)
        gcBondMain.Controls.Add(lblBndIssuerCode)
        gcBondMain.Controls.Add(lblBndDescription)
        gcBondMain.Controls.Add(txtBndDescription)
        gcBondMain.Controls.Add(txtBndStockName)
        gcBondMain.Controls.Add(lblBndStockName)
        gcBondMain.Controls.Add(txtBndStockCode)
        gcBondMain.Controls.Add(lblBndStockCode)
        gcBondMain.Dock = System.Windows.Forms.DockStyle.Fill
        gcBondMain.Location = New System.Drawing.Point(0, 0)
        gcBondMain.Margin = New System.Windows.Forms.Padding(4)
        gcBondMain.Name = "gcBondMain"
        gcBondMain.Size = New System.Drawing.Size(925, 543)
        gcBondMain.TabIndex = 0
        gcBondMain.Text = "gcBondMain"
        '
        'CmbBndCommAssetClass
        '
        CmbBndCommAssetClass.Location = New System.Drawing.Point(276, 405)
        CmbBndCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        CmbBndCommAssetClass.Name = "CmbBndCommAssetClass"
        CmbBndCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        CmbBndCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbBndCommAssetClass.Properties.DropDownRows = 8
        CmbBndCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbBndCommAssetClass.Properties.HotTrackItems = False
        CmbBndCommAssetClass.Properties.NullText = ""
        CmbBndCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbBndCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBndCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBndCommAssetClass.Size = New System.Drawing.Size(175, 22)
        CmbBndCommAssetClass.TabIndex = 12
        ValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRule15.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(CmbBndCommAssetClass, ValidationRule15)
        '
        'lblBndCommAssetClass
        '
        lblBndCommAssetClass.Location = New System.Drawing.Point(108, 407)
        lblBndCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        lblBndCommAssetClass.Name = "lblBndCommAssetClass"
        lblBndCommAssetClass.Size = New System.Drawing.Size(132, 16)
        lblBndCommAssetClass.TabIndex = 86
        lblBndCommAssetClass.Text = "lblBndCommAssetClass"
        '
        'lblLocalStockCode
        '
        lblLocalStockCode.Location = New System.Drawing.Point(511, 441)
        lblLocalStockCode.Margin = New System.Windows.Forms.Padding(4)
        lblLocalStockCode.Name = "lblLocalStockCode"
        lblLocalStockCode.Size = New System.Drawing.Size(102, 16)
        lblLocalStockCode.TabIndex = 85
        lblLocalStockCode.Text = "lblLocalStockCode"
        '
        'txtLocalStockCode
        '
        txtLocalStockCode.Location = New System.Drawing.Point(659, 437)
        txtLocalStockCode.Margin = New System.Windows.Forms.Padding(4)
        txtLocalStockCode.Name = "txtLocalStockCode"
        txtLocalStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtLocalStockCode.Properties.Appearance.Options.UseBackColor = True
        txtLocalStockCode.Size = New System.Drawing.Size(146, 22)
        txtLocalStockCode.TabIndex = 22
        '
        'lblBndFacilityCode
        '
        lblBndFacilityCode.Location = New System.Drawing.Point(511, 217)
        lblBndFacilityCode.Margin = New System.Windows.Forms.Padding(4)
        lblBndFacilityCode.Name = "lblBndFacilityCode"
        lblBndFacilityCode.Size = New System.Drawing.Size(102, 16)
        lblBndFacilityCode.TabIndex = 83
        lblBndFacilityCode.Text = "lblBndFacilityCode"
        '
        'txtBndFacilityCode
        '
        txtBndFacilityCode.Location = New System.Drawing.Point(659, 213)
        txtBndFacilityCode.Margin = New System.Windows.Forms.Padding(4)
        txtBndFacilityCode.Name = "txtBndFacilityCode"
        txtBndFacilityCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtBndFacilityCode.Properties.Appearance.Options.UseBackColor = True
        txtBndFacilityCode.Size = New System.Drawing.Size(146, 22)
        txtBndFacilityCode.TabIndex = 15
        '
        'lblBndComplianceAssetClass
        '
        lblBndComplianceAssetClass.Location = New System.Drawing.Point(108, 377)
        lblBndComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        lblBndComplianceAssetClass.Name = "lblBndComplianceAssetClass"
        lblBndComplianceAssetClass.Size = New System.Drawing.Size(161, 16)
        lblBndComplianceAssetClass.TabIndex = 81
        lblBndComplianceAssetClass.Text = "lblBndComplianceAssetClass"
        '
        'CmbBndComplianceAssetClass
        '
        CmbBndComplianceAssetClass.Location = New System.Drawing.Point(276, 373)
        CmbBndComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        CmbBndComplianceAssetClass.Name = "CmbBndComplianceAssetClass"
        CmbBndComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        CmbBndComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbBndComplianceAssetClass.Properties.DropDownRows = 8
        CmbBndComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbBndComplianceAssetClass.Properties.HotTrackItems = False
        CmbBndComplianceAssetClass.Properties.NullText = ""
        CmbBndComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbBndComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBndComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBndComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        CmbBndComplianceAssetClass.TabIndex = 11
    End Sub

End Class
