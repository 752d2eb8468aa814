Partial Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim ConditionValidationRule42 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule43 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule44 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule45 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule46 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule47 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule48 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule49 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule50 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule51 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule52 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule53 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule54 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule55 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule56 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule57 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule58 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule59 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule60 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule61 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule62 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule63 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule64 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule65 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule66 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule67 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule68 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule69 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule70 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule71 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule72 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule73 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtDepartment, ConditionValidationRule42)
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule43.ErrorText = "This value is not valid"
        Me.dvpCorporate.SetValidationRule(Me.TxtDepartment, ConditionValidationRule43)
        '
        'PanelControl2
        '
        Me.PanelControl2.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1024, 716)
        Me.PanelControl2.TabIndex = 102
        '
        'PgControlPerson
        '
        Me.PgControlPerson.Controls.Add(Me.PanelControl5)
        Me.PgControlPerson.DescriptionText = ""
        Me.PgControlPerson.Name = "PgControlPerson"
        Me.PgControlPerson.Size = New System.Drawing.Size(1030, 771)
        Me.PgControlPerson.Text = "Controlling Person Details"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.TxtLegalNameCP)
        Me.PanelControl5.Controls.Add(Me.LabelLegalNameCP)
        Me.PanelControl5.Controls.Add(Me.CmbPLACP)
        Me.PanelControl5.Controls.Add(Me.LabelControl2)
        Me.PanelControl5.Controls.Add(Me.CmbPTCP)
        Me.PanelControl5.Controls.Add(Me.CmbPLPCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl3)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Controls.Add(Me.CmbBirthTownCP)
        Me.PanelControl5.Controls.Add(Me.CmbBirthCountryCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl7)
        Me.PanelControl5.Controls.Add(Me.CmbSalutationCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl8)
        Me.PanelControl5.Controls.Add(Me.TxtSurnameCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl9)
        Me.PanelControl5.Controls.Add(Me.CmbRiskCP)
        Me.PanelControl5.Controls.Add(Me.TxtFirstnameCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl10)
        Me.PanelControl5.Controls.Add(Me.LabelControl11)
        Me.PanelControl5.Controls.Add(Me.GroupControl3)
        Me.PanelControl5.Controls.Add(Me.CheckEdit1)
        Me.PanelControl5.Controls.Add(Me.GroupControl4)
        Me.PanelControl5.Controls.Add(Me.TxtOthernameCP)
        Me.PanelControl5.Controls.Add(Me.CmbSourceIncomeCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl22)
        Me.PanelControl5.Controls.Add(Me.LabelControl23)
        Me.PanelControl5.Controls.Add(Me.LabelControl24)
        Me.PanelControl5.Controls.Add(Me.DtpMaturityDateCP)
        Me.PanelControl5.Controls.Add(Me.CmbGenderCP)
        Me.PanelControl5.Controls.Add(Me.CmbAnnualIncomeCP)
        Me.PanelControl5.Controls.Add(Me.TxtIncomeTaxCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.LabelControl26)
        Me.PanelControl5.Controls.Add(Me.Txt2ndIdentifierCP)
        Me.PanelControl5.Controls.Add(Me.CmbMaritalStatusCP)
        Me.PanelControl5.Controls.Add(Me.TxtEmailCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl27)
        Me.PanelControl5.Controls.Add(Me.LabelControl28)
        Me.PanelControl5.Controls.Add(Me.TxtMobileCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl29)
        Me.PanelControl5.Controls.Add(Me.TxtTelCP)
        Me.PanelControl5.Controls.Add(Me.CmbReligionCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl31)
        Me.PanelControl5.Controls.Add(Me.CmbOccupationCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl32)
        Me.PanelControl5.Controls.Add(Me.LabelControl33)
        Me.PanelControl5.Controls.Add(Me.LabelControl34)
        Me.PanelControl5.Controls.Add(Me.dtDobCP)
        Me.PanelControl5.Controls.Add(Me.CmbRaceCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl35)
        Me.PanelControl5.Controls.Add(Me.LabelControl36)
        Me.PanelControl5.Controls.Add(Me.TxtICNumberCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl37)
        Me.PanelControl5.Controls.Add(Me.CmbNationalityCP)
        Me.PanelControl5.Controls.Add(Me.LabelControl38)
        Me.PanelControl5.Controls.Add(Me.XtraScrollableControl2)
        Me.PanelControl5.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1024, 765)
        Me.PanelControl5.TabIndex = 102
        '
        'TxtLegalNameCP
        '
        Me.TxtLegalNameCP.Location = New System.Drawing.Point(135, 244)
        Me.TxtLegalNameCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLegalNameCP.Name = "TxtLegalNameCP"
        Me.TxtLegalNameCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLegalNameCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLegalNameCP.Size = New System.Drawing.Size(500, 22)
        ToolTipTitleItem7.Text = "Legal Name"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Separate Legal Name by comma "
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.TxtLegalNameCP.SuperTip = SuperToolTip7
        Me.TxtLegalNameCP.TabIndex = 114
        ConditionValidationRule44.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule44.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtLegalNameCP, ConditionValidationRule44)
        ConditionValidationRule45.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule45.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtLegalNameCP, ConditionValidationRule45)
        '
        'LabelLegalNameCP
        '
        Me.LabelLegalNameCP.Location = New System.Drawing.Point(9, 247)
        Me.LabelLegalNameCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelLegalNameCP.Name = "LabelLegalNameCP"
        Me.LabelLegalNameCP.Size = New System.Drawing.Size(72, 16)
        Me.LabelLegalNameCP.TabIndex = 113
        Me.LabelLegalNameCP.Text = "Legal Name:"
        '
        'CmbPLACP
        '
        Me.CmbPLACP.Location = New System.Drawing.Point(457, 217)
        Me.CmbPLACP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPLACP.Name = "CmbPLACP"
        Me.CmbPLACP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPLACP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPLACP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPLACP.Properties.Items.AddRange(New Object() {"Settlor - equivalent", "Trustee - equivalent", "Protector - equivalent", "Beneficiary - equivalent", "Other - equivalent"})
        Me.CmbPLACP.Size = New System.Drawing.Size(178, 22)
        Me.CmbPLACP.TabIndex = 105
        ConditionValidationRule46.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule46.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbPLACP, ConditionValidationRule46)
        ConditionValidationRule47.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule47.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbPLACP, ConditionValidationRule47)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(310, 220)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl2.TabIndex = 104
        Me.LabelControl2.Text = "ControlPLA:"
        '
        'CmbPTCP
        '
        Me.CmbPTCP.Location = New System.Drawing.Point(135, 217)
        Me.CmbPTCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPTCP.Name = "CmbPTCP"
        Me.CmbPTCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPTCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPTCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPTCP.Properties.Items.AddRange(New Object() {"Settlor", "Trustee", "Protector", "Beneficiary", "Other"})
        Me.CmbPTCP.Size = New System.Drawing.Size(150, 22)
        Me.CmbPTCP.TabIndex = 103
        ConditionValidationRule48.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule48.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbPTCP, ConditionValidationRule48)
        ConditionValidationRule49.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule49.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbPTCP, ConditionValidationRule49)
        '
        'CmbPLPCP
        '
        Me.CmbPLPCP.Location = New System.Drawing.Point(135, 191)
        Me.CmbPLPCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPLPCP.Name = "CmbPLPCP"
        Me.CmbPLPCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPLPCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPLPCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPLPCP.Properties.Items.AddRange(New Object() {"Control by ownership", "Control by other means", "Senior managing official"})
        Me.CmbPLPCP.Size = New System.Drawing.Size(150, 22)
        Me.CmbPLPCP.TabIndex = 102
        ConditionValidationRule50.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule50.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbPLPCP, ConditionValidationRule50)
        ConditionValidationRule51.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule51.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbPLPCP, ConditionValidationRule51)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 220)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl3.TabIndex = 101
        Me.LabelControl3.Text = "ControlPT:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 193)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl4.TabIndex = 100
        Me.LabelControl4.Text = "ControlPLP:"
        '
        'CmbBirthTownCP
        '
        Me.CmbBirthTownCP.Location = New System.Drawing.Point(457, 33)
        Me.CmbBirthTownCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBirthTownCP.Name = "CmbBirthTownCP"
        Me.CmbBirthTownCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBirthTownCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBirthTownCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBirthTownCP.Properties.DropDownRows = 8
        Me.CmbBirthTownCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBirthTownCP.Properties.HotTrackItems = False
        Me.CmbBirthTownCP.Properties.NullText = ""
        Me.CmbBirthTownCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBirthTownCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbBirthTownCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBirthTownCP.Size = New System.Drawing.Size(178, 22)
        Me.CmbBirthTownCP.TabIndex = 99
        ConditionValidationRule52.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule52.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbBirthTownCP, ConditionValidationRule52)
        ConditionValidationRule53.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule53.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbBirthTownCP, ConditionValidationRule53)
        '
        'CmbBirthCountryCP
        '
        Me.CmbBirthCountryCP.Location = New System.Drawing.Point(457, 7)
        Me.CmbBirthCountryCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBirthCountryCP.Name = "CmbBirthCountryCP"
        Me.CmbBirthCountryCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBirthCountryCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBirthCountryCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBirthCountryCP.Properties.DropDownRows = 8
        Me.CmbBirthCountryCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBirthCountryCP.Properties.HotTrackItems = False
        Me.CmbBirthCountryCP.Properties.NullText = ""
        Me.CmbBirthCountryCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBirthCountryCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbBirthCountryCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBirthCountryCP.Size = New System.Drawing.Size(178, 22)
        Me.CmbBirthCountryCP.TabIndex = 98
        ConditionValidationRule54.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule54.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbBirthCountryCP, ConditionValidationRule54)
        ConditionValidationRule55.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule55.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbBirthCountryCP, ConditionValidationRule55)
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(310, 10)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(79, 16)
        Me.LabelControl5.TabIndex = 97
        Me.LabelControl5.Text = "Birth Country:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(310, 35)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl6.TabIndex = 96
        Me.LabelControl6.Text = "Birth Town:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(9, 10)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl7.TabIndex = 22
        Me.LabelControl7.Text = "Salutation:"
        '
        'CmbSalutationCP
        '
        Me.CmbSalutationCP.Location = New System.Drawing.Point(135, 7)
        Me.CmbSalutationCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSalutationCP.Name = "CmbSalutationCP"
        Me.CmbSalutationCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSalutationCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSalutationCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSalutationCP.Properties.Items.AddRange(New Object() {"Mrs", "Ms", "Mr", "Sir", "Dr", "Dato", "Datin", "Datuk", "Dato’"})
        Me.CmbSalutationCP.Size = New System.Drawing.Size(150, 22)
        Me.CmbSalutationCP.TabIndex = 2
        ConditionValidationRule56.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule56.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbSalutationCP, ConditionValidationRule56)
        ConditionValidationRule57.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule57.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbSalutationCP, ConditionValidationRule57)
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 36)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl8.TabIndex = 24
        Me.LabelControl8.Text = "Sur Name:"
        '
        'TxtSurnameCP
        '
        Me.TxtSurnameCP.Location = New System.Drawing.Point(135, 33)
        Me.TxtSurnameCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSurnameCP.Name = "TxtSurnameCP"
        Me.TxtSurnameCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSurnameCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSurnameCP.Properties.MaxLength = 50
        Me.TxtSurnameCP.Size = New System.Drawing.Size(150, 22)
        Me.TxtSurnameCP.TabIndex = 3
        ConditionValidationRule58.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule58.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtSurnameCP, ConditionValidationRule58)
        ConditionValidationRule59.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule59.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtSurnameCP, ConditionValidationRule59)
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(9, 62)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl9.TabIndex = 26
        Me.LabelControl9.Text = "First Name:"
        '
        'CmbRiskCP
        '
        Me.CmbRiskCP.Location = New System.Drawing.Point(793, 190)
        Me.CmbRiskCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbRiskCP.Name = "CmbRiskCP"
        Me.CmbRiskCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRiskCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRiskCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRiskCP.Properties.Items.AddRange(New Object() {"Low", "Medium", "High"})
        Me.CmbRiskCP.Size = New System.Drawing.Size(200, 22)
        Me.CmbRiskCP.TabIndex = 22
        ConditionValidationRule60.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule60.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbRiskCP, ConditionValidationRule60)
        ConditionValidationRule61.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule61.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbRiskCP, ConditionValidationRule61)
        '
        'TxtFirstnameCP
        '
        Me.TxtFirstnameCP.Location = New System.Drawing.Point(135, 59)
        Me.TxtFirstnameCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFirstnameCP.Name = "TxtFirstnameCP"
        Me.TxtFirstnameCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFirstnameCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFirstnameCP.Properties.MaxLength = 50
        Me.TxtFirstnameCP.Size = New System.Drawing.Size(150, 22)
        Me.TxtFirstnameCP.TabIndex = 4
        ConditionValidationRule62.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule62.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtFirstnameCP, ConditionValidationRule62)
        ConditionValidationRule63.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule63.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtFirstnameCP, ConditionValidationRule63)
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(655, 194)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(28, 16)
        Me.LabelControl10.TabIndex = 95
        Me.LabelControl10.Text = "Risk:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(9, 88)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(74, 16)
        Me.LabelControl11.TabIndex = 28
        Me.LabelControl11.Text = "Other Name:"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.CmbMailStateCP)
        Me.GroupControl3.Controls.Add(Me.CmbMailCityCP)
        Me.GroupControl3.Controls.Add(Me.CmbMailCountryCP)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.TxtMailAddressCP)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Controls.Add(Me.LabelControl16)
        Me.GroupControl3.Controls.Add(Me.TxtMailPostcodeCP)
        Me.GroupControl3.Location = New System.Drawing.Point(525, 295)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(494, 194)
        Me.GroupControl3.TabIndex = 71
        Me.GroupControl3.Text = "Mailing Address"
        '
        'CmbMailStateCP
        '
        Me.CmbMailStateCP.Location = New System.Drawing.Point(134, 124)
        Me.CmbMailStateCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMailStateCP.Name = "CmbMailStateCP"
        Me.CmbMailStateCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMailStateCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailStateCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMailStateCP.Properties.DropDownRows = 8
        Me.CmbMailStateCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMailStateCP.Properties.HotTrackItems = False
        Me.CmbMailStateCP.Properties.NullText = ""
        Me.CmbMailStateCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMailStateCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbMailStateCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailStateCP.Size = New System.Drawing.Size(220, 22)
        Me.CmbMailStateCP.TabIndex = 31
        ConditionValidationRule64.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule64.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbMailStateCP, ConditionValidationRule64)
        ConditionValidationRule65.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule65.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbMailStateCP, ConditionValidationRule65)
        '
        'CmbMailCityCP
        '
        Me.CmbMailCityCP.Location = New System.Drawing.Point(134, 154)
        Me.CmbMailCityCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMailCityCP.Name = "CmbMailCityCP"
        Me.CmbMailCityCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMailCityCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailCityCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMailCityCP.Properties.DropDownRows = 8
        Me.CmbMailCityCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMailCityCP.Properties.HotTrackItems = False
        Me.CmbMailCityCP.Properties.NullText = ""
        Me.CmbMailCityCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMailCityCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbMailCityCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailCityCP.Size = New System.Drawing.Size(220, 22)
        Me.CmbMailCityCP.TabIndex = 32
        ConditionValidationRule66.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule66.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbMailCityCP, ConditionValidationRule66)
        ConditionValidationRule67.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule67.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbMailCityCP, ConditionValidationRule67)
        '
        'CmbMailCountryCP
        '
        Me.CmbMailCountryCP.Location = New System.Drawing.Point(134, 96)
        Me.CmbMailCountryCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMailCountryCP.Name = "CmbMailCountryCP"
        Me.CmbMailCountryCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMailCountryCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailCountryCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMailCountryCP.Properties.DropDownRows = 8
        Me.CmbMailCountryCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMailCountryCP.Properties.HotTrackItems = False
        Me.CmbMailCountryCP.Properties.NullText = ""
        Me.CmbMailCountryCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMailCountryCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbMailCountryCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailCountryCP.Size = New System.Drawing.Size(220, 22)
        Me.CmbMailCountryCP.TabIndex = 30
        ConditionValidationRule68.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule68.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbMailCountryCP, ConditionValidationRule68)
        ConditionValidationRule69.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule69.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.CmbMailCountryCP, ConditionValidationRule69)
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(17, 39)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl12.TabIndex = 40
        Me.LabelControl12.Text = "Address:"
        '
        'TxtMailAddressCP
        '
        Me.TxtMailAddressCP.Location = New System.Drawing.Point(134, 36)
        Me.TxtMailAddressCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMailAddressCP.Name = "TxtMailAddressCP"
        Me.TxtMailAddressCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMailAddressCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailAddressCP.Properties.MaxLength = 150
        Me.TxtMailAddressCP.Size = New System.Drawing.Size(334, 22)
        Me.TxtMailAddressCP.TabIndex = 28
        ConditionValidationRule70.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule70.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtMailAddressCP, ConditionValidationRule70)
        ConditionValidationRule71.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule71.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtMailAddressCP, ConditionValidationRule71)
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(17, 129)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(35, 16)
        Me.LabelControl13.TabIndex = 68
        Me.LabelControl13.Text = "State:"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(17, 100)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl14.TabIndex = 59
        Me.LabelControl14.Text = "Country:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(17, 158)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(26, 16)
        Me.LabelControl15.TabIndex = 66
        Me.LabelControl15.Text = "City:"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(17, 70)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl16.TabIndex = 64
        Me.LabelControl16.Text = "Postcode:"
        '
        'TxtMailPostcodeCP
        '
        Me.TxtMailPostcodeCP.Location = New System.Drawing.Point(134, 65)
        Me.TxtMailPostcodeCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMailPostcodeCP.Name = "TxtMailPostcodeCP"
        Me.TxtMailPostcodeCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMailPostcodeCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailPostcodeCP.Properties.MaxLength = 10
        Me.TxtMailPostcodeCP.Size = New System.Drawing.Size(119, 22)
        Me.TxtMailPostcodeCP.TabIndex = 29
        ConditionValidationRule72.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule72.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.TxtMailPostcodeCP, ConditionValidationRule72)
        ConditionValidationRule73.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule73.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.TxtMailPostcodeCP, ConditionValidationRule73)
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(525, 273)
        Me.CheckEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Same as Correspondence Address"
        Me.CheckEdit1.Size = New System.Drawing.Size(230, 20)
        Me.CheckEdit1.TabIndex = 72
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.CmbStateCP)
        Me.GroupControl4.Controls.Add(Me.CmbCityCP)
        Me.GroupControl4.Controls.Add(Me.CmbCountryCP)
        Me.GroupControl4.Controls.Add(Me.LabelControl17)
        Me.GroupControl4.Controls.Add(Me.TxtAddressCP)
        Me.GroupControl4.Controls.Add(Me.LabelControl18)
        Me.GroupControl4.Controls.Add(Me.LabelControl19)
        Me.GroupControl4.Controls.Add(Me.LabelControl20)
        Me.GroupControl4.Controls.Add(Me.LabelControl21)
        Me.GroupControl4.Controls.Add(Me.TxtPostcodeCP)
        Me.GroupControl4.Location = New System.Drawing.Point(5, 295)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(491, 194)
        Me.GroupControl4.TabIndex = 70
        Me.GroupControl4.Text = "Correspondence Address"
        '
        'CmbStateCP
        '
        Me.CmbStateCP.Location = New System.Drawing.Point(134, 123)
        Me.CmbStateCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStateCP.Name = "CmbStateCP"
        Me.CmbStateCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStateCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStateCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStateCP.Properties.DropDownRows = 8
        Me.CmbStateCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStateCP.Properties.HotTrackItems = False
        Me.CmbStateCP.Properties.NullText = ""
        Me.CmbStateCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
    End Sub

End Class
