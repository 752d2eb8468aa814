Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStockWizard))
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        cmbFwdIssuerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFwdIssuerCode.Properties.HotTrackItems = False
        cmbFwdIssuerCode.Properties.NullText = ""
        cmbFwdIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFwdIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdIssuerCode.Size = New System.Drawing.Size(175, 22)
        cmbFwdIssuerCode.TabIndex = 26
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdIssuerCode, ConditionValidationRule4)
        cmbFwdExchange.Location = New System.Drawing.Point(259, 458)
        cmbFwdExchange.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdExchange.Name = "cmbFwdExchange"
        cmbFwdExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdExchange.Properties.Appearance.Options.UseBackColor = True
        cmbFwdExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbFwdExchange.Properties.DropDownRows = 8
        cmbFwdExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFwdExchange.Properties.HotTrackItems = False
        cmbFwdExchange.Properties.NullText = ""
        cmbFwdExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFwdExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdExchange.Size = New System.Drawing.Size(175, 22)
        cmbFwdExchange.TabIndex = 16
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdExchange, ConditionValidationRule5)
        cmbFwdCountryID.Location = New System.Drawing.Point(259, 394)
        cmbFwdCountryID.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdCountryID.Name = "cmbFwdCountryID"
        cmbFwdCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdCountryID.Properties.Appearance.Options.UseBackColor = True
        cmbFwdCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbFwdCountryID.Properties.DropDownRows = 8
        cmbFwdCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFwdCountryID.Properties.HotTrackItems = False
        cmbFwdCountryID.Properties.NullText = ""
        cmbFwdCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFwdCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdCountryID.Size = New System.Drawing.Size(175, 22)
        cmbFwdCountryID.TabIndex = 14
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdCountryID, ConditionValidationRule6)
        cmbFwdAccType.Location = New System.Drawing.Point(259, 362)
        cmbFwdAccType.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdAccType.Name = "cmbFwdAccType"
        cmbFwdAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdAccType.Properties.Appearance.Options.UseBackColor = True
        cmbFwdAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbFwdAccType.Properties.DropDownRows = 8
        cmbFwdAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFwdAccType.Properties.HotTrackItems = False
        cmbFwdAccType.Properties.NullText = ""
        cmbFwdAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFwdAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdAccType.Size = New System.Drawing.Size(175, 22)
        cmbFwdAccType.TabIndex = 13
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdAccType, ConditionValidationRule7)
        cmbFwdAssetClass.Location = New System.Drawing.Point(259, 266)
        cmbFwdAssetClass.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdAssetClass.Name = "cmbFwdAssetClass"
        cmbFwdAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdAssetClass.Properties.Appearance.Options.UseBackColor = True
        cmbFwdAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbFwdAssetClass.Properties.DropDownRows = 8
        cmbFwdAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFwdAssetClass.Properties.HotTrackItems = False
        cmbFwdAssetClass.Properties.NullText = ""
        cmbFwdAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFwdAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdAssetClass.Size = New System.Drawing.Size(175, 22)
        cmbFwdAssetClass.TabIndex = 10
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdAssetClass, ConditionValidationRule8)
        CalcFwdRebateRate.Location = New System.Drawing.Point(645, 330)
        CalcFwdRebateRate.Margin = New System.Windows.Forms.Padding(4)
        CalcFwdRebateRate.Name = "CalcFwdRebateRate"
        CalcFwdRebateRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CalcFwdRebateRate.Properties.Appearance.Options.UseBackColor = True
        CalcFwdRebateRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CalcFwdRebateRate.Size = New System.Drawing.Size(175, 22)
        CalcFwdRebateRate.TabIndex = 23
        '
        'lblFwdRebatableRate
        '
        lblFwdRebatableRate.Location = New System.Drawing.Point(504, 334)
        lblFwdRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        lblFwdRebatableRate.Name = "lblFwdRebatableRate"
        lblFwdRebatableRate.Size = New System.Drawing.Size(120, 16)
        lblFwdRebatableRate.TabIndex = 66
        lblFwdRebatableRate.Text = "lblFwdRebatableRate"
        '
        'cmbFwdRebatableFlag
        '
        cmbFwdRebatableFlag.Location = New System.Drawing.Point(645, 298)
        cmbFwdRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdRebatableFlag.Name = "cmbFwdRebatableFlag"
        cmbFwdRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        cmbFwdRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdRebatableFlag.Size = New System.Drawing.Size(146, 22)
        cmbFwdRebatableFlag.TabIndex = 22
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdRebatableFlag, ConditionValidationRule9)
        '
        'lblFwdRebatableFlag
        '
        lblFwdRebatableFlag.Location = New System.Drawing.Point(504, 302)
        lblFwdRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        lblFwdRebatableFlag.Name = "lblFwdRebatableFlag"
        lblFwdRebatableFlag.Size = New System.Drawing.Size(118, 16)
        lblFwdRebatableFlag.TabIndex = 65
        lblFwdRebatableFlag.Text = "lblFwdRebatableFlag"
        '
        'cmbFwdStockCurr
        '
        cmbFwdStockCurr.Location = New System.Drawing.Point(259, 426)
        cmbFwdStockCurr.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdStockCurr.Name = "cmbFwdStockCurr"
        cmbFwdStockCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdStockCurr.Properties.Appearance.Options.UseBackColor = True
        cmbFwdStockCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbFwdStockCurr.Properties.DropDownRows = 8
        cmbFwdStockCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFwdStockCurr.Properties.HotTrackItems = False
        cmbFwdStockCurr.Properties.NullText = ""
        cmbFwdStockCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFwdStockCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdStockCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdStockCurr.Size = New System.Drawing.Size(175, 22)
        cmbFwdStockCurr.TabIndex = 15
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdStockCurr, ConditionValidationRule10)
        cmbFwdCPCode.Location = New System.Drawing.Point(259, 234)
        cmbFwdCPCode.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdCPCode.Name = "cmbFwdCPCode"
        cmbFwdCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdCPCode.Properties.Appearance.Options.UseBackColor = True
        cmbFwdCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbFwdCPCode.Properties.DropDownRows = 8
        cmbFwdCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFwdCPCode.Properties.HotTrackItems = False
        cmbFwdCPCode.Properties.NullText = ""
        cmbFwdCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbFwdCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFwdCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFwdCPCode.Size = New System.Drawing.Size(175, 22)
        cmbFwdCPCode.TabIndex = 9
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdCPCode, ConditionValidationRule11)
        '
        'lblFwdISINCode
        '
        lblFwdISINCode.Location = New System.Drawing.Point(504, 366)
        lblFwdISINCode.Margin = New System.Windows.Forms.Padding(4)
        lblFwdISINCode.Name = "lblFwdISINCode"
        lblFwdISINCode.Size = New System.Drawing.Size(90, 16)
        lblFwdISINCode.TabIndex = 67
        lblFwdISINCode.Text = "lblFwdISINCode"
        '
        'txtFwdISINCode
        '
        txtFwdISINCode.EditValue = ""
        txtFwdISINCode.Location = New System.Drawing.Point(645, 362)
        txtFwdISINCode.Margin = New System.Windows.Forms.Padding(4)
        txtFwdISINCode.Name = "txtFwdISINCode"
        txtFwdISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtFwdISINCode.Properties.Appearance.Options.UseBackColor = True
        txtFwdISINCode.Size = New System.Drawing.Size(175, 22)
        txtFwdISINCode.TabIndex = 24
        '
        'cmbFwdIslamicFlag
        '
        cmbFwdIslamicFlag.Location = New System.Drawing.Point(645, 234)
        cmbFwdIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdIslamicFlag.Name = "cmbFwdIslamicFlag"
        cmbFwdIslamicFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdIslamicFlag.Properties.Appearance.Options.UseBackColor = True
        cmbFwdIslamicFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdIslamicFlag.Size = New System.Drawing.Size(146, 22)
        cmbFwdIslamicFlag.TabIndex = 20
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdIslamicFlag, ConditionValidationRule12)
        '
        'lblFwdIslamicFlag
        '
        lblFwdIslamicFlag.Location = New System.Drawing.Point(504, 238)
        lblFwdIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        lblFwdIslamicFlag.Name = "lblFwdIslamicFlag"
        lblFwdIslamicFlag.Size = New System.Drawing.Size(101, 16)
        lblFwdIslamicFlag.TabIndex = 64
        lblFwdIslamicFlag.Text = "lblFwdIslamicFlag"
        '
        'lblFwdListed
        '
        lblFwdListed.Location = New System.Drawing.Point(504, 206)
        lblFwdListed.Margin = New System.Windows.Forms.Padding(4)
        lblFwdListed.Name = "lblFwdListed"
        lblFwdListed.Size = New System.Drawing.Size(70, 16)
        lblFwdListed.TabIndex = 63
        lblFwdListed.Text = "lblFwdListed"
        '
        'cmbFwdListed
        '
        cmbFwdListed.Location = New System.Drawing.Point(645, 202)
        cmbFwdListed.Margin = New System.Windows.Forms.Padding(4)
        cmbFwdListed.Name = "cmbFwdListed"
        cmbFwdListed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbFwdListed.Properties.Appearance.Options.UseBackColor = True
        cmbFwdListed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        cmbFwdListed.Size = New System.Drawing.Size(146, 22)
        cmbFwdListed.TabIndex = 19
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        dvpFwd.SetValidationRule(cmbFwdListed, ConditionValidationRule13)
        '
        'lblFwdStockCycle
        '
        lblFwdStockCycle.Location = New System.Drawing.Point(504, 142)
        lblFwdStockCycle.Margin = New System.Windows.Forms.Padding(4)
        lblFwdStockCycle.Name = "lblFwdStockCycle"
        lblFwdStockCycle.Size = New System.Drawing.Size(98, 16)
        lblFwdStockCycle.TabIndex = 62
        lblFwdStockCycle.Text = "lblFwdStockCycle"
        '
        'lblFwdCountryID
        '
        lblFwdCountryID.Location = New System.Drawing.Point(88, 396)
        lblFwdCountryID.Margin = New System.Windows.Forms.Padding(4)
        lblFwdCountryID.Name = "lblFwdCountryID"
        lblFwdCountryID.Size = New System.Drawing.Size(93, 16)
        lblFwdCountryID.TabIndex = 58
        lblFwdCountryID.Text = "lblFwdCountryID"
        '
        'lblFwdAssetClass
        '
        lblFwdAssetClass.Location = New System.Drawing.Point(88, 270)
        lblFwdAssetClass.Margin = New System.Windows.Forms.Padding(4)
        lblFwdAssetClass.Name = "lblFwdAssetClass"
        lblFwdAssetClass.Size = New System.Drawing.Size(98, 16)
        lblFwdAssetClass.TabIndex = 56
        lblFwdAssetClass.Text = "lblFwdAssetClass"
        '
        'lblFwdAccType
        '
        lblFwdAccType.Location = New System.Drawing.Point(88, 364)
        lblFwdAccType.Margin = New System.Windows.Forms.Padding(4)
        lblFwdAccType.Name = "lblFwdAccType"
        lblFwdAccType.Size = New System.Drawing.Size(85, 16)
        lblFwdAccType.TabIndex = 57
        lblFwdAccType.Text = "lblFwdAccType"
        '
        'lblFwdExchange
        '
        lblFwdExchange.Location = New System.Drawing.Point(88, 460)
        lblFwdExchange.Margin = New System.Windows.Forms.Padding(4)
        lblFwdExchange.Name = "lblFwdExchange"
        lblFwdExchange.Size = New System.Drawing.Size(91, 16)
        lblFwdExchange.TabIndex = 60
        lblFwdExchange.Text = "lblFwdExchange"
        '
        'lblFwdStockCurrency
        '
        lblFwdStockCurrency.Location = New System.Drawing.Point(88, 428)
        lblFwdStockCurrency.Margin = New System.Windows.Forms.Padding(4)
        lblFwdStockCurrency.Name = "lblFwdStockCurrency"
        lblFwdStockCurrency.Size = New System.Drawing.Size(119, 16)
        lblFwdStockCurrency.TabIndex = 59
        lblFwdStockCurrency.Text = "lblFwdStockCurrency"
        '
        'lblFwdCPCode
        '
        lblFwdCPCode.Location = New System.Drawing.Point(88, 238)
        lblFwdCPCode.Margin = New System.Windows.Forms.Padding(4)
        lblFwdCPCode.Name = "lblFwdCPCode"
        lblFwdCPCode.Size = New System.Drawing.Size(81, 16)
        lblFwdCPCode.TabIndex = 61
        lblFwdCPCode.Text = "lblFwdCPCode"
        '
        'PageDuplicate
        '
        PageDuplicate.Controls.Add(gcDupNew)
        PageDuplicate.Controls.Add(gcDupOrigin)
        PageDuplicate.Controls.Add(PanelControl1)
        PageDuplicate.DescriptionText = ""
        PageDuplicate.Margin = New System.Windows.Forms.Padding(4)
        PageDuplicate.Name = "PageDuplicate"
        PageDuplicate.Size = New System.Drawing.Size(925, 543)
        PageDuplicate.Text = "PageDuplicate"
        '
        'gcDupNew
        '
        gcDupNew.Controls.Add(pcDupNewCshCode)
        gcDupNew.Controls.Add(lblDupNewCodeStatus)
        gcDupNew.Controls.Add(TxtDupNewDesc)
        gcDupNew.Controls.Add(TxtDupNewName)
        gcDupNew.Controls.Add(TxtDupNewCode)
        gcDupNew.Controls.Add(LblDupNewCode)
        gcDupNew.Controls.Add(LblDupNewDesc)
        gcDupNew.Controls.Add(LblDupNewName)
        gcDupNew.Dock = System.Windows.Forms.DockStyle.Fill
        gcDupNew.Location = New System.Drawing.Point(416, 0)
        gcDupNew.Margin = New System.Windows.Forms.Padding(4)
        gcDupNew.Name = "gcDupNew"
        gcDupNew.Size = New System.Drawing.Size(509, 367)
        gcDupNew.TabIndex = 1
        gcDupNew.Text = "gcDupTarget"
        '
        'pcDupNewCshCode
        '
        pcDupNewCshCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pcDupNewCshCode.Controls.Add(cmbDupNewCshType)
        pcDupNewCshCode.Controls.Add(LblDupNewCsh)
        pcDupNewCshCode.Controls.Add(cmbDupNewCshCurr)
        pcDupNewCshCode.Controls.Add(cmbDupNewCshCP)
        pcDupNewCshCode.Location = New System.Drawing.Point(7, 36)
        pcDupNewCshCode.Margin = New System.Windows.Forms.Padding(4)
        pcDupNewCshCode.Name = "pcDupNewCshCode"
        pcDupNewCshCode.Size = New System.Drawing.Size(498, 32)
        pcDupNewCshCode.TabIndex = 0
        '
        'cmbDupNewCshType
        '
        cmbDupNewCshType.Location = New System.Drawing.Point(125, 4)
        cmbDupNewCshType.Margin = New System.Windows.Forms.Padding(4)
        cmbDupNewCshType.Name = "cmbDupNewCshType"
        cmbDupNewCshType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbDupNewCshType.Properties.Appearance.Options.UseBackColor = True
        cmbDupNewCshType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbDupNewCshType.Properties.DropDownRows = 8
        cmbDupNewCshType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbDupNewCshType.Properties.HotTrackItems = False
        cmbDupNewCshType.Properties.NullText = ""
        cmbDupNewCshType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbDupNewCshType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbDupNewCshType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbDupNewCshType.Size = New System.Drawing.Size(117, 22)
        cmbDupNewCshType.TabIndex = 1
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        dvpDupCSH.SetValidationRule(cmbDupNewCshType, ConditionValidationRule14)
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        dvpDupCshExclCP.SetValidationRule(cmbDupNewCshType, ConditionValidationRule1)
        '
        'LblDupNewCsh
        '
        LblDupNewCsh.Location = New System.Drawing.Point(14, 7)
        LblDupNewCsh.Margin = New System.Windows.Forms.Padding(4)
        LblDupNewCsh.Name = "LblDupNewCsh"
        LblDupNewCsh.Size = New System.Drawing.Size(84, 16)
        LblDupNewCsh.TabIndex = 1029
        LblDupNewCsh.Text = "LblDupNewCsh"
        '
        'cmbDupNewCshCurr
        '
        cmbDupNewCshCurr.Location = New System.Drawing.Point(248, 4)
        cmbDupNewCshCurr.Margin = New System.Windows.Forms.Padding(4)
        cmbDupNewCshCurr.Name = "cmbDupNewCshCurr"
        cmbDupNewCshCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbDupNewCshCurr.Properties.Appearance.Options.UseBackColor = True
        cmbDupNewCshCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbDupNewCshCurr.Properties.DropDownRows = 8
        cmbDupNewCshCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbDupNewCshCurr.Properties.HotTrackItems = False
        cmbDupNewCshCurr.Properties.NullText = ""
        cmbDupNewCshCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbDupNewCshCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbDupNewCshCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbDupNewCshCurr.Size = New System.Drawing.Size(117, 22)
        cmbDupNewCshCurr.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        dvpDupCSH.SetValidationRule(cmbDupNewCshCurr, ConditionValidationRule2)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        dvpDupCshExclCP.SetValidationRule(cmbDupNewCshCurr, ConditionValidationRule3)
        '
        'cmbDupNewCshCP
        '
        cmbDupNewCshCP.Location = New System.Drawing.Point(372, 4)
        cmbDupNewCshCP.Margin = New System.Windows.Forms.Padding(4)
        cmbDupNewCshCP.Name = "cmbDupNewCshCP"
        cmbDupNewCshCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbDupNewCshCP.Properties.Appearance.Options.UseBackColor = True
        cmbDupNewCshCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        cmbDupNewCshCP.Properties.DropDownRows = 8
        cmbDupNewCshCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbDupNewCshCP.Properties.HotTrackItems = False
        cmbDupNewCshCP.Properties.NullText = ""
        cmbDupNewCshCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        cmbDupNewCshCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbDupNewCshCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbDupNewCshCP.Size = New System.Drawing.Size(117, 22)
        cmbDupNewCshCP.TabIndex = 3
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        dvpDupCSH.SetValidationRule(cmbDupNewCshCP, ConditionValidationRule15)
        '
        'lblDupNewCodeStatus
        '
        lblDupNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        lblDupNewCodeStatus.Appearance.Image = CType(resources.GetObject("lblDupNewCodeStatus.Appearance.Image"), System.Drawing.Image)
        lblDupNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblDupNewCodeStatus.Appearance.Options.UseForeColor = True
        lblDupNewCodeStatus.Appearance.Options.UseImage = True
        lblDupNewCodeStatus.Appearance.Options.UseImageAlign = True
        lblDupNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        lblDupNewCodeStatus.Location = New System.Drawing.Point(314, 74)
        lblDupNewCodeStatus.Margin = New System.Windows.Forms.Padding(4)
        lblDupNewCodeStatus.Name = "lblDupNewCodeStatus"
        lblDupNewCodeStatus.Size = New System.Drawing.Size(23, 16)
        lblDupNewCodeStatus.TabIndex = 1025
        lblDupNewCodeStatus.Text = "-"
        lblDupNewCodeStatus.Visible = False
        '
        'TxtDupNewDesc
        '
        TxtDupNewDesc.Location = New System.Drawing.Point(132, 135)
        TxtDupNewDesc.Margin = New System.Windows.Forms.Padding(4)
        TxtDupNewDesc.Name = "TxtDupNewDesc"
        TxtDupNewDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtDupNewDesc.Properties.Appearance.Options.UseBackColor = True
        TxtDupNewDesc.Properties.MaxLength = 70
        TxtDupNewDesc.Size = New System.Drawing.Size(299, 22)
        TxtDupNewDesc.TabIndex = 3
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        dvpDuplicate.SetValidationRule(TxtDupNewDesc, ConditionValidationRule16)
        '
        'TxtDupNewName
        '
        TxtDupNewName.Location = New System.Drawing.Point(132, 103)
        TxtDupNewName.Margin = New System.Windows.Forms.Padding(4)
        TxtDupNewName.Name = "TxtDupNewName"
        TxtDupNewName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtDupNewName.Properties.Appearance.Options.UseBackColor = True
        TxtDupNewName.Properties.MaxLength = 50
        TxtDupNewName.Size = New System.Drawing.Size(299, 22)
        TxtDupNewName.TabIndex = 2
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        dvpDuplicate.SetValidationRule(TxtDupNewName, ConditionValidationRule17)
        '
        'TxtDupNewCode
        '
        TxtDupNewCode.Location = New System.Drawing.Point(132, 71)
        TxtDupNewCode.Margin = New System.Windows.Forms.Padding(4)
        TxtDupNewCode.Name = "TxtDupNewCode"
        TxtDupNewCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtDupNewCode.Properties.Appearance.Options.UseBackColor = True
        TxtDupNewCode.Properties.MaxLength = 50
        TxtDupNewCode.Size = New System.Drawing.Size(175, 22)
        TxtDupNewCode.TabIndex = 1
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        dvpDuplicate.SetValidationRule(TxtDupNewCode, ConditionValidationRule18)
        '
        'LblDupNewCode
        '
        LblDupNewCode.Location = New System.Drawing.Point(21, 75)
        LblDupNewCode.Margin = New System.Windows.Forms.Padding(4)
        LblDupNewCode.Name = "LblDupNewCode"
        LblDupNewCode.Size = New System.Drawing.Size(92, 16)
        LblDupNewCode.TabIndex = 1024
        LblDupNewCode.Text = "LblDupNewCode"
        '
        'LblDupNewDesc
        '
        LblDupNewDesc.Location = New System.Drawing.Point(21, 139)
        LblDupNewDesc.Margin = New System.Windows.Forms.Padding(4)
        LblDupNewDesc.Name = "LblDupNewDesc"
        LblDupNewDesc.Size = New System.Drawing.Size(90, 16)
        LblDupNewDesc.TabIndex = 1023
        LblDupNewDesc.Text = "LblDupNewDesc"
        '
        'LblDupNewName
        '
        LblDupNewName.Location = New System.Drawing.Point(21, 107)
        LblDupNewName.Margin = New System.Windows.Forms.Padding(4)
        LblDupNewName.Name = "LblDupNewName"
        LblDupNewName.Size = New System.Drawing.Size(96, 16)
        LblDupNewName.TabIndex = 1022
        LblDupNewName.Text = "LblDupNewName"
        '
        'gcDupOrigin
        '
        gcDupOrigin.Controls.Add(TxtDupOriDesc)
        gcDupOrigin.Controls.Add(TxtDupOriName)
        gcDupOrigin.Controls.Add(TxtDupOriCode)
        gcDupOrigin.Controls.Add(LblDupOriCode)
        gcDupOrigin.Controls.Add(LblDupOriDesc)
        gcDupOrigin.Controls.Add(LblDupOriName)
        gcDupOrigin.Dock = System.Windows.Forms.DockStyle.Left
        gcDupOrigin.Location = New System.Drawing.Point(0, 0)
        gcDupOrigin.Margin = New System.Windows.Forms.Padding(4)
        gcDupOrigin.Name = "gcDupOrigin"
        gcDupOrigin.Size = New System.Drawing.Size(416, 367)
        gcDupOrigin.TabIndex = 0
        gcDupOrigin.Text = "gcDupOrigin"
        '
        'TxtDupOriDesc
        '
        TxtDupOriDesc.Enabled = False
        TxtDupOriDesc.Location = New System.Drawing.Point(120, 135)
        TxtDupOriDesc.Margin = New System.Windows.Forms.Padding(4)
        TxtDupOriDesc.Name = "TxtDupOriDesc"
        TxtDupOriDesc.Size = New System.Drawing.Size(267, 22)
        TxtDupOriDesc.TabIndex = 1027
        '
        'TxtDupOriName
        '
        TxtDupOriName.Enabled = False
        TxtDupOriName.Location = New System.Drawing.Point(120, 103)
        TxtDupOriName.Margin = New System.Windows.Forms.Padding(4)
        TxtDupOriName.Name = "TxtDupOriName"
        TxtDupOriName.Size = New System.Drawing.Size(267, 22)
        TxtDupOriName.TabIndex = 1026
        '
        'TxtDupOriCode
        '
        TxtDupOriCode.Enabled = False
        TxtDupOriCode.Location = New System.Drawing.Point(120, 71)
        TxtDupOriCode.Margin = New System.Windows.Forms.Padding(4)
        TxtDupOriCode.Name = "TxtDupOriCode"
        TxtDupOriCode.Size = New System.Drawing.Size(175, 22)
        TxtDupOriCode.TabIndex = 1025
        '
        'LblDupOriCode
        '
        LblDupOriCode.Location = New System.Drawing.Point(20, 75)
        LblDupOriCode.Margin = New System.Windows.Forms.Padding(4)
        LblDupOriCode.Name = "LblDupOriCode"
        LblDupOriCode.Size = New System.Drawing.Size(84, 16)
        LblDupOriCode.TabIndex = 1024
        LblDupOriCode.Text = "LblDupOriCode"
        '
        'LblDupOriDesc
        '
        LblDupOriDesc.Location = New System.Drawing.Point(20, 139)
        LblDupOriDesc.Margin = New System.Windows.Forms.Padding(4)
        LblDupOriDesc.Name = "LblDupOriDesc"
        LblDupOriDesc.Size = New System.Drawing.Size(82, 16)
        LblDupOriDesc.TabIndex = 1023
        LblDupOriDesc.Text = "LblDupOriDesc"
        '
        'LblDupOriName
        '
        LblDupOriName.Location = New System.Drawing.Point(20, 107)
        LblDupOriName.Margin = New System.Windows.Forms.Padding(4)
        LblDupOriName.Name = "LblDupOriName"
        LblDupOriName.Size = New System.Drawing.Size(88, 16)
        LblDupOriName.TabIndex = 1022
        LblDupOriName.Text = "LblDupOriName"
        '
        'PanelControl1
        '
        PanelControl1.Controls.Add(mmMessage)
        PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelControl1.Location = New System.Drawing.Point(0, 367)
        PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New System.Drawing.Size(925, 176)
        PanelControl1.TabIndex = 2
        '
        'mmMessage
        '
        mmMessage.Dock = System.Windows.Forms.DockStyle.Fill
        mmMessage.EditValue = resources.GetString("mmMessage.EditValue")
        mmMessage.Location = New System.Drawing.Point(2, 2)
        mmMessage.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        mmMessage.Name = "mmMessage"
        mmMessage.Properties.ReadOnly = True
        mmMessage.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        mmMessage.Size = New System.Drawing.Size(921, 172)
        mmMessage.TabIndex = 10
        '
        'BondP3
        '
        BondP3.Controls.Add(gcBondPG3Floater)
        BondP3.Controls.Add(gcBondPG3Inflation)
        BondP3.DescriptionText = ""
        BondP3.Margin = New System.Windows.Forms.Padding(4)
    End Sub

End Class
