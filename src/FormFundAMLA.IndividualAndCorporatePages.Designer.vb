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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'LabelMaritalStatus
        '
        Me.LabelMaritalStatus.Location = New System.Drawing.Point(9, 148)
        Me.LabelMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelMaritalStatus.Name = "LabelMaritalStatus"
        Me.LabelMaritalStatus.Size = New System.Drawing.Size(84, 16)
        Me.LabelMaritalStatus.TabIndex = 40
        Me.LabelMaritalStatus.Text = "Marital Status:"
        '
        'CmbMaritalStatus
        '
        Me.CmbMaritalStatus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMaritalStatus.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMaritalStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbMaritalStatus.Properties.Items.AddRange(New Object() {"Single", "Married", "Others"})
        Me.CmbMaritalStatus.Location = New System.Drawing.Point(144, 145)
        Me.CmbMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbMaritalStatus.Name = "CmbMaritalStatus"
        Me.CmbMaritalStatus.Size = New System.Drawing.Size(150, 22)
        Me.CmbMaritalStatus.TabIndex = 41
        '
        'LabelDOB
        '
        Me.LabelDOB.Location = New System.Drawing.Point(9, 174)
        Me.LabelDOB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelDOB.Name = "LabelDOB"
        Me.LabelDOB.Size = New System.Drawing.Size(78, 16)
        Me.LabelDOB.TabIndex = 42
        Me.LabelDOB.Text = "Date Of Birth:"
        '
        'dtDOB
        '
        Me.dtDOB.EditValue = Nothing
        Me.dtDOB.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDOB.Properties.Appearance.Options.UseBackColor = True
        Me.dtDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDOB.Location = New System.Drawing.Point(144, 171)
        Me.dtDOB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtDOB.Name = "dtDOB"
        Me.dtDOB.Size = New System.Drawing.Size(150, 22)
        Me.dtDOB.TabIndex = 43
        '
        'LabelICPassport
        '
        Me.LabelICPassport.Location = New System.Drawing.Point(310, 67)
        Me.LabelICPassport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelICPassport.Name = "LabelICPassport"
        Me.LabelICPassport.Size = New System.Drawing.Size(128, 16)
        Me.LabelICPassport.TabIndex = 44
        Me.LabelICPassport.Text = "IC / Passport Number:"
        '
        'TxtICNumber
        '
        Me.TxtICNumber.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtICNumber.Properties.Appearance.Options.UseBackColor = True
        Me.TxtICNumber.Properties.MaxLength = 15
        Me.TxtICNumber.Location = New System.Drawing.Point(451, 64)
        Me.TxtICNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtICNumber.Name = "TxtICNumber"
        Me.TxtICNumber.Size = New System.Drawing.Size(176, 22)
        Me.TxtICNumber.TabIndex = 45
        '
        'LabelRace
        '
        Me.LabelRace.Location = New System.Drawing.Point(310, 94)
        Me.LabelRace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelRace.Name = "LabelRace"
        Me.LabelRace.Size = New System.Drawing.Size(33, 16)
        Me.LabelRace.TabIndex = 46
        Me.LabelRace.Text = "Race:"
        '
        'CmbRace
        '
        Me.CmbRace.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRace.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRace.Properties.Items.AddRange(New Object() {"Malay", "Chinese", "Indian", "Others"})
        Me.CmbRace.Location = New System.Drawing.Point(451, 91)
        Me.CmbRace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbRace.Name = "CmbRace"
        Me.CmbRace.Size = New System.Drawing.Size(176, 22)
        Me.CmbRace.TabIndex = 47
        '
        'LblNationality
        '
        Me.LblNationality.Location = New System.Drawing.Point(310, 121)
        Me.LblNationality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblNationality.Name = "LblNationality"
        Me.LblNationality.Size = New System.Drawing.Size(64, 16)
        Me.LblNationality.TabIndex = 48
        Me.LblNationality.Text = "Nationality:"
        '
        'CMBNationality
        '
        Me.CMBNationality.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBNationality.Properties.Appearance.Options.UseBackColor = True
        Me.CMBNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CMBNationality.Properties.Items.AddRange(New Object() {"Malaysia, Bumiputera", "Malaysian, Non Bumiputera", "Others"})
        Me.CMBNationality.Location = New System.Drawing.Point(451, 118)
        Me.CMBNationality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CMBNationality.Name = "CMBNationality"
        Me.CMBNationality.Size = New System.Drawing.Size(176, 22)
        Me.CMBNationality.TabIndex = 49
        '
        'LabelReligion
        '
        Me.LabelReligion.Location = New System.Drawing.Point(310, 148)
        Me.LabelReligion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelReligion.Name = "LabelReligion"
        Me.LabelReligion.Size = New System.Drawing.Size(50, 16)
        Me.LabelReligion.TabIndex = 50
        Me.LabelReligion.Text = "Religion:"
        '
        'CmbReligion
        '
        Me.CmbReligion.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbReligion.Properties.Appearance.Options.UseBackColor = True
        Me.CmbReligion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbReligion.Properties.Items.AddRange(New Object() {"Islam", "Buddhist", "Christian", "Hindu", "Others"})
        Me.CmbReligion.Location = New System.Drawing.Point(451, 145)
        Me.CmbReligion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbReligion.Name = "CmbReligion"
        Me.CmbReligion.Size = New System.Drawing.Size(176, 22)
        Me.CmbReligion.TabIndex = 51
        '
        'LabelOccupation
        '
        Me.LabelOccupation.Location = New System.Drawing.Point(310, 174)
        Me.LabelOccupation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelOccupation.Name = "LabelOccupation"
        Me.LabelOccupation.Size = New System.Drawing.Size(68, 16)
        Me.LabelOccupation.TabIndex = 52
        Me.LabelOccupation.Text = "Occupation:"
        '
        'CboOccupation
        '
        Me.CboOccupation.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CboOccupation.Properties.Appearance.Options.UseBackColor = True
        Me.CboOccupation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboOccupation.Properties.Items.AddRange(New Object() {"Student", "Clerical", "Executive", "Managerial", "Sr Management", "Director", "Businessman", "Housewife", "Pensioner", "Professional", "Others"})
        Me.CboOccupation.Location = New System.Drawing.Point(451, 171)
        Me.CboOccupation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CboOccupation.Name = "CboOccupation"
        Me.CboOccupation.Size = New System.Drawing.Size(176, 22)
        Me.CboOccupation.TabIndex = 53
        '
        'LabelControlIncomeTax
        '
        Me.LabelControlIncomeTax.Location = New System.Drawing.Point(310, 201)
        Me.LabelControlIncomeTax.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControlIncomeTax.Name = "LabelControlIncomeTax"
        Me.LabelControlIncomeTax.Size = New System.Drawing.Size(121, 16)
        Me.LabelControlIncomeTax.TabIndex = 54
        Me.LabelControlIncomeTax.Text = "Income Tax Number:"
        '
        'TxtIncomeTax
        '
        Me.TxtIncomeTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtIncomeTax.Properties.Appearance.Options.UseBackColor = True
        Me.TxtIncomeTax.Location = New System.Drawing.Point(451, 198)
        Me.TxtIncomeTax.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtIncomeTax.Name = "TxtIncomeTax"
        Me.TxtIncomeTax.Size = New System.Drawing.Size(176, 22)
        Me.TxtIncomeTax.TabIndex = 55
        '
        'LabelTel
        '
        Me.LabelTel.Location = New System.Drawing.Point(661, 67)
        Me.LabelTel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelTel.Name = "LabelTel"
        Me.LabelTel.Size = New System.Drawing.Size(23, 16)
        Me.LabelTel.TabIndex = 56
        Me.LabelTel.Text = "Tel:"
        '
        'TxtTel
        '
        Me.TxtTel.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTel.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTel.Properties.MaxLength = 15
        Me.TxtTel.Location = New System.Drawing.Point(802, 64)
        Me.TxtTel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(199, 22)
        Me.TxtTel.TabIndex = 57
        '
        'LabelMobile
        '
        Me.LabelMobile.Location = New System.Drawing.Point(661, 94)
        Me.LabelMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelMobile.Name = "LabelMobile"
        Me.LabelMobile.Size = New System.Drawing.Size(42, 16)
        Me.LabelMobile.TabIndex = 58
        Me.LabelMobile.Text = "Mobile:"
        '
        'TxtMobile
        '
        Me.TxtMobile.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMobile.Properties.MaxLength = 15
        Me.TxtMobile.Location = New System.Drawing.Point(802, 91)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Size = New System.Drawing.Size(199, 22)
        Me.TxtMobile.TabIndex = 59
        '
        'LabelEmail
        '
        Me.LabelEmail.Location = New System.Drawing.Point(661, 148)
        Me.LabelEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(36, 16)
        Me.LabelEmail.TabIndex = 60
        Me.LabelEmail.Text = "Email:"
        '
        'TxtEmail
        '
        Me.TxtEmail.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmail.Properties.MaxLength = 50
        Me.TxtEmail.Location = New System.Drawing.Point(802, 145)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(199, 22)
        Me.TxtEmail.TabIndex = 61
        '
        'LabelIdentifierNumber
        '
        Me.LabelIdentifierNumber.Location = New System.Drawing.Point(661, 201)
        Me.LabelIdentifierNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelIdentifierNumber.Name = "LabelIdentifierNumber"
        Me.LabelIdentifierNumber.Size = New System.Drawing.Size(130, 16)
        Me.LabelIdentifierNumber.TabIndex = 62
        Me.LabelIdentifierNumber.Text = "2nd Identifier Number:"
        '
        'Txt2ndIdentifier
        '
        Me.Txt2ndIdentifier.Properties.MaxLength = 15
        Me.Txt2ndIdentifier.Location = New System.Drawing.Point(802, 198)
        Me.Txt2ndIdentifier.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txt2ndIdentifier.Name = "Txt2ndIdentifier"
        Me.Txt2ndIdentifier.Size = New System.Drawing.Size(199, 22)
        Me.Txt2ndIdentifier.TabIndex = 63
        '
        'LabelAnnualInc
        '
        Me.LabelAnnualInc.Location = New System.Drawing.Point(661, 40)
        Me.LabelAnnualInc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelAnnualInc.Name = "LabelAnnualInc"
        Me.LabelAnnualInc.Size = New System.Drawing.Size(90, 16)
        Me.LabelAnnualInc.TabIndex = 64
        Me.LabelAnnualInc.Text = "Annual Income:"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(5, 537)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1019, 223)
        Me.XtraScrollableControl1.TabIndex = 115
        '
        'PgCorporate
        '
        Me.PgCorporate.Controls.Add(Me.GroupControl2)
        Me.PgCorporate.Controls.Add(Me.PanelControl2)
        Me.PgCorporate.DescriptionText = ""
        Me.PgCorporate.Name = "PgCorporate"
        Me.PgCorporate.Size = New System.Drawing.Size(1030, 771)
        Me.PgCorporate.Text = "Corporate Details"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelCorporateName)
        Me.GroupControl2.Controls.Add(Me.TxtCorporateName)
        Me.GroupControl2.Controls.Add(Me.LabelCompRegNo)
        Me.GroupControl2.Controls.Add(Me.TxtCompanyRegNo)
        Me.GroupControl2.Controls.Add(Me.LabelDepartment)
        Me.GroupControl2.Controls.Add(Me.TxtDepartment)
        Me.GroupControl2.Controls.Add(Me.LabelNatureOfBusiness)
        Me.GroupControl2.Controls.Add(Me.CmbEntityType)
        Me.GroupControl2.Controls.Add(Me.LabelInceptionDate)
        Me.GroupControl2.Controls.Add(Me.DtpInceptionDate)
        Me.GroupControl2.Controls.Add(Me.LabelStatus)
        Me.GroupControl2.Controls.Add(Me.CmbCorpStatus)
        Me.GroupControl2.Controls.Add(Me.LabelIncome)
        Me.GroupControl2.Controls.Add(Me.CmbCorpIncomeSource)
        Me.GroupControl2.Controls.Add(Me.LabelControl39)
        Me.GroupControl2.Controls.Add(Me.CmbTaxDeclareCPR)
        Me.GroupControl2.Controls.Add(Me.BtnDeleteCPR)
        Me.GroupControl2.Controls.Add(Me.BtnSearchCPR)
        Me.GroupControl2.Controls.Add(Me.GridControl3)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1024, 716)
        Me.GroupControl2.TabIndex = 103
        Me.GroupControl2.Text = "Corporate"
        '
        'LabelCorporateName
        '
        Me.LabelCorporateName.Location = New System.Drawing.Point(9, 38)
        Me.LabelCorporateName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelCorporateName.Name = "LabelCorporateName"
        Me.LabelCorporateName.Size = New System.Drawing.Size(98, 16)
        Me.LabelCorporateName.TabIndex = 1
        Me.LabelCorporateName.Text = "Corporate Name:"
        '
        'TxtCorporateName
        '
        Me.TxtCorporateName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCorporateName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorporateName.Properties.MaxLength = 50
        Me.TxtCorporateName.Location = New System.Drawing.Point(144, 35)
        Me.TxtCorporateName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCorporateName.Name = "TxtCorporateName"
        Me.TxtCorporateName.Size = New System.Drawing.Size(150, 22)
        Me.TxtCorporateName.TabIndex = 2
        '
        'LabelCompRegNo
        '
        Me.LabelCompRegNo.Location = New System.Drawing.Point(9, 65)
        Me.LabelCompRegNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelCompRegNo.Name = "LabelCompRegNo"
        Me.LabelCompRegNo.Size = New System.Drawing.Size(102, 16)
        Me.LabelCompRegNo.TabIndex = 3
        Me.LabelCompRegNo.Text = "Company Reg No:"
        '
        'TxtCompanyRegNo
        '
        Me.TxtCompanyRegNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCompanyRegNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCompanyRegNo.Properties.MaxLength = 50
        Me.TxtCompanyRegNo.Location = New System.Drawing.Point(144, 62)
        Me.TxtCompanyRegNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCompanyRegNo.Name = "TxtCompanyRegNo"
        Me.TxtCompanyRegNo.Size = New System.Drawing.Size(150, 22)
        Me.TxtCompanyRegNo.TabIndex = 4
        '
        'LabelDepartment
        '
        Me.LabelDepartment.Location = New System.Drawing.Point(9, 92)
        Me.LabelDepartment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelDepartment.Name = "LabelDepartment"
        Me.LabelDepartment.Size = New System.Drawing.Size(70, 16)
        Me.LabelDepartment.TabIndex = 5
        Me.LabelDepartment.Text = "Department:"
        '
        'TxtDepartment
        '
        Me.TxtDepartment.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDepartment.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDepartment.Properties.MaxLength = 50
        Me.TxtDepartment.Location = New System.Drawing.Point(144, 89)
        Me.TxtDepartment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDepartment.Name = "TxtDepartment"
        Me.TxtDepartment.Size = New System.Drawing.Size(150, 22)
        Me.TxtDepartment.TabIndex = 6
        '
        'LabelNatureOfBusiness
        '
        Me.LabelNatureOfBusiness.Location = New System.Drawing.Point(310, 38)
        Me.LabelNatureOfBusiness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelNatureOfBusiness.Name = "LabelNatureOfBusiness"
        Me.LabelNatureOfBusiness.Size = New System.Drawing.Size(114, 16)
        Me.LabelNatureOfBusiness.TabIndex = 7
        Me.LabelNatureOfBusiness.Text = "Nature Of Business:"
        '
        'CmbEntityType
        '
        Me.CmbEntityType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEntityType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEntityType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbEntityType.Properties.Items.AddRange(New Object() {"Active NFE", "Passive NFE", "Financial Institution"})
        Me.CmbEntityType.Location = New System.Drawing.Point(451, 35)
        Me.CmbEntityType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbEntityType.Name = "CmbEntityType"
        Me.CmbEntityType.Size = New System.Drawing.Size(176, 22)
        Me.CmbEntityType.TabIndex = 8
        '
        'LabelInceptionDate
        '
        Me.LabelInceptionDate.Location = New System.Drawing.Point(310, 65)
        Me.LabelInceptionDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelInceptionDate.Name = "LabelInceptionDate"
        Me.LabelInceptionDate.Size = New System.Drawing.Size(106, 16)
        Me.LabelInceptionDate.TabIndex = 9
        Me.LabelInceptionDate.Text = "Date Of Inception:"
        '
        'DtpInceptionDate
        '
        Me.DtpInceptionDate.EditValue = Nothing
        Me.DtpInceptionDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpInceptionDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpInceptionDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpInceptionDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpInceptionDate.Location = New System.Drawing.Point(451, 62)
        Me.DtpInceptionDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtpInceptionDate.Name = "DtpInceptionDate"
        Me.DtpInceptionDate.Size = New System.Drawing.Size(176, 22)
        Me.DtpInceptionDate.TabIndex = 10
        '
        'LabelStatus
        '
        Me.LabelStatus.Location = New System.Drawing.Point(310, 92)
        Me.LabelStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(40, 16)
        Me.LabelStatus.TabIndex = 11
        Me.LabelStatus.Text = "Status:"
        '
        'CmbCorpStatus
        '
        Me.CmbCorpStatus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCorpStatus.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorpStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCorpStatus.Properties.Items.AddRange(New Object() {"Listed", "Unlisted", "Government", "Others"})
        Me.CmbCorpStatus.Location = New System.Drawing.Point(451, 89)
        Me.CmbCorpStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCorpStatus.Name = "CmbCorpStatus"
        Me.CmbCorpStatus.Size = New System.Drawing.Size(176, 22)
        Me.CmbCorpStatus.TabIndex = 12
        '
        'LabelIncome
        '
        Me.LabelIncome.Location = New System.Drawing.Point(661, 38)
        Me.LabelIncome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelIncome.Name = "LabelIncome"
        Me.LabelIncome.Size = New System.Drawing.Size(106, 16)
        Me.LabelIncome.TabIndex = 13
        Me.LabelIncome.Text = "Source of Income:"
        '
        'CmbCorpIncomeSource
        '
        Me.CmbCorpIncomeSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCorpIncomeSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorpIncomeSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCorpIncomeSource.Properties.Items.AddRange(New Object() {"Business", "Investment", "Employment", "Savings", "Inheritance", "Others"})
        Me.CmbCorpIncomeSource.Location = New System.Drawing.Point(802, 35)
        Me.CmbCorpIncomeSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCorpIncomeSource.Name = "CmbCorpIncomeSource"
        Me.CmbCorpIncomeSource.Size = New System.Drawing.Size(199, 22)
        Me.CmbCorpIncomeSource.TabIndex = 14
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(19, 179)
        Me.LabelControl39.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(73, 16)
        Me.LabelControl39.TabIndex = 114
        Me.LabelControl39.Text = "Tax Declare:"
        '
        'CmbTaxDeclareCPR
        '
        Me.CmbTaxDeclareCPR.Location = New System.Drawing.Point(160, 176)
        Me.CmbTaxDeclareCPR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTaxDeclareCPR.Name = "CmbTaxDeclareCPR"
        Me.CmbTaxDeclareCPR.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTaxDeclareCPR.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxDeclareCPR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTaxDeclareCPR.Properties.Items.AddRange(New Object() {"Tax resident of Malaysia and do not have tax residency with other countries", "Tax resident of Malaysia and have tax residency with other countries", "Not tax resident of Malaysia and do not have tax residency with other countries", "Not tax resident of Malaysia and have tax residency with other countries"})
        Me.CmbTaxDeclareCPR.Size = New System.Drawing.Size(351, 22)
        Me.CmbTaxDeclareCPR.TabIndex = 115
        '
        'BtnDeleteCPR
        '
        Me.BtnDeleteCPR.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnDeleteCPR.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.BtnDeleteCPR.Location = New System.Drawing.Point(802, 179)
        Me.BtnDeleteCPR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDeleteCPR.Name = "BtnDeleteCPR"
        Me.BtnDeleteCPR.Size = New System.Drawing.Size(104, 51)
        Me.BtnDeleteCPR.TabIndex = 113
        Me.BtnDeleteCPR.Text = "Delete"
        '
        'BtnSearchCPR
        '
        Me.BtnSearchCPR.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSearchCPR.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearchCPR.Location = New System.Drawing.Point(912, 179)
        Me.BtnSearchCPR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearchCPR.Name = "BtnSearchCPR"
        Me.BtnSearchCPR.Size = New System.Drawing.Size(110, 51)
        Me.BtnSearchCPR.TabIndex = 112
        Me.BtnSearchCPR.Text = "Search"
        '
        'GridControl3
        '
        Me.GridControl3.Location = New System.Drawing.Point(3, 237)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbReasonCPR})
        Me.GridControl3.Size = New System.Drawing.Size(1019, 470)
        Me.GridControl3.TabIndex = 111
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcprClientCode, Me.gcprControlPersonCode, Me.gcprCountry, Me.gcprTIN, Me.gcprReason, Me.gcprReasonDetails})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        '
        'gcprClientCode
        '
        Me.gcprClientCode.Caption = "ClientCode"
        Me.gcprClientCode.FieldName = "qClientCode"
        Me.gcprClientCode.Name = "gcprClientCode"
        Me.gcprClientCode.Visible = True
        Me.gcprClientCode.VisibleIndex = 0
        '
        'gcprControlPersonCode
        '
        Me.gcprControlPersonCode.Caption = "ControlPersonCode"
        Me.gcprControlPersonCode.FieldName = "qControlPersonCode"
        Me.gcprControlPersonCode.Name = "gcprControlPersonCode"
        Me.gcprControlPersonCode.Visible = True
        Me.gcprControlPersonCode.VisibleIndex = 1
        '
        'gcprCountry
        '
        Me.gcprCountry.Caption = "Country"
        Me.gcprCountry.FieldName = "qCountryID"
        Me.gcprCountry.Name = "gcprCountry"
        Me.gcprCountry.Visible = True
        Me.gcprCountry.VisibleIndex = 2
        '
        'gcprTIN
        '
        Me.gcprTIN.Caption = "TIN"
        Me.gcprTIN.FieldName = "TIN"
        Me.gcprTIN.Name = "gcprTIN"
        Me.gcprTIN.Visible = True
        Me.gcprTIN.VisibleIndex = 3
        '
        'gcprReason
        '
        Me.gcprReason.Caption = "Reason"
        Me.gcprReason.ColumnEdit = Me.cmbReasonCPR
        Me.gcprReason.FieldName = "Reason"
        Me.gcprReason.Name = "gcprReason"
        Me.gcprReason.Visible = True
        Me.gcprReason.VisibleIndex = 4
        '
        'cmbReasonCPR
        '
        Me.cmbReasonCPR.AutoHeight = False
        Me.cmbReasonCPR.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbReasonCPR.Name = "cmbReasonCPR"
        Me.cmbReasonCPR.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'gcprReasonDetails
        '
        Me.gcprReasonDetails.Caption = "ReasonDetails"
        Me.gcprReasonDetails.FieldName = "ReasonDetails"
        Me.gcprReasonDetails.Name = "gcprReasonDetails"
        Me.gcprReasonDetails.Visible = True
        Me.gcprReasonDetails.VisibleIndex = 5
    End Sub
End Class
