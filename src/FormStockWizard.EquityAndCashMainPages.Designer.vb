Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()

        '
        'ConditionValidationRule2
        '
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtCurCode, ConditionValidationRule2)
        '
        'CmbEqtAssetClass
        '
        Me.CmbEqtAssetClass.Location = New System.Drawing.Point(257, 305)
        Me.CmbEqtAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtAssetClass.Name = "CmbEqtAssetClass"
        Me.CmbEqtAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbEqtAssetClass.Properties.DropDownRows = 8
        Me.CmbEqtAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtAssetClass.Properties.HotTrackItems = False
        Me.CmbEqtAssetClass.Properties.NullText = ""
        Me.CmbEqtAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEqtAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEqtAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtAssetClass.TabIndex = 8
        '
        'ConditionValidationRule3
        '
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtAssetClass, ConditionValidationRule3)
        '
        'CmbEqtAccType
        '
        Me.CmbEqtAccType.Location = New System.Drawing.Point(257, 273)
        Me.CmbEqtAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtAccType.Name = "CmbEqtAccType"
        Me.CmbEqtAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtAccType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbEqtAccType.Properties.DropDownRows = 8
        Me.CmbEqtAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtAccType.Properties.HotTrackItems = False
        Me.CmbEqtAccType.Properties.NullText = ""
        Me.CmbEqtAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEqtAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEqtAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtAccType.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtAccType.TabIndex = 7
        '
        'ConditionValidationRule4
        '
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtAccType, ConditionValidationRule4)
        '
        'CmbEqtIntSector
        '
        Me.CmbEqtIntSector.Location = New System.Drawing.Point(257, 241)
        Me.CmbEqtIntSector.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtIntSector.Name = "CmbEqtIntSector"
        Me.CmbEqtIntSector.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtIntSector.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtIntSector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbEqtIntSector.Properties.DropDownRows = 8
        Me.CmbEqtIntSector.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtIntSector.Properties.HotTrackItems = False
        Me.CmbEqtIntSector.Properties.NullText = ""
        Me.CmbEqtIntSector.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEqtIntSector.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEqtIntSector.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtIntSector.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtIntSector.TabIndex = 6
        '
        'ConditionValidationRule5
        '
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtIntSector, ConditionValidationRule5)
        '
        'CmbEqtKLSESector
        '
        Me.CmbEqtKLSESector.Location = New System.Drawing.Point(257, 209)
        Me.CmbEqtKLSESector.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtKLSESector.Name = "CmbEqtKLSESector"
        Me.CmbEqtKLSESector.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtKLSESector.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtKLSESector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbEqtKLSESector.Properties.DropDownRows = 8
        Me.CmbEqtKLSESector.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtKLSESector.Properties.HotTrackItems = False
        Me.CmbEqtKLSESector.Properties.NullText = ""
        Me.CmbEqtKLSESector.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEqtKLSESector.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEqtKLSESector.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtKLSESector.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtKLSESector.TabIndex = 5
        '
        'ConditionValidationRule6
        '
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtKLSESector, ConditionValidationRule6)
        '
        'CmbEqtIssuerCode
        '
        Me.CmbEqtIssuerCode.Location = New System.Drawing.Point(257, 145)
        Me.CmbEqtIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtIssuerCode.Name = "CmbEqtIssuerCode"
        Me.CmbEqtIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtIssuerCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbEqtIssuerCode.Properties.DropDownRows = 8
        Me.CmbEqtIssuerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtIssuerCode.Properties.HotTrackItems = False
        Me.CmbEqtIssuerCode.Properties.NullText = ""
        Me.CmbEqtIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEqtIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEqtIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtIssuerCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtIssuerCode.TabIndex = 3
        '
        'ConditionValidationRule7
        '
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtIssuerCode, ConditionValidationRule7)
        '
        'txtEqtDescription
        '
        Me.txtEqtDescription.Location = New System.Drawing.Point(257, 113)
        Me.txtEqtDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtDescription.Name = "txtEqtDescription"
        Me.txtEqtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEqtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtDescription.Properties.MaxLength = 500
        Me.txtEqtDescription.Size = New System.Drawing.Size(576, 22)
        Me.txtEqtDescription.TabIndex = 2
        '
        'ConditionValidationRule8
        '
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.txtEqtDescription, ConditionValidationRule8)
        '
        'txtEqtStockName
        '
        Me.txtEqtStockName.Location = New System.Drawing.Point(257, 81)
        Me.txtEqtStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtStockName.Name = "txtEqtStockName"
        Me.txtEqtStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEqtStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtStockName.Properties.MaxLength = 200
        Me.txtEqtStockName.Size = New System.Drawing.Size(576, 22)
        Me.txtEqtStockName.TabIndex = 1
        '
        'ConditionValidationRule9
        '
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.txtEqtStockName, ConditionValidationRule9)
        '
        'txtEqtStockCode
        '
        Me.txtEqtStockCode.Location = New System.Drawing.Point(257, 49)
        Me.txtEqtStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtStockCode.Name = "txtEqtStockCode"
        Me.txtEqtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEqtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtStockCode.Properties.MaxLength = 50
        Me.txtEqtStockCode.Size = New System.Drawing.Size(175, 22)
        Me.txtEqtStockCode.TabIndex = 0
        '
        'ConditionValidationRule10
        '
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.txtEqtStockCode, ConditionValidationRule10)
        '
        'CmbEqtIslamicFlag
        '
        Me.CmbEqtIslamicFlag.Location = New System.Drawing.Point(659, 337)
        Me.CmbEqtIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtIslamicFlag.Name = "CmbEqtIslamicFlag"
        Me.CmbEqtIslamicFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtIslamicFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtIslamicFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbEqtIslamicFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbEqtIslamicFlag.Size = New System.Drawing.Size(146, 22)
        Me.CmbEqtIslamicFlag.TabIndex = 18
        '
        'ConditionValidationRule11
        '
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtIslamicFlag, ConditionValidationRule11)
        '
        'lblEqtIslamic
        '
        Me.lblEqtIslamic.Location = New System.Drawing.Point(482, 341)
        Me.lblEqtIslamic.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtIslamic.Name = "lblEqtIslamic"
        Me.lblEqtIslamic.Size = New System.Drawing.Size(71, 16)
        Me.lblEqtIslamic.TabIndex = 65
        Me.lblEqtIslamic.Text = "lblEqtIslamic"
        '
        'lblEqtListed
        '
        Me.lblEqtListed.Location = New System.Drawing.Point(481, 309)
        Me.lblEqtListed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtListed.Name = "lblEqtListed"
        Me.lblEqtListed.Size = New System.Drawing.Size(64, 16)
        Me.lblEqtListed.TabIndex = 64
        Me.lblEqtListed.Text = "lblEqtListed"
        '
        'CmbEqtListedTrade
        '
        Me.CmbEqtListedTrade.Location = New System.Drawing.Point(659, 305)
        Me.CmbEqtListedTrade.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtListedTrade.Name = "CmbEqtListedTrade"
        Me.CmbEqtListedTrade.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtListedTrade.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtListedTrade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbEqtListedTrade.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbEqtListedTrade.Size = New System.Drawing.Size(146, 22)
        Me.CmbEqtListedTrade.TabIndex = 17
        '
        'ConditionValidationRule12
        '
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtListedTrade, ConditionValidationRule12)
        '
        'lblEqtISINCode
        '
        Me.lblEqtISINCode.Location = New System.Drawing.Point(482, 213)
        Me.lblEqtISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtISINCode.Name = "lblEqtISINCode"
        Me.lblEqtISINCode.Size = New System.Drawing.Size(84, 16)
        Me.lblEqtISINCode.TabIndex = 31
        Me.lblEqtISINCode.Text = "lblEqtISINCode"
        '
        'txtEqtISINCode
        '
        Me.txtEqtISINCode.Location = New System.Drawing.Point(659, 209)
        Me.txtEqtISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEqtISINCode.Name = "txtEqtISINCode"
        Me.txtEqtISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEqtISINCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtEqtISINCode.Size = New System.Drawing.Size(146, 22)
        Me.txtEqtISINCode.TabIndex = 14
        '
        'lblEqtCountryID
        '
        Me.lblEqtCountryID.Location = New System.Drawing.Point(88, 438)
        Me.lblEqtCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtCountryID.Name = "lblEqtCountryID"
        Me.lblEqtCountryID.Size = New System.Drawing.Size(87, 16)
        Me.lblEqtCountryID.TabIndex = 27
        Me.lblEqtCountryID.Text = "lblEqtCountryID"
        '
        'lblEqtStockCycle
        '
        Me.lblEqtStockCycle.Location = New System.Drawing.Point(481, 277)
        Me.lblEqtStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtStockCycle.Name = "lblEqtStockCycle"
        Me.lblEqtStockCycle.Size = New System.Drawing.Size(92, 16)
        Me.lblEqtStockCycle.TabIndex = 25
        Me.lblEqtStockCycle.Text = "lblEqtStockCycle"
        '
        'lblEqtAssetClass
        '
        Me.lblEqtAssetClass.Location = New System.Drawing.Point(88, 308)
        Me.lblEqtAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtAssetClass.Name = "lblEqtAssetClass"
        Me.lblEqtAssetClass.Size = New System.Drawing.Size(92, 16)
        Me.lblEqtAssetClass.TabIndex = 21
        Me.lblEqtAssetClass.Text = "lblEqtAssetClass"
        '
        'lblEqtCurrCode
        '
        Me.lblEqtCurrCode.Location = New System.Drawing.Point(88, 406)
        Me.lblEqtCurrCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtCurrCode.Name = "lblEqtCurrCode"
        Me.lblEqtCurrCode.Size = New System.Drawing.Size(85, 16)
        Me.lblEqtCurrCode.TabIndex = 19
        Me.lblEqtCurrCode.Text = "lblEqtCurrCode"
        '
        'lblEqtAccType
        '
        Me.lblEqtAccType.Location = New System.Drawing.Point(88, 276)
        Me.lblEqtAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtAccType.Name = "lblEqtAccType"
        Me.lblEqtAccType.Size = New System.Drawing.Size(79, 16)
        Me.lblEqtAccType.TabIndex = 17
        Me.lblEqtAccType.Text = "lblEqtAccType"
        '
        'lblEqtInternalSector
        '
        Me.lblEqtInternalSector.Location = New System.Drawing.Point(88, 244)
        Me.lblEqtInternalSector.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtInternalSector.Name = "lblEqtInternalSector"
        Me.lblEqtInternalSector.Size = New System.Drawing.Size(112, 16)
        Me.lblEqtInternalSector.TabIndex = 15
        Me.lblEqtInternalSector.Text = "lblEqtInternalSector"
        '
        'lblEqtKLSESector
        '
        Me.lblEqtKLSESector.Location = New System.Drawing.Point(88, 212)
        Me.lblEqtKLSESector.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtKLSESector.Name = "lblEqtKLSESector"
        Me.lblEqtKLSESector.Size = New System.Drawing.Size(96, 16)
        Me.lblEqtKLSESector.TabIndex = 13
        Me.lblEqtKLSESector.Text = "lblEqtKLSESector"
        '
        'lblEqtIssuerCode
        '
        Me.lblEqtIssuerCode.Location = New System.Drawing.Point(88, 148)
        Me.lblEqtIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtIssuerCode.Name = "lblEqtIssuerCode"
        Me.lblEqtIssuerCode.Size = New System.Drawing.Size(95, 16)
        Me.lblEqtIssuerCode.TabIndex = 11
        Me.lblEqtIssuerCode.Text = "lblEqtIssuerCode"
        '
        'lblEqtIssuedSize
        '
        Me.lblEqtIssuedSize.Location = New System.Drawing.Point(88, 180)
        Me.lblEqtIssuedSize.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtIssuedSize.Name = "lblEqtIssuedSize"
        Me.lblEqtIssuedSize.Size = New System.Drawing.Size(92, 16)
        Me.lblEqtIssuedSize.TabIndex = 9
        Me.lblEqtIssuedSize.Text = "lblEqtIssuedSize"
        '
        'lblEqtDesc
        '
        Me.lblEqtDesc.Location = New System.Drawing.Point(88, 116)
        Me.lblEqtDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtDesc.Name = "lblEqtDesc"
        Me.lblEqtDesc.Size = New System.Drawing.Size(58, 16)
        Me.lblEqtDesc.TabIndex = 7
        Me.lblEqtDesc.Text = "lblEqtDesc"
        '
        'lblEqtStockName
        '
        Me.lblEqtStockName.Location = New System.Drawing.Point(88, 84)
        Me.lblEqtStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtStockName.Name = "lblEqtStockName"
        Me.lblEqtStockName.Size = New System.Drawing.Size(95, 16)
        Me.lblEqtStockName.TabIndex = 5
        Me.lblEqtStockName.Text = "lblEqtStockName"
        '
        'lblEqtStokCode
        '
        Me.lblEqtStokCode.Location = New System.Drawing.Point(88, 52)
        Me.lblEqtStokCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtStokCode.Name = "lblEqtStokCode"
        Me.lblEqtStokCode.Size = New System.Drawing.Size(85, 16)
        Me.lblEqtStokCode.TabIndex = 2
        Me.lblEqtStokCode.Text = "lblEqtStokCode"
        '
        'CashMainPage
        '
        Me.CashMainPage.Controls.Add(Me.gcCashMain)
        Me.CashMainPage.DescriptionText = ""
        Me.CashMainPage.Margin = New System.Windows.Forms.Padding(4)
        Me.CashMainPage.Name = "CashMainPage"
        Me.CashMainPage.Size = New System.Drawing.Size(925, 543)
        Me.CashMainPage.Text = "CashMainPageText"
        '
        'gcCashMain
        '
        Me.gcCashMain.Controls.Add(Me.CmbCshCommAssetClass)
        Me.gcCashMain.Controls.Add(Me.lblCashCommAssetClass)
        Me.gcCashMain.Controls.Add(Me.cmbCshUpfrontRate)
        Me.gcCashMain.Controls.Add(Me.lblCashUpfrontRate)
        Me.gcCashMain.Controls.Add(Me.cmbCshValMethod)
        Me.gcCashMain.Controls.Add(Me.lblCashValMethod)
        Me.gcCashMain.Controls.Add(Me.lblCashComplianceAssetClass)
        Me.gcCashMain.Controls.Add(Me.CmbCshComplianceAssetClass)
        Me.gcCashMain.Controls.Add(Me.CmbCshStockCycle)
        Me.gcCashMain.Controls.Add(Me.txtWithHoldingTax)
        Me.gcCashMain.Controls.Add(Me.lblCashDecla)
        Me.gcCashMain.Controls.Add(Me.CmbCshDecla)
        Me.gcCashMain.Controls.Add(Me.lblCashIDSource)
        Me.gcCashMain.Controls.Add(Me.CmbCshIDSource)
        Me.gcCashMain.Controls.Add(Me.lblCashWithHoldingTax)
        Me.gcCashMain.Controls.Add(Me.calCshRebatableRate)
        Me.gcCashMain.Controls.Add(Me.lblCashRebateRate)
        Me.gcCashMain.Controls.Add(Me.CmbCshRebatableFlag)
        Me.gcCashMain.Controls.Add(Me.lblCashRebateFlag)
        Me.gcCashMain.Controls.Add(Me.CmbCshCountryID)
        Me.gcCashMain.Controls.Add(Me.CmbCshAssetClass)
        Me.gcCashMain.Controls.Add(Me.CmbCshAccType)
        Me.gcCashMain.Controls.Add(Me.CmbCshCP)
        Me.gcCashMain.Controls.Add(Me.CmbCshCurCode)
        Me.gcCashMain.Controls.Add(Me.CmbCshType)
        Me.gcCashMain.Controls.Add(Me.CmbCshListedTrade)
        Me.gcCashMain.Controls.Add(Me.lblCashListed)
        Me.gcCashMain.Controls.Add(Me.CmbCshBasis)
        Me.gcCashMain.Controls.Add(Me.CmbCshFBank)
        Me.gcCashMain.Controls.Add(Me.CmbCshIslamic)
        Me.gcCashMain.Controls.Add(Me.lblCashISINCode)
        Me.gcCashMain.Controls.Add(Me.txtCshISINCode)
        Me.gcCashMain.Controls.Add(Me.lblCashStockCycle)
        Me.gcCashMain.Controls.Add(Me.lblCashBasis)
        Me.gcCashMain.Controls.Add(Me.lblCashForBank)
        Me.gcCashMain.Controls.Add(Me.lblCashIslamic)
        Me.gcCashMain.Controls.Add(Me.lblCashCountryID)
        Me.gcCashMain.Controls.Add(Me.lblCashAssetClass)
        Me.gcCashMain.Controls.Add(Me.lblCashAccType)
        Me.gcCashMain.Controls.Add(Me.lblCashType)
        Me.gcCashMain.Controls.Add(Me.txtCshType)
        Me.gcCashMain.Controls.Add(Me.lblCashCurrency)
        Me.gcCashMain.Controls.Add(Me.txtCshCurCode)
        Me.gcCashMain.Controls.Add(Me.lblCashCPCode)
        Me.gcCashMain.Controls.Add(Me.txtCshCPCode)
        Me.gcCashMain.Controls.Add(Me.lblCashDesc)
        Me.gcCashMain.Controls.Add(Me.txtCshDescription)
        Me.gcCashMain.Controls.Add(Me.txtCshStockName)
        Me.gcCashMain.Controls.Add(Me.lblCashStockName)
        Me.gcCashMain.Controls.Add(Me.lblCashStockCode)
        Me.gcCashMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCashMain.Location = New System.Drawing.Point(0, 0)
        Me.gcCashMain.Margin = New System.Windows.Forms.Padding(4)
        Me.gcCashMain.Name = "gcCashMain"
        Me.gcCashMain.Size = New System.Drawing.Size(925, 543)
        Me.gcCashMain.TabIndex = 0
        Me.gcCashMain.Text = "gcCashMain"
        '
        'CmbCshCommAssetClass
        '
        Me.CmbCshCommAssetClass.Location = New System.Drawing.Point(266, 345)
        Me.CmbCshCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCshCommAssetClass.Name = "CmbCshCommAssetClass"
        Me.CmbCshCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCshCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCshCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCshCommAssetClass.Properties.DropDownRows = 8
        Me.CmbCshCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCshCommAssetClass.Properties.HotTrackItems = False
        Me.CmbCshCommAssetClass.Properties.NullText = ""
        Me.CmbCshCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCshCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCshCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCshCommAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbCshCommAssetClass.TabIndex = 11
        '
        'ConditionValidationRule13
        '
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(Me.CmbCshCommAssetClass, ConditionValidationRule13)
        '
        'lblCashCommAssetClass
        '
        Me.lblCashCommAssetClass.Location = New System.Drawing.Point(92, 346)
        Me.lblCashCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCashCommAssetClass.Name = "lblCashCommAssetClass"
        Me.lblCashCommAssetClass.Size = New System.Drawing.Size(139, 16)
        Me.lblCashCommAssetClass.TabIndex = 1019
        Me.lblCashCommAssetClass.Text = "lblCashCommAssetClass"
        '
        'cmbCshUpfrontRate
        '
        Me.cmbCshUpfrontRate.Location = New System.Drawing.Point(668, 437)
        Me.cmbCshUpfrontRate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCshUpfrontRate.Name = "cmbCshUpfrontRate"
        Me.cmbCshUpfrontRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCshUpfrontRate.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCshUpfrontRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbCshUpfrontRate.Properties.DropDownRows = 8
        Me.cmbCshUpfrontRate.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCshUpfrontRate.Properties.HotTrackItems = False
        Me.cmbCshUpfrontRate.Properties.NullText = ""
        Me.cmbCshUpfrontRate.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCshUpfrontRate.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCshUpfrontRate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCshUpfrontRate.Size = New System.Drawing.Size(146, 22)
        Me.cmbCshUpfrontRate.TabIndex = 25
        '
        'lblCashUpfrontRate
        '
        Me.lblCashUpfrontRate.Location = New System.Drawing.Point(503, 441)
        Me.lblCashUpfrontRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCashUpfrontRate.Name = "lblCashUpfrontRate"
        Me.lblCashUpfrontRate.Size = New System.Drawing.Size(131, 16)
        Me.lblCashUpfrontRate.TabIndex = 1018
        Me.lblCashUpfrontRate.Text = "lblCashCapUpfrontRate"
        '
        'cmbCshValMethod
        '
        Me.cmbCshValMethod.Location = New System.Drawing.Point(668, 149)
        Me.cmbCshValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCshValMethod.Name = "cmbCshValMethod"
        Me.cmbCshValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCshValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCshValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbCshValMethod.Properties.DropDownRows = 8
        Me.cmbCshValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCshValMethod.Properties.HotTrackItems = False
        Me.cmbCshValMethod.Properties.NullText = ""
        Me.cmbCshValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCshValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCshValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCshValMethod.Size = New System.Drawing.Size(146, 22)
        Me.cmbCshValMethod.TabIndex = 16
        '
        'ConditionValidationRule14
        '
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(Me.cmbCshValMethod, ConditionValidationRule14)
        '
        'lblCashValMethod
        '
        Me.lblCashValMethod.Location = New System.Drawing.Point(503, 155)
        Me.lblCashValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblCashValMethod.Name = "lblCashValMethod"
        Me.lblCashValMethod.Size = New System.Drawing.Size(101, 16)
        Me.lblCashValMethod.TabIndex = 1017
        Me.lblCashValMethod.Text = "lblCashValMethod"
        '
        'lblCashComplianceAssetClass
        '
        Me.lblCashComplianceAssetClass.Location = New System.Drawing.Point(92, 313)
        Me.lblCashComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCashComplianceAssetClass.Name = "lblCashComplianceAssetClass"
        Me.lblCashComplianceAssetClass.Size = New System.Drawing.Size(168, 16)
        Me.lblCashComplianceAssetClass.TabIndex = 1016
        Me.lblCashComplianceAssetClass.Text = "lblCashComplianceAssetClass"
        '
        'CmbCshComplianceAssetClass
        '
        Me.CmbCshComplianceAssetClass.Location = New System.Drawing.Point(266, 309)
        Me.CmbCshComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCshComplianceAssetClass.Name = "CmbCshComplianceAssetClass"
        Me.CmbCshComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCshComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCshComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbCshComplianceAssetClass.Properties.DropDownRows = 8
        Me.CmbCshComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCshComplianceAssetClass.Properties.HotTrackItems = False
        Me.CmbCshComplianceAssetClass.Properties.NullText = ""
        Me.CmbCshComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCshComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCshComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCshComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbCshComplianceAssetClass.TabIndex = 10
        '
        'ConditionValidationRule15
        '
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(Me.CmbCshComplianceAssetClass, ConditionValidationRule15)
        '
        'CmbCshStockCycle
        '
        Me.CmbCshStockCycle.Location = New System.Drawing.Point(668, 343)
        Me.CmbCshStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCshStockCycle.Name = "CmbCshStockCycle"
        Me.CmbCshStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCshStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCshStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCshStockCycle.Properties.DropDownRows = 8
        Me.CmbCshStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCshStockCycle.Properties.HotTrackItems = False
        Me.CmbCshStockCycle.Properties.NullText = ""
        Me.CmbCshStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCshStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCshStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCshStockCycle.Size = New System.Drawing.Size(146, 22)
        Me.CmbCshStockCycle.TabIndex = 22
        '
        'ConditionValidationRule16
        '
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(Me.CmbCshStockCycle, ConditionValidationRule16)
        '
        'txtWithHoldingTax
        '
        Me.txtWithHoldingTax.Location = New System.Drawing.Point(668, 407)
        Me.txtWithHoldingTax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWithHoldingTax.Name = "txtWithHoldingTax"
        Me.txtWithHoldingTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtWithHoldingTax.Properties.Appearance.Options.UseBackColor = True
        Me.txtWithHoldingTax.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtWithHoldingTax.Size = New System.Drawing.Size(146, 22)
        Me.txtWithHoldingTax.TabIndex = 24
        '
        'ConditionValidationRule17
        '
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpCash.SetValidationRule(Me.txtWithHoldingTax, ConditionValidationRule17)
        '
        'lblCashDecla
        '
        Me.lblCashDecla.Location = New System.Drawing.Point(503, 219)
        Me.lblCashDecla.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCashDecla.Name = "lblCashDecla"
        Me.lblCashDecla.Size = New System.Drawing.Size(72, 16)
        Me.lblCashDecla.TabIndex = 1013
        Me.lblCashDecla.Text = "lblCashDecla"
        '
        'CmbCshDecla
        '
        Me.CmbCshDecla.Location = New System.Drawing.Point(668, 215)
        Me.CmbCshDecla.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCshDecla.Name = "CmbCshDecla"
        Me.CmbCshDecla.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCshDecla.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCshDecla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCshDecla.Size = New System.Drawing.Size(146, 22)
        Me.CmbCshDecla.TabIndex = 18
        '
        'lblCashIDSource
        '
        Me.lblCashIDSource.Location = New System.Drawing.Point(92, 478)
        Me.lblCashIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCashIDSource.Name = "lblCashIDSource"
        Me.lblCashIDSource.Size = New System.Drawing.Size(93, 16)
        Me.lblCashIDSource.TabIndex = 1011
        Me.lblCashIDSource.Text = "lblCashIDSource"
        '
        'CmbCshIDSource
        '
        Me.CmbCshIDSource.Location = New System.Drawing.Point(266, 474)
        Me.CmbCshIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCshIDSource.Name = "CmbCshIDSource"
        Me.CmbCshIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCshIDSource.Properties.Appearance.Options.UseBackColor = True
    End Sub

End Class
