Partial Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Dim ConditionValidationRule41 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule42 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        CType(Me.CmbStateCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStateCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStateCP.Size = New System.Drawing.Size(220, 22)
        Me.CmbStateCP.TabIndex = 26
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbStateCP, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbStateCP, ConditionValidationRule2)
        '
        'CmbCityCP
        '
        Me.CmbCityCP.Location = New System.Drawing.Point(134, 155)
        Me.CmbCityCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCityCP.Name = "CmbCityCP"
        Me.CmbCityCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCityCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCityCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCityCP.Properties.DropDownRows = 8
        Me.CmbCityCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCityCP.Properties.HotTrackItems = False
        Me.CmbCityCP.Properties.NullText = ""
        Me.CmbCityCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CType(Me.CmbCityCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCityCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCityCP.Size = New System.Drawing.Size(220, 22)
        Me.CmbCityCP.TabIndex = 27
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbCityCP, ConditionValidationRule3)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbCityCP, ConditionValidationRule4)
        '
        'CmbCountryCP
        '
        Me.CmbCountryCP.Location = New System.Drawing.Point(134, 94)
        Me.CmbCountryCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCountryCP.Name = "CmbCountryCP"
        Me.CmbCountryCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCountryCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountryCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCountryCP.Properties.DropDownRows = 8
        Me.CmbCountryCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCountryCP.Properties.HotTrackItems = False
        Me.CmbCountryCP.Properties.NullText = ""
        Me.CmbCountryCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CType(Me.CmbCountryCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCountryCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountryCP.Size = New System.Drawing.Size(220, 22)
        Me.CmbCountryCP.TabIndex = 25
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbCountryCP, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbCountryCP, ConditionValidationRule6)
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(17, 39)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl17.TabIndex = 40
        Me.LabelControl17.Text = "Address:"
        '
        'TxtAddressCP
        '
        Me.TxtAddressCP.Location = New System.Drawing.Point(134, 36)
        Me.TxtAddressCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAddressCP.Name = "TxtAddressCP"
        Me.TxtAddressCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAddressCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAddressCP.Properties.MaxLength = 150
        Me.TxtAddressCP.Size = New System.Drawing.Size(334, 22)
        Me.TxtAddressCP.TabIndex = 23
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtAddressCP, ConditionValidationRule7)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtAddressCP, ConditionValidationRule8)
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(17, 129)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(35, 16)
        Me.LabelControl18.TabIndex = 68
        Me.LabelControl18.Text = "State:"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(17, 100)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl19.TabIndex = 59
        Me.LabelControl19.Text = "Country:"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(17, 158)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(26, 16)
        Me.LabelControl20.TabIndex = 66
        Me.LabelControl20.Text = "City:"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(17, 70)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl21.TabIndex = 64
        Me.LabelControl21.Text = "Postcode:"
        '
        'TxtPostcodeCP
        '
        Me.TxtPostcodeCP.Location = New System.Drawing.Point(134, 65)
        Me.TxtPostcodeCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPostcodeCP.Name = "TxtPostcodeCP"
        Me.TxtPostcodeCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPostcodeCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPostcodeCP.Properties.MaxLength = 10
        Me.TxtPostcodeCP.Size = New System.Drawing.Size(119, 22)
        Me.TxtPostcodeCP.TabIndex = 24
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtPostcodeCP, ConditionValidationRule9)
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtPostcodeCP, ConditionValidationRule10)
        '
        'TxtOthernameCP
        '
        Me.TxtOthernameCP.Location = New System.Drawing.Point(135, 85)
        Me.TxtOthernameCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOthernameCP.Name = "TxtOthernameCP"
        Me.TxtOthernameCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOthernameCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOthernameCP.Properties.MaxLength = 50
        Me.TxtOthernameCP.Size = New System.Drawing.Size(150, 22)
        Me.TxtOthernameCP.TabIndex = 5
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtOthernameCP, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtOthernameCP, ConditionValidationRule12)
        '
        'CmbSourceIncomeCP
        '
        Me.CmbSourceIncomeCP.Location = New System.Drawing.Point(794, 7)
        Me.CmbSourceIncomeCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSourceIncomeCP.Name = "CmbSourceIncomeCP"
        Me.CmbSourceIncomeCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSourceIncomeCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSourceIncomeCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSourceIncomeCP.Properties.Items.AddRange(New Object() {"Business", "Investment", "Employment", "Savings", "Inheritance", "Others"})
        Me.CmbSourceIncomeCP.Size = New System.Drawing.Size(199, 22)
        Me.CmbSourceIncomeCP.TabIndex = 15
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbSourceIncomeCP, ConditionValidationRule13)
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbSourceIncomeCP, ConditionValidationRule14)
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(9, 114)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl22.TabIndex = 84
        Me.LabelControl22.Text = "Gender:"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(655, 10)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(106, 16)
        Me.LabelControl23.TabIndex = 94
        Me.LabelControl23.Text = "Source of Income:"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(655, 140)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl24.TabIndex = 78
        Me.LabelControl24.Text = "Maturity Date:"
        '
        'DtpMaturityDateCP
        '
        Me.DtpMaturityDateCP.EditValue = Nothing
        Me.DtpMaturityDateCP.Location = New System.Drawing.Point(793, 137)
        Me.DtpMaturityDateCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtpMaturityDateCP.Name = "DtpMaturityDateCP"
        Me.DtpMaturityDateCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpMaturityDateCP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpMaturityDateCP.Size = New System.Drawing.Size(199, 22)
        Me.DtpMaturityDateCP.TabIndex = 20
        '
        'CmbGenderCP
        '
        Me.CmbGenderCP.Location = New System.Drawing.Point(135, 111)
        Me.CmbGenderCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbGenderCP.Name = "CmbGenderCP"
        Me.CmbGenderCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbGenderCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbGenderCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbGenderCP.Properties.Items.AddRange(New Object() {"Male", "Female"})
        Me.CmbGenderCP.Size = New System.Drawing.Size(150, 22)
        Me.CmbGenderCP.TabIndex = 6
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbGenderCP, ConditionValidationRule15)
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbGenderCP, ConditionValidationRule16)
        '
        'CmbAnnualIncomeCP
        '
        Me.CmbAnnualIncomeCP.Location = New System.Drawing.Point(457, 190)
        Me.CmbAnnualIncomeCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbAnnualIncomeCP.Name = "CmbAnnualIncomeCP"
        Me.CmbAnnualIncomeCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAnnualIncomeCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAnnualIncomeCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbAnnualIncomeCP.Properties.Items.AddRange(New Object() {"Up to RM50,000", "RM50,001 to RM100,000", "RM100,001 to RM300,000", "Above RM300,000"})
        Me.CmbAnnualIncomeCP.Size = New System.Drawing.Size(178, 22)
        Me.CmbAnnualIncomeCP.TabIndex = 14
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbAnnualIncomeCP, ConditionValidationRule17)
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbAnnualIncomeCP, ConditionValidationRule18)
        '
        'TxtIncomeTaxCP
        '
        Me.TxtIncomeTaxCP.Location = New System.Drawing.Point(794, 164)
        Me.TxtIncomeTaxCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtIncomeTaxCP.Name = "TxtIncomeTaxCP"
        Me.TxtIncomeTaxCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtIncomeTaxCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtIncomeTaxCP.Size = New System.Drawing.Size(198, 22)
        Me.TxtIncomeTaxCP.TabIndex = 21
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtIncomeTaxCP, ConditionValidationRule19)
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtIncomeTaxCP, ConditionValidationRule20)
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(9, 140)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl25.TabIndex = 86
        Me.LabelControl25.Text = "Marital Status:"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(310, 193)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(90, 16)
        Me.LabelControl26.TabIndex = 92
        Me.LabelControl26.Text = "Annual Income:"
        '
        'Txt2ndIdentifierCP
        '
        Me.Txt2ndIdentifierCP.Location = New System.Drawing.Point(794, 111)
        Me.Txt2ndIdentifierCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txt2ndIdentifierCP.Name = "Txt2ndIdentifierCP"
        Me.Txt2ndIdentifierCP.Properties.MaxLength = 15
        Me.Txt2ndIdentifierCP.Size = New System.Drawing.Size(198, 22)
        Me.Txt2ndIdentifierCP.TabIndex = 19
        '
        'CmbMaritalStatusCP
        '
        Me.CmbMaritalStatusCP.Location = New System.Drawing.Point(135, 137)
        Me.CmbMaritalStatusCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbMaritalStatusCP.Name = "CmbMaritalStatusCP"
        Me.CmbMaritalStatusCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMaritalStatusCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMaritalStatusCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbMaritalStatusCP.Properties.Items.AddRange(New Object() {"Single", "Married", "Others"})
        Me.CmbMaritalStatusCP.Size = New System.Drawing.Size(150, 22)
        Me.CmbMaritalStatusCP.TabIndex = 8
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbMaritalStatusCP, ConditionValidationRule21)
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbMaritalStatusCP, ConditionValidationRule22)
        '
        'TxtEmailCP
        '
        Me.TxtEmailCP.Location = New System.Drawing.Point(793, 85)
        Me.TxtEmailCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEmailCP.Name = "TxtEmailCP"
        Me.TxtEmailCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEmailCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmailCP.Properties.MaxLength = 50
        Me.TxtEmailCP.Size = New System.Drawing.Size(199, 22)
        Me.TxtEmailCP.TabIndex = 18
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtEmailCP, ConditionValidationRule23)
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtEmailCP, ConditionValidationRule24)
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(655, 87)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl27.TabIndex = 42
        Me.LabelControl27.Text = "Email:"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(655, 114)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(130, 16)
        Me.LabelControl28.TabIndex = 76
        Me.LabelControl28.Text = "2nd Identifier Number:"
        '
        'TxtMobileCP
        '
        Me.TxtMobileCP.Location = New System.Drawing.Point(793, 58)
        Me.TxtMobileCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMobileCP.Name = "TxtMobileCP"
        Me.TxtMobileCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMobileCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMobileCP.Properties.MaxLength = 15
        Me.TxtMobileCP.Size = New System.Drawing.Size(199, 22)
        Me.TxtMobileCP.TabIndex = 17
        ConditionValidationRule25.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule25.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtMobileCP, ConditionValidationRule25)
        ConditionValidationRule26.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule26.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtMobileCP, ConditionValidationRule26)
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(655, 167)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(121, 16)
        Me.LabelControl29.TabIndex = 74
        Me.LabelControl29.Text = "Income Tax Number:"
        '
        'TxtTelCP
        '
        Me.TxtTelCP.Location = New System.Drawing.Point(793, 33)
        Me.TxtTelCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTelCP.Name = "TxtTelCP"
        Me.TxtTelCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTelCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTelCP.Properties.MaxLength = 15
        Me.TxtTelCP.Size = New System.Drawing.Size(199, 22)
        Me.TxtTelCP.TabIndex = 16
        ConditionValidationRule27.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule27.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtTelCP, ConditionValidationRule27)
        ConditionValidationRule28.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule28.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtTelCP, ConditionValidationRule28)
        '
        'CmbReligionCP
        '
        Me.CmbReligionCP.Location = New System.Drawing.Point(457, 137)
        Me.CmbReligionCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbReligionCP.Name = "CmbReligionCP"
        Me.CmbReligionCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbReligionCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbReligionCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbReligionCP.Properties.Items.AddRange(New Object() {"Islam", "Buddhist", "Christian", "Hindu", "Others"})
        Me.CmbReligionCP.Size = New System.Drawing.Size(178, 22)
        Me.CmbReligionCP.TabIndex = 12
        ConditionValidationRule29.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule29.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbReligionCP, ConditionValidationRule29)
        ConditionValidationRule30.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule30.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbReligionCP, ConditionValidationRule30)
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(655, 61)
        Me.LabelControl31.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl31.TabIndex = 38
        Me.LabelControl31.Text = "Mobile:"
        '
        'CmbOccupationCP
        '
        Me.CmbOccupationCP.Location = New System.Drawing.Point(457, 164)
        Me.CmbOccupationCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbOccupationCP.Name = "CmbOccupationCP"
        Me.CmbOccupationCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbOccupationCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbOccupationCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbOccupationCP.Properties.Items.AddRange(New Object() {"Student", "Clerical", "Executive", "Managerial", "Sr Management", "Director", "Businessman", "Housewife", "Pensioner", "Professional", "Others"})
        Me.CmbOccupationCP.Size = New System.Drawing.Size(178, 22)
        Me.CmbOccupationCP.TabIndex = 13
        ConditionValidationRule31.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule31.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbOccupationCP, ConditionValidationRule31)
        ConditionValidationRule32.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule32.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbOccupationCP, ConditionValidationRule32)
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(9, 167)
        Me.LabelControl32.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl32.TabIndex = 30
        Me.LabelControl32.Text = "Date Of Birth:"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(655, 35)
        Me.LabelControl33.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl33.TabIndex = 36
        Me.LabelControl33.Text = "Tel:"
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(310, 140)
        Me.LabelControl34.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl34.TabIndex = 90
        Me.LabelControl34.Text = "Religion:"
        '
        'dtDobCP
        '
        Me.dtDobCP.EditValue = Nothing
        Me.dtDobCP.Location = New System.Drawing.Point(135, 164)
        Me.dtDobCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtDobCP.Name = "dtDobCP"
        Me.dtDobCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDobCP.Properties.Appearance.Options.UseBackColor = True
        Me.dtDobCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDobCP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDobCP.Size = New System.Drawing.Size(150, 22)
        Me.dtDobCP.TabIndex = 7
        ConditionValidationRule33.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule33.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.dtDobCP, ConditionValidationRule33)
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule34.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.dtDobCP, ConditionValidationRule34)
        '
        'CmbRaceCP
        '
        Me.CmbRaceCP.Location = New System.Drawing.Point(457, 85)
        Me.CmbRaceCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbRaceCP.Name = "CmbRaceCP"
        Me.CmbRaceCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRaceCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRaceCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRaceCP.Properties.Items.AddRange(New Object() {"Malay", "Chinese", "Indian", "Others"})
        Me.CmbRaceCP.Size = New System.Drawing.Size(178, 22)
        Me.CmbRaceCP.TabIndex = 10
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule35.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbRaceCP, ConditionValidationRule35)
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbRaceCP, ConditionValidationRule36)
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(310, 62)
        Me.LabelControl35.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(128, 16)
        Me.LabelControl35.TabIndex = 32
        Me.LabelControl35.Text = "IC / Passport Number:"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(310, 87)
        Me.LabelControl36.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(33, 16)
        Me.LabelControl36.TabIndex = 88
        Me.LabelControl36.Text = "Race:"
        '
        'TxtICNumberCP
        '
        Me.TxtICNumberCP.Location = New System.Drawing.Point(457, 59)
        Me.TxtICNumberCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtICNumberCP.Name = "TxtICNumberCP"
        Me.TxtICNumberCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtICNumberCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtICNumberCP.Properties.MaxLength = 15
        Me.TxtICNumberCP.Size = New System.Drawing.Size(178, 22)
        Me.TxtICNumberCP.TabIndex = 9
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtICNumberCP, ConditionValidationRule37)
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtICNumberCP, ConditionValidationRule38)
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(310, 114)
        Me.LabelControl37.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(64, 16)
        Me.LabelControl37.TabIndex = 7
        Me.LabelControl37.Text = "Nationality:"
        '
        'CmbNationalityCP
        '
        Me.CmbNationalityCP.Location = New System.Drawing.Point(457, 111)
        Me.CmbNationalityCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbNationalityCP.Name = "CmbNationalityCP"
        Me.CmbNationalityCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbNationalityCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbNationalityCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbNationalityCP.Properties.Items.AddRange(New Object() {"Malaysia, Bumiputera", "Malaysian, Non Bumiputera", "Others"})
        Me.CmbNationalityCP.Size = New System.Drawing.Size(178, 22)
        Me.CmbNationalityCP.TabIndex = 11
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbNationalityCP, ConditionValidationRule39)
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbNationalityCP, ConditionValidationRule40)
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(310, 167)
        Me.LabelControl38.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(68, 16)
        Me.LabelControl38.TabIndex = 34
        Me.LabelControl38.Text = "Occupation:"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(5, 537)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1019, 223)
        Me.XtraScrollableControl2.TabIndex = 115
        '
        'PgIndividual2
        '
        Me.PgIndividual2.Controls.Add(Me.LabelTaxDeclare)
        Me.PgIndividual2.Controls.Add(Me.CmbTaxDeclare)
        Me.PgIndividual2.Controls.Add(Me.GridControl1)
        Me.PgIndividual2.Controls.Add(Me.BtnDelete)
        Me.PgIndividual2.Controls.Add(Me.BtnSearch)
        Me.PgIndividual2.DescriptionText = ""
        Me.PgIndividual2.Name = "PgIndividual2"
        Me.PgIndividual2.Size = New System.Drawing.Size(1030, 771)
        Me.PgIndividual2.Text = "Individual Details "
        '
        'LabelTaxDeclare
        '
        Me.LabelTaxDeclare.Location = New System.Drawing.Point(19, 59)
        Me.LabelTaxDeclare.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelTaxDeclare.Name = "LabelTaxDeclare"
        Me.LabelTaxDeclare.Size = New System.Drawing.Size(73, 16)
        Me.LabelTaxDeclare.TabIndex = 114
        Me.LabelTaxDeclare.Text = "Tax Declare:"
        '
        'CmbTaxDeclare
        '
        Me.CmbTaxDeclare.Location = New System.Drawing.Point(160, 56)
        Me.CmbTaxDeclare.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTaxDeclare.Name = "CmbTaxDeclare"
        Me.CmbTaxDeclare.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTaxDeclare.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTaxDeclare.Properties.Items.AddRange(New Object() {"Tax resident of Malaysia and do not have tax residency with other countries", "Tax resident of Malaysia and have tax residency with other countries", "Not tax resident of Malaysia and do not have tax residency with other countries", "Not tax resident of Malaysia and have tax residency with other countries"})
        Me.CmbTaxDeclare.Size = New System.Drawing.Size(351, 22)
        Me.CmbTaxDeclare.TabIndex = 115
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule41.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbTaxDeclare, ConditionValidationRule41)
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.dvpPgInd2.SetValidationRule(Me.CmbTaxDeclare, ConditionValidationRule42)
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(3, 117)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbcountryid, Me.RepositoryItemComboBox1, Me.cmbReasonInd})
        Me.GridControl1.Size = New System.Drawing.Size(1019, 502)
    End Sub

End Class
