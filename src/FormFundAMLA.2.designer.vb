Partial Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule63 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule64 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule65 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule66 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule25 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule26 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule27 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule28 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule29 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule30 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Dim ConditionValidationRule43 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        CmbBirthCountry.Properties.HotTrackItems = False
        CmbBirthCountry.Properties.NullText = ""
        CmbBirthCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CmbBirthCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBirthCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBirthCountry.Size = New System.Drawing.Size(176, 22)
        CmbBirthCountry.TabIndex = 98
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(CmbBirthCountry, ConditionValidationRule9)
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(CmbBirthCountry, ConditionValidationRule10)
        LabelBirthCountry.Location = New System.Drawing.Point(310, 12)
        LabelBirthCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelBirthCountry.Name = "LabelBirthCountry"
        LabelBirthCountry.Size = New System.Drawing.Size(79, 16)
        LabelBirthCountry.TabIndex = 97
        LabelBirthCountry.Text = "Birth Country:"
        LabelBirthTown.Location = New System.Drawing.Point(310, 40)
        LabelBirthTown.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelBirthTown.Name = "LabelBirthTown"
        LabelBirthTown.Size = New System.Drawing.Size(67, 16)
        LabelBirthTown.TabIndex = 96
        LabelBirthTown.Text = "Birth Town:"
        LabelSalutation.Location = New System.Drawing.Point(9, 12)
        LabelSalutation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelSalutation.Name = "LabelSalutation"
        LabelSalutation.Size = New System.Drawing.Size(62, 16)
        LabelSalutation.TabIndex = 22
        LabelSalutation.Text = "Salutation:"
        CmbSalutation.Location = New System.Drawing.Point(144, 9)
        CmbSalutation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        CmbSalutation.Name = "CmbSalutation"
        CmbSalutation.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbSalutation.Properties.Appearance.Options.UseBackColor = True
        CmbSalutation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbSalutation.Properties.Items.AddRange(New Object() {"Mrs", "Ms", "Mr", "Sir", "Dr", "Dato", "Datin", "Datuk", "Dato’"})
        CmbSalutation.Size = New System.Drawing.Size(150, 22)
        CmbSalutation.TabIndex = 2
        ConditionValidationRule63.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule63.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(CmbSalutation, ConditionValidationRule63)
        ConditionValidationRule64.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule64.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(CmbSalutation, ConditionValidationRule64)
        LabelSurName.Location = New System.Drawing.Point(9, 40)
        LabelSurName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelSurName.Name = "LabelSurName"
        LabelSurName.Size = New System.Drawing.Size(62, 16)
        LabelSurName.TabIndex = 24
        LabelSurName.Text = "Sur Name:"
        TxtSurName.Location = New System.Drawing.Point(144, 37)
        TxtSurName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TxtSurName.Name = "TxtSurName"
        TxtSurName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtSurName.Properties.Appearance.Options.UseBackColor = True
        TxtSurName.Properties.MaxLength = 50
        TxtSurName.Size = New System.Drawing.Size(150, 22)
        TxtSurName.TabIndex = 3
        ConditionValidationRule65.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule65.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtSurName, ConditionValidationRule65)
        ConditionValidationRule66.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule66.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtSurName, ConditionValidationRule66)
        LabelFirstName.Location = New System.Drawing.Point(9, 67)
        LabelFirstName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelFirstName.Name = "LabelFirstName"
        LabelFirstName.Size = New System.Drawing.Size(67, 16)
        LabelFirstName.TabIndex = 26
        LabelFirstName.Text = "First Name:"
        CmbRisk.Location = New System.Drawing.Point(802, 171)
        CmbRisk.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        CmbRisk.Name = "CmbRisk"
        CmbRisk.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbRisk.Properties.Appearance.Options.UseBackColor = True
        CmbRisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbRisk.Properties.Items.AddRange(New Object() {"Low", "Medium", "High"})
        CmbRisk.Size = New System.Drawing.Size(199, 22)
        CmbRisk.TabIndex = 22
        ConditionValidationRule25.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule25.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(CmbRisk, ConditionValidationRule25)
        ConditionValidationRule26.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule26.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(CmbRisk, ConditionValidationRule26)
        TxtFirstName.Location = New System.Drawing.Point(144, 64)
        TxtFirstName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TxtFirstName.Name = "TxtFirstName"
        TxtFirstName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtFirstName.Properties.Appearance.Options.UseBackColor = True
        TxtFirstName.Properties.MaxLength = 50
        TxtFirstName.Size = New System.Drawing.Size(150, 22)
        TxtFirstName.TabIndex = 4
        ConditionValidationRule27.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule27.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtFirstName, ConditionValidationRule27)
        ConditionValidationRule28.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule28.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtFirstName, ConditionValidationRule28)
        LabelRisk.Location = New System.Drawing.Point(661, 174)
        LabelRisk.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelRisk.Name = "LabelRisk"
        LabelRisk.Size = New System.Drawing.Size(28, 16)
        LabelRisk.TabIndex = 95
        LabelRisk.Text = "Risk:"
        LabelOtherName.Location = New System.Drawing.Point(9, 94)
        LabelOtherName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelOtherName.Name = "LabelOtherName"
        LabelOtherName.Size = New System.Drawing.Size(74, 16)
        LabelOtherName.TabIndex = 28
        LabelOtherName.Text = "Other Name:"
        GroupControlMailingAdd.Controls.Add(TxtMailState)
        GroupControlMailingAdd.Controls.Add(TxtMailCity)
        GroupControlMailingAdd.Controls.Add(CMBMailCountry)
        GroupControlMailingAdd.Controls.Add(LabelMailAddress)
        GroupControlMailingAdd.Controls.Add(TxtMailingAddress)
        GroupControlMailingAdd.Controls.Add(LabelMailState)
        GroupControlMailingAdd.Controls.Add(LabelMailCountry)
        GroupControlMailingAdd.Controls.Add(LabelMailCity)
        GroupControlMailingAdd.Controls.Add(LabelMailPostcode)
        GroupControlMailingAdd.Controls.Add(TxtMailPostcode)
        GroupControlMailingAdd.Location = New System.Drawing.Point(521, 258)
        GroupControlMailingAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GroupControlMailingAdd.Name = "GroupControlMailingAdd"
        GroupControlMailingAdd.Size = New System.Drawing.Size(497, 194)
        GroupControlMailingAdd.TabIndex = 71
        GroupControlMailingAdd.Text = "Mailing Address"
        TxtMailState.Location = New System.Drawing.Point(134, 124)
        TxtMailState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        TxtMailState.Name = "TxtMailState"
        TxtMailState.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtMailState.Properties.Appearance.Options.UseBackColor = True
        TxtMailState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        TxtMailState.Properties.DropDownRows = 8
        TxtMailState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        TxtMailState.Properties.HotTrackItems = False
        TxtMailState.Properties.NullText = ""
        TxtMailState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        TxtMailState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        TxtMailState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        TxtMailState.Size = New System.Drawing.Size(220, 22)
        TxtMailState.TabIndex = 31
        ConditionValidationRule33.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule33.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtMailState, ConditionValidationRule33)
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule34.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtMailState, ConditionValidationRule34)
        TxtMailCity.Location = New System.Drawing.Point(134, 154)
        TxtMailCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        TxtMailCity.Name = "TxtMailCity"
        TxtMailCity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtMailCity.Properties.Appearance.Options.UseBackColor = True
        TxtMailCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        TxtMailCity.Properties.DropDownRows = 8
        TxtMailCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        TxtMailCity.Properties.HotTrackItems = False
        TxtMailCity.Properties.NullText = ""
        TxtMailCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        TxtMailCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        TxtMailCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        TxtMailCity.Size = New System.Drawing.Size(220, 22)
        TxtMailCity.TabIndex = 32
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule35.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtMailCity, ConditionValidationRule35)
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtMailCity, ConditionValidationRule36)
        CMBMailCountry.Location = New System.Drawing.Point(134, 96)
        CMBMailCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CMBMailCountry.Name = "CMBMailCountry"
        CMBMailCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CMBMailCountry.Properties.Appearance.Options.UseBackColor = True
        CMBMailCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CMBMailCountry.Properties.DropDownRows = 8
        CMBMailCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        CMBMailCountry.Properties.HotTrackItems = False
        CMBMailCountry.Properties.NullText = ""
        CMBMailCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CMBMailCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CMBMailCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CMBMailCountry.Size = New System.Drawing.Size(220, 22)
        CMBMailCountry.TabIndex = 30
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(CMBMailCountry, ConditionValidationRule37)
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(CMBMailCountry, ConditionValidationRule38)
        LabelMailAddress.Location = New System.Drawing.Point(17, 39)
        LabelMailAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelMailAddress.Name = "LabelMailAddress"
        LabelMailAddress.Size = New System.Drawing.Size(51, 16)
        LabelMailAddress.TabIndex = 40
        LabelMailAddress.Text = "Address:"
        TxtMailingAddress.Location = New System.Drawing.Point(134, 36)
        TxtMailingAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TxtMailingAddress.Name = "TxtMailingAddress"
        TxtMailingAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtMailingAddress.Properties.Appearance.Options.UseBackColor = True
        TxtMailingAddress.Properties.MaxLength = 150
        TxtMailingAddress.Size = New System.Drawing.Size(334, 22)
        TxtMailingAddress.TabIndex = 28
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtMailingAddress, ConditionValidationRule39)
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtMailingAddress, ConditionValidationRule40)
        LabelMailState.Location = New System.Drawing.Point(17, 129)
        LabelMailState.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelMailState.Name = "LabelMailState"
        LabelMailState.Size = New System.Drawing.Size(35, 16)
        LabelMailState.TabIndex = 68
        LabelMailState.Text = "State:"
        LabelMailCountry.Location = New System.Drawing.Point(17, 100)
        LabelMailCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelMailCountry.Name = "LabelMailCountry"
        LabelMailCountry.Size = New System.Drawing.Size(49, 16)
        LabelMailCountry.TabIndex = 59
        LabelMailCountry.Text = "Country:"
        LabelMailCity.Location = New System.Drawing.Point(17, 158)
        LabelMailCity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelMailCity.Name = "LabelMailCity"
        LabelMailCity.Size = New System.Drawing.Size(26, 16)
        LabelMailCity.TabIndex = 66
        LabelMailCity.Text = "City:"
        LabelMailPostcode.Location = New System.Drawing.Point(17, 70)
        LabelMailPostcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelMailPostcode.Name = "LabelMailPostcode"
        LabelMailPostcode.Size = New System.Drawing.Size(56, 16)
        LabelMailPostcode.TabIndex = 64
        LabelMailPostcode.Text = "Postcode:"
        TxtMailPostcode.Location = New System.Drawing.Point(134, 65)
        TxtMailPostcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TxtMailPostcode.Name = "TxtMailPostcode"
        TxtMailPostcode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtMailPostcode.Properties.Appearance.Options.UseBackColor = True
        TxtMailPostcode.Properties.MaxLength = 10
        TxtMailPostcode.Size = New System.Drawing.Size(119, 22)
        TxtMailPostcode.TabIndex = 29
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule41.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtMailPostcode, ConditionValidationRule41)
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtMailPostcode, ConditionValidationRule42)
        CheckEditSameAdd.Location = New System.Drawing.Point(521, 234)
        CheckEditSameAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CheckEditSameAdd.Name = "CheckEditSameAdd"
        CheckEditSameAdd.Properties.Caption = "Same as Correspondence Address"
        CheckEditSameAdd.Size = New System.Drawing.Size(230, 20)
        CheckEditSameAdd.TabIndex = 72
        GroupControlAdd.Controls.Add(TxtState)
        GroupControlAdd.Controls.Add(TxtCity)
        GroupControlAdd.Controls.Add(CmbCountry)
        GroupControlAdd.Controls.Add(LabelAddress)
        GroupControlAdd.Controls.Add(TxtAddress)
        GroupControlAdd.Controls.Add(LabelState)
        GroupControlAdd.Controls.Add(LabelCountry)
        GroupControlAdd.Controls.Add(LabelCity)
        GroupControlAdd.Controls.Add(LabelPostcode)
        GroupControlAdd.Controls.Add(TxtPostCode)
        GroupControlAdd.Location = New System.Drawing.Point(3, 258)
        GroupControlAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GroupControlAdd.Name = "GroupControlAdd"
        GroupControlAdd.Size = New System.Drawing.Size(491, 194)
        GroupControlAdd.TabIndex = 70
        GroupControlAdd.Text = "Correspondence Address"
        TxtState.Location = New System.Drawing.Point(134, 123)
        TxtState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        TxtState.Name = "TxtState"
        TxtState.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtState.Properties.Appearance.Options.UseBackColor = True
        TxtState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        TxtState.Properties.DropDownRows = 8
        TxtState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        TxtState.Properties.HotTrackItems = False
        TxtState.Properties.NullText = ""
        TxtState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        TxtState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        TxtState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        TxtState.Size = New System.Drawing.Size(220, 22)
        TxtState.TabIndex = 26
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule43.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtState, ConditionValidationRule43)
        ConditionValidationRule44.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule44.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtState, ConditionValidationRule44)
        TxtCity.Location = New System.Drawing.Point(134, 155)
        TxtCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        TxtCity.Name = "TxtCity"
        TxtCity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtCity.Properties.Appearance.Options.UseBackColor = True
        TxtCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        TxtCity.Properties.DropDownRows = 8
        TxtCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        TxtCity.Properties.HotTrackItems = False
        TxtCity.Properties.NullText = ""
        TxtCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        TxtCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        TxtCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        TxtCity.Size = New System.Drawing.Size(220, 22)
        TxtCity.TabIndex = 27
        ConditionValidationRule45.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule45.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtCity, ConditionValidationRule45)
        ConditionValidationRule46.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule46.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtCity, ConditionValidationRule46)
        CmbCountry.Location = New System.Drawing.Point(134, 94)
        CmbCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CmbCountry.Name = "CmbCountry"
        CmbCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbCountry.Properties.Appearance.Options.UseBackColor = True
        CmbCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbCountry.Properties.DropDownRows = 8
        CmbCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        CmbCountry.Properties.HotTrackItems = False
        CmbCountry.Properties.NullText = ""
        CmbCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CmbCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCountry.Size = New System.Drawing.Size(220, 22)
        CmbCountry.TabIndex = 25
        ConditionValidationRule47.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule47.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(CmbCountry, ConditionValidationRule47)
        ConditionValidationRule48.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule48.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(CmbCountry, ConditionValidationRule48)
        LabelAddress.Location = New System.Drawing.Point(17, 39)
        LabelAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelAddress.Name = "LabelAddress"
        LabelAddress.Size = New System.Drawing.Size(51, 16)
        LabelAddress.TabIndex = 40
        LabelAddress.Text = "Address:"
        TxtAddress.Location = New System.Drawing.Point(134, 36)
        TxtAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TxtAddress.Name = "TxtAddress"
        TxtAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtAddress.Properties.Appearance.Options.UseBackColor = True
        TxtAddress.Properties.MaxLength = 150
        TxtAddress.Size = New System.Drawing.Size(334, 22)
        TxtAddress.TabIndex = 23
        ConditionValidationRule49.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule49.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtAddress, ConditionValidationRule49)
        ConditionValidationRule50.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule50.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtAddress, ConditionValidationRule50)
        LabelState.Location = New System.Drawing.Point(17, 129)
        LabelState.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelState.Name = "LabelState"
        LabelState.Size = New System.Drawing.Size(35, 16)
        LabelState.TabIndex = 68
        LabelState.Text = "State:"
        LabelCountry.Location = New System.Drawing.Point(17, 100)
        LabelCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelCountry.Name = "LabelCountry"
        LabelCountry.Size = New System.Drawing.Size(49, 16)
        LabelCountry.TabIndex = 59
        LabelCountry.Text = "Country:"
        LabelCity.Location = New System.Drawing.Point(17, 158)
        LabelCity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelCity.Name = "LabelCity"
        LabelCity.Size = New System.Drawing.Size(26, 16)
        LabelCity.TabIndex = 66
        LabelCity.Text = "City:"
        LabelPostcode.Location = New System.Drawing.Point(17, 70)
        LabelPostcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelPostcode.Name = "LabelPostcode"
        LabelPostcode.Size = New System.Drawing.Size(56, 16)
        LabelPostcode.TabIndex = 64
        LabelPostcode.Text = "Postcode:"
        TxtPostCode.Location = New System.Drawing.Point(134, 65)
        TxtPostCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TxtPostCode.Name = "TxtPostCode"
        TxtPostCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtPostCode.Properties.Appearance.Options.UseBackColor = True
        TxtPostCode.Properties.MaxLength = 10
        TxtPostCode.Size = New System.Drawing.Size(119, 22)
        TxtPostCode.TabIndex = 24
        ConditionValidationRule51.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule51.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtPostCode, ConditionValidationRule51)
        ConditionValidationRule52.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule52.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtPostCode, ConditionValidationRule52)
        TxtOtherName.Location = New System.Drawing.Point(144, 91)
        TxtOtherName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TxtOtherName.Name = "TxtOtherName"
        TxtOtherName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtOtherName.Properties.Appearance.Options.UseBackColor = True
        TxtOtherName.Properties.MaxLength = 50
        TxtOtherName.Size = New System.Drawing.Size(150, 22)
        TxtOtherName.TabIndex = 5
        ConditionValidationRule53.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule53.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(TxtOtherName, ConditionValidationRule53)
        ConditionValidationRule54.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule54.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtOtherName, ConditionValidationRule54)
        cmbSourceIncome.Location = New System.Drawing.Point(802, 11)
        cmbSourceIncome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cmbSourceIncome.Name = "cmbSourceIncome"
        cmbSourceIncome.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbSourceIncome.Properties.Appearance.Options.UseBackColor = True
        cmbSourceIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSourceIncome.Properties.Items.AddRange(New Object() {"Business", "Investment", "Employment", "Savings", "Inheritance", "Others"})
        cmbSourceIncome.Size = New System.Drawing.Size(199, 22)
        cmbSourceIncome.TabIndex = 15
        ConditionValidationRule55.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule55.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(cmbSourceIncome, ConditionValidationRule55)
        ConditionValidationRule56.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule56.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(cmbSourceIncome, ConditionValidationRule56)
        LabelGender.Location = New System.Drawing.Point(9, 121)
        LabelGender.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelGender.Name = "LabelGender"
        LabelGender.Size = New System.Drawing.Size(46, 16)
        LabelGender.TabIndex = 84
        LabelGender.Text = "Gender:"
        LabelIncomeSource.Location = New System.Drawing.Point(661, 12)
        LabelIncomeSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelIncomeSource.Name = "LabelIncomeSource"
        LabelIncomeSource.Size = New System.Drawing.Size(106, 16)
        LabelIncomeSource.TabIndex = 94
        LabelIncomeSource.Text = "Source of Income:"
        LabelMaturityDate.Location = New System.Drawing.Point(661, 121)
        LabelMaturityDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        LabelMaturityDate.Name = "LabelMaturityDate"
        LabelMaturityDate.Size = New System.Drawing.Size(81, 16)
        LabelMaturityDate.TabIndex = 78
        LabelMaturityDate.Text = "Maturity Date:"
        DtpMaturityDate.EditValue = Nothing
        DtpMaturityDate.Location = New System.Drawing.Point(802, 118)
        DtpMaturityDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DtpMaturityDate.Name = "DtpMaturityDate"
        DtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        DtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        DtpMaturityDate.Size = New System.Drawing.Size(199, 22)
        DtpMaturityDate.TabIndex = 20
        ConditionValidationRule57.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(DtpMaturityDate, ConditionValidationRule57)
        CmbGender.Location = New System.Drawing.Point(144, 118)
        CmbGender.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        CmbGender.Name = "CmbGender"
        CmbGender.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbGender.Properties.Appearance.Options.UseBackColor = True
        CmbGender.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbGender.Properties.Items.AddRange(New Object() {"Male", "Female"})
        CmbGender.Size = New System.Drawing.Size(150, 22)
        CmbGender.TabIndex = 6
        ConditionValidationRule29.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule29.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(CmbGender, ConditionValidationRule29)
        ConditionValidationRule30.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule30.ErrorText = "This value is not valid"
        dvpAmla.SetValidationRule(CmbGender, ConditionValidationRule30)
        CmbAnnualIncome.Location = New System.Drawing.Point(802, 37)
        CmbAnnualIncome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        CmbAnnualIncome.Name = "CmbAnnualIncome"
        CmbAnnualIncome.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbAnnualIncome.Properties.Appearance.Options.UseBackColor = True
        CmbAnnualIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbAnnualIncome.Properties.Items.AddRange(New Object() {"Up to RM50,000", "RM50,001 to RM100,000", "RM100,001 to RM300,000", "Above RM300,000"})
        CmbAnnualIncome.Size = New System.Drawing.Size(199, 22)
        CmbAnnualIncome.TabIndex = 14
    End Sub
End Class
