Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        CheckEditSameAdd.Size = New System.Drawing.Size(359, 21)
        CheckEditSameAdd.TabIndex = 53
        LblOccupation.Location = New System.Drawing.Point(470, 33)
        LblOccupation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblOccupation.Name = "LblOccupation"
        LblOccupation.Size = New System.Drawing.Size(79, 16)
        LblOccupation.TabIndex = 14
        LblOccupation.Text = "LblOccupation"
        '
        'GroupControlIndividualRelation
        '
        GroupControlIndividualRelation.Controls.Add(TxtOtherRelation)
        GroupControlIndividualRelation.Controls.Add(CmbRelatedRelationship)
        GroupControlIndividualRelation.Controls.Add(TxtRelatedName)
        GroupControlIndividualRelation.Controls.Add(LblRelatedRelationship)
        GroupControlIndividualRelation.Controls.Add(LblRelatedName)
        GroupControlIndividualRelation.Controls.Add(TextBox1)
        GroupControlIndividualRelation.Controls.Add(RadioGroup1)
        GroupControlIndividualRelation.Location = New System.Drawing.Point(3, 502)
        GroupControlIndividualRelation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        GroupControlIndividualRelation.Name = "GroupControlIndividualRelation"
        GroupControlIndividualRelation.Size = New System.Drawing.Size(1394, 149)
        GroupControlIndividualRelation.TabIndex = 112
        GroupControlIndividualRelation.Text = "GroupControlIndividualRelation"
        '
        'TxtOtherRelation
        '
        TxtOtherRelation.Location = New System.Drawing.Point(410, 87)
        TxtOtherRelation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtOtherRelation.Name = "TxtOtherRelation"
        TxtOtherRelation.Size = New System.Drawing.Size(150, 22)
        TxtOtherRelation.TabIndex = 47
        '
        'CmbRelatedRelationship
        '
        CmbRelatedRelationship.Location = New System.Drawing.Point(208, 87)
        CmbRelatedRelationship.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbRelatedRelationship.Name = "CmbRelatedRelationship"
        CmbRelatedRelationship.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbRelatedRelationship.Properties.Appearance.Options.UseBackColor = True
        CmbRelatedRelationship.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbRelatedRelationship.Properties.Items.AddRange(New Object() {"Spouse", "Parent", "Friend", "Other"})
        CmbRelatedRelationship.Size = New System.Drawing.Size(196, 22)
        CmbRelatedRelationship.TabIndex = 46
        '
        'TxtRelatedName
        '
        TxtRelatedName.Location = New System.Drawing.Point(208, 55)
        TxtRelatedName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtRelatedName.Name = "TxtRelatedName"
        TxtRelatedName.Size = New System.Drawing.Size(196, 22)
        TxtRelatedName.TabIndex = 45
        '
        'LblRelatedRelationship
        '
        LblRelatedRelationship.Location = New System.Drawing.Point(12, 90)
        LblRelatedRelationship.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblRelatedRelationship.Name = "LblRelatedRelationship"
        LblRelatedRelationship.Size = New System.Drawing.Size(128, 16)
        LblRelatedRelationship.TabIndex = 3
        LblRelatedRelationship.Text = "LblRelatedRelationship"
        '
        'LblRelatedName
        '
        LblRelatedName.Location = New System.Drawing.Point(12, 58)
        LblRelatedName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblRelatedName.Name = "LblRelatedName"
        LblRelatedName.Size = New System.Drawing.Size(92, 16)
        LblRelatedName.TabIndex = 2
        LblRelatedName.Text = "LblRelatedName"
        '
        'TextBox1
        '
        TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox1.Location = New System.Drawing.Point(13, 33)
        TextBox1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(593, 16)
        TextBox1.TabIndex = 23
        TextBox1.Text = "Are you related to any director, employee or fund manager of the company?"
        '
        'RadioGroup1
        '
        RadioGroup1.Location = New System.Drawing.Point(662, 41)
        RadioGroup1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        RadioGroup1.Name = "RadioGroup1"
        RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Yes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "No")})
        RadioGroup1.Size = New System.Drawing.Size(142, 36)
        RadioGroup1.TabIndex = 44
        '
        'LblReligion
        '
        LblReligion.Location = New System.Drawing.Point(470, 7)
        LblReligion.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblReligion.Name = "LblReligion"
        LblReligion.Size = New System.Drawing.Size(61, 16)
        LblReligion.TabIndex = 13
        LblReligion.Text = "LblReligion"
        '
        'GroupControlAdd
        '
        GroupControlAdd.Controls.Add(CmbCity)
        GroupControlAdd.Controls.Add(CmbState)
        GroupControlAdd.Controls.Add(CmbCountry)
        GroupControlAdd.Controls.Add(TxtPostcode)
        GroupControlAdd.Controls.Add(TxtAddress)
        GroupControlAdd.Controls.Add(LblCity)
        GroupControlAdd.Controls.Add(LblState)
        GroupControlAdd.Controls.Add(LblCountry)
        GroupControlAdd.Controls.Add(LblPostcode)
        GroupControlAdd.Controls.Add(LblAddress)
        GroupControlAdd.Location = New System.Drawing.Point(721, 702)
        GroupControlAdd.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        GroupControlAdd.Name = "GroupControlAdd"
        GroupControlAdd.Size = New System.Drawing.Size(660, 244)
        GroupControlAdd.TabIndex = 110
        GroupControlAdd.Text = "GroupControlAdd"
        '
        'CmbCity
        '
        CmbCity.Location = New System.Drawing.Point(189, 151)
        CmbCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CmbCity.Name = "CmbCity"
        CmbCity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        CmbCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbCity.Properties.Appearance.Options.UseBackColor = True
        CmbCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbCity.Properties.DropDownRows = 8
        CmbCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCity.Properties.HotTrackItems = False
        CmbCity.Properties.NullText = ""
        CmbCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CmbCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCity.Size = New System.Drawing.Size(299, 22)
        CmbCity.TabIndex = 58
        '
        'CmbState
        '
        CmbState.Location = New System.Drawing.Point(189, 121)
        CmbState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CmbState.Name = "CmbState"
        CmbState.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        CmbState.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbState.Properties.Appearance.Options.UseBackColor = True
        CmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbState.Properties.DropDownRows = 8
        CmbState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbState.Properties.HotTrackItems = False
        CmbState.Properties.NullText = ""
        CmbState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CmbState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbState.Size = New System.Drawing.Size(299, 22)
        CmbState.TabIndex = 57
        '
        'CmbCountry
        '
        CmbCountry.Location = New System.Drawing.Point(189, 92)
        CmbCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CmbCountry.Name = "CmbCountry"
        CmbCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbCountry.Properties.Appearance.Options.UseBackColor = True
        CmbCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbCountry.Properties.DropDownRows = 8
        CmbCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbCountry.Properties.HotTrackItems = False
        CmbCountry.Properties.NullText = ""
        CmbCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CmbCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbCountry.Size = New System.Drawing.Size(299, 22)
        CmbCountry.TabIndex = 56
        '
        'TxtPostcode
        '
        TxtPostcode.Location = New System.Drawing.Point(189, 62)
        TxtPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtPostcode.Name = "TxtPostcode"
        TxtPostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        TxtPostcode.Properties.Appearance.Options.UseBackColor = True
        TxtPostcode.Size = New System.Drawing.Size(299, 22)
        TxtPostcode.TabIndex = 55
        '
        'TxtAddress
        '
        TxtAddress.EditValue = ""
        TxtAddress.Location = New System.Drawing.Point(189, 30)
        TxtAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtAddress.Name = "TxtAddress"
        TxtAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        TxtAddress.Properties.Appearance.Options.UseBackColor = True
        TxtAddress.Size = New System.Drawing.Size(299, 22)
        TxtAddress.TabIndex = 54
        '
        'LblCity
        '
        LblCity.Location = New System.Drawing.Point(12, 154)
        LblCity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblCity.Name = "LblCity"
        LblCity.Size = New System.Drawing.Size(37, 16)
        LblCity.TabIndex = 4
        LblCity.Text = "LblCity"
        '
        'LblState
        '
        LblState.Location = New System.Drawing.Point(12, 124)
        LblState.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblState.Name = "LblState"
        LblState.Size = New System.Drawing.Size(46, 16)
        LblState.TabIndex = 3
        LblState.Text = "LblState"
        '
        'LblCountry
        '
        LblCountry.Location = New System.Drawing.Point(12, 95)
        LblCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblCountry.Name = "LblCountry"
        LblCountry.Size = New System.Drawing.Size(60, 16)
        LblCountry.TabIndex = 2
        LblCountry.Text = "LblCountry"
        '
        'LblPostcode
        '
        LblPostcode.Location = New System.Drawing.Point(12, 65)
        LblPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblPostcode.Name = "LblPostcode"
        LblPostcode.Size = New System.Drawing.Size(67, 16)
        LblPostcode.TabIndex = 1
        LblPostcode.Text = "LblPostcode"
        '
        'LblAddress
        '
        LblAddress.Location = New System.Drawing.Point(12, 33)
        LblAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblAddress.Name = "LblAddress"
        LblAddress.Size = New System.Drawing.Size(62, 16)
        LblAddress.TabIndex = 0
        LblAddress.Text = "LblAddress"
        '
        'LblSourceOfIncome
        '
        LblSourceOfIncome.Location = New System.Drawing.Point(470, 285)
        LblSourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSourceOfIncome.Name = "LblSourceOfIncome"
        LblSourceOfIncome.Size = New System.Drawing.Size(111, 16)
        LblSourceOfIncome.TabIndex = 17
        LblSourceOfIncome.Text = "LblSourceOfIncome"
        '
        'CmbRisk
        '
        CmbRisk.Location = New System.Drawing.Point(665, 219)
        CmbRisk.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbRisk.Name = "CmbRisk"
        CmbRisk.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbRisk.Properties.Appearance.Options.UseBackColor = True
        CmbRisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbRisk.Properties.Items.AddRange(New Object() {"Low", "Medium", "High"})
        CmbRisk.Size = New System.Drawing.Size(234, 22)
        CmbRisk.TabIndex = 23
        '
        'TxtOtherOccupation
        '
        TxtOtherOccupation.Location = New System.Drawing.Point(665, 59)
        TxtOtherOccupation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtOtherOccupation.Name = "TxtOtherOccupation"
        TxtOtherOccupation.Size = New System.Drawing.Size(234, 22)
        TxtOtherOccupation.TabIndex = 18
        '
        'LblOthername
        '
        LblOthername.Location = New System.Drawing.Point(6, 126)
        LblOthername.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblOthername.Name = "LblOthername"
        LblOthername.Size = New System.Drawing.Size(80, 16)
        LblOthername.TabIndex = 4
        LblOthername.Text = "LblOthername"
        '
        'LblNationality
        '
        LblNationality.Location = New System.Drawing.Point(6, 375)
        LblNationality.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblNationality.Name = "LblNationality"
        LblNationality.Size = New System.Drawing.Size(75, 16)
        LblNationality.TabIndex = 12
        LblNationality.Text = "LblNationality"
        '
        'LblCompanyID
        '
        LblCompanyID.Location = New System.Drawing.Point(935, 126)
        LblCompanyID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LblCompanyID.Name = "LblCompanyID"
        LblCompanyID.Size = New System.Drawing.Size(81, 16)
        LblCompanyID.TabIndex = 135
        LblCompanyID.Text = "LblCompanyID"
        '
        'TxtOtherSourceOfIncome
        '
        TxtOtherSourceOfIncome.Location = New System.Drawing.Point(665, 311)
        TxtOtherSourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtOtherSourceOfIncome.Name = "TxtOtherSourceOfIncome"
        TxtOtherSourceOfIncome.Size = New System.Drawing.Size(234, 22)
        TxtOtherSourceOfIncome.TabIndex = 26
        '
        'TxtPrincipal
        '
        TxtPrincipal.Location = New System.Drawing.Point(211, 4)
        TxtPrincipal.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtPrincipal.Name = "TxtPrincipal"
        TxtPrincipal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtPrincipal.Properties.Appearance.Options.UseBackColor = True
        TxtPrincipal.Size = New System.Drawing.Size(234, 22)
        TxtPrincipal.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtPrincipal, ConditionValidationRule1)
        '
        'CmbGender
        '
        CmbGender.Location = New System.Drawing.Point(211, 156)
        CmbGender.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbGender.Name = "CmbGender"
        CmbGender.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbGender.Properties.Appearance.Options.UseBackColor = True
        CmbGender.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbGender.Properties.Items.AddRange(New Object() {"Male", "Female"})
        CmbGender.Size = New System.Drawing.Size(234, 22)
        CmbGender.TabIndex = 5
        '
        'TxtSurname
        '
        TxtSurname.Location = New System.Drawing.Point(211, 59)
        TxtSurname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtSurname.Name = "TxtSurname"
        TxtSurname.Properties.Appearance.BackColor = System.Drawing.Color.White
        TxtSurname.Properties.Appearance.Options.UseBackColor = True
        TxtSurname.Size = New System.Drawing.Size(234, 22)
        TxtSurname.TabIndex = 2
        '
        'LblTel
        '
        LblTel.Location = New System.Drawing.Point(470, 126)
        LblTel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblTel.Name = "LblTel"
        LblTel.Size = New System.Drawing.Size(34, 16)
        LblTel.TabIndex = 15
        LblTel.Text = "LblTel"
        '
        'LblRelatedOrNot
        '
        LblRelatedOrNot.Location = New System.Drawing.Point(935, 94)
        LblRelatedOrNot.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LblRelatedOrNot.Name = "LblRelatedOrNot"
        LblRelatedOrNot.Size = New System.Drawing.Size(92, 16)
        LblRelatedOrNot.TabIndex = 134
        LblRelatedOrNot.Text = "LblRelatedOrNot"
        '
        'CmbEPFIslamic
        '
        CmbEPFIslamic.Location = New System.Drawing.Point(1126, 219)
        CmbEPFIslamic.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbEPFIslamic.Name = "CmbEPFIslamic"
        CmbEPFIslamic.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbEPFIslamic.Properties.Appearance.Options.UseBackColor = True
        CmbEPFIslamic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbEPFIslamic.Properties.Items.AddRange(New Object() {"Inactive", "Active"})
        CmbEPFIslamic.Size = New System.Drawing.Size(268, 22)
        CmbEPFIslamic.TabIndex = 38
        '
        'LblFirstname
        '
        LblFirstname.Location = New System.Drawing.Point(6, 94)
        LblFirstname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblFirstname.Name = "LblFirstname"
        LblFirstname.Size = New System.Drawing.Size(73, 16)
        LblFirstname.TabIndex = 3
        LblFirstname.Text = "LblFirstname"
        '
        'LblOtherOccupation
        '
        LblOtherOccupation.Location = New System.Drawing.Point(470, 62)
        LblOtherOccupation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblOtherOccupation.Name = "LblOtherOccupation"
        LblOtherOccupation.Size = New System.Drawing.Size(111, 16)
        LblOtherOccupation.TabIndex = 119
        LblOtherOccupation.Text = "LblOtherOccupation"
        '
        'CmbEstimatedNetWorth
        '
        CmbEstimatedNetWorth.Location = New System.Drawing.Point(665, 250)
        CmbEstimatedNetWorth.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbEstimatedNetWorth.Name = "CmbEstimatedNetWorth"
        CmbEstimatedNetWorth.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbEstimatedNetWorth.Properties.Appearance.Options.UseBackColor = True
        CmbEstimatedNetWorth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbEstimatedNetWorth.Properties.Items.AddRange(New Object() {"RM300,001 to RM400,000", "RM400,001 to RM500,000", "RM500,001 to RM3,000,000", "Above RM3,000,000"})
        CmbEstimatedNetWorth.Size = New System.Drawing.Size(234, 22)
        CmbEstimatedNetWorth.TabIndex = 24
        '
        'CmbMaritalStatus
        '
        CmbMaritalStatus.Location = New System.Drawing.Point(211, 187)
        CmbMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbMaritalStatus.Name = "CmbMaritalStatus"
        CmbMaritalStatus.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbMaritalStatus.Properties.Appearance.Options.UseBackColor = True
        CmbMaritalStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbMaritalStatus.Properties.Items.AddRange(New Object() {"Single", "Married", "Others"})
        CmbMaritalStatus.Size = New System.Drawing.Size(234, 22)
        CmbMaritalStatus.TabIndex = 6
        '
        'CmbAnnualIncome
        '
        CmbAnnualIncome.Location = New System.Drawing.Point(665, 341)
        CmbAnnualIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbAnnualIncome.Name = "CmbAnnualIncome"
        CmbAnnualIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbAnnualIncome.Properties.Appearance.Options.UseBackColor = True
        CmbAnnualIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbAnnualIncome.Properties.Items.AddRange(New Object() {"Up to RM50,000", "RM50,001 to RM100,000", "RM100,001 to RM300,000", "Above RM300,000"})
        CmbAnnualIncome.Size = New System.Drawing.Size(234, 22)
        CmbAnnualIncome.TabIndex = 27
        '
        'CmbOtherNationality
        '
        CmbOtherNationality.Location = New System.Drawing.Point(211, 403)
        CmbOtherNationality.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CmbOtherNationality.Name = "CmbOtherNationality"
        CmbOtherNationality.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbOtherNationality.Properties.Appearance.Options.UseBackColor = True
        CmbOtherNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbOtherNationality.Properties.DropDownRows = 8
        CmbOtherNationality.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbOtherNationality.Properties.HotTrackItems = False
        CmbOtherNationality.Properties.NullText = ""
        CmbOtherNationality.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CmbOtherNationality.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbOtherNationality.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbOtherNationality.Size = New System.Drawing.Size(234, 22)
        CmbOtherNationality.TabIndex = 13
        '
        'LblGender
        '
        LblGender.Location = New System.Drawing.Point(6, 159)
        LblGender.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblGender.Name = "LblGender"
        LblGender.Size = New System.Drawing.Size(57, 16)
        LblGender.TabIndex = 5
        LblGender.Text = "LblGender"
        '
        'CmbSalutation
        '
        CmbSalutation.Location = New System.Drawing.Point(211, 30)
        CmbSalutation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbSalutation.Name = "CmbSalutation"
        CmbSalutation.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbSalutation.Properties.Appearance.Options.UseBackColor = True
        CmbSalutation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbSalutation.Properties.Items.AddRange(New Object() {"Mrs", "Ms", "Mr", "Sir", "Dr", "Dato", "Datin", "Datuk", "Dato’", "Madam", "Tan Sri"})
        CmbSalutation.Size = New System.Drawing.Size(234, 22)
        CmbSalutation.TabIndex = 1
        '
        'LblSecondIdentifierMaturityDT
        '
        LblSecondIdentifierMaturityDT.Location = New System.Drawing.Point(935, 62)
        LblSecondIdentifierMaturityDT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LblSecondIdentifierMaturityDT.Name = "LblSecondIdentifierMaturityDT"
        LblSecondIdentifierMaturityDT.Size = New System.Drawing.Size(171, 16)
        LblSecondIdentifierMaturityDT.TabIndex = 136
        LblSecondIdentifierMaturityDT.Text = "LblSecondIdentifierMaturityDT"
        '
        'LblMobile
        '
        LblMobile.Location = New System.Drawing.Point(470, 159)
        LblMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblMobile.Name = "LblMobile"
        LblMobile.Size = New System.Drawing.Size(53, 16)
        LblMobile.TabIndex = 16
        LblMobile.Text = "LblMobile"
        '
        'LblEstimatedNetWorth
        '
        LblEstimatedNetWorth.Location = New System.Drawing.Point(470, 253)
        LblEstimatedNetWorth.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblEstimatedNetWorth.Name = "LblEstimatedNetWorth"
        LblEstimatedNetWorth.Size = New System.Drawing.Size(126, 16)
        LblEstimatedNetWorth.TabIndex = 24
        LblEstimatedNetWorth.Text = "LblEstimatedNetWorth"
        '
        'CmbAutoEmail
        '
        CmbAutoEmail.Location = New System.Drawing.Point(1126, 187)
        CmbAutoEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbAutoEmail.Name = "CmbAutoEmail"
        CmbAutoEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbAutoEmail.Properties.Appearance.Options.UseBackColor = True
        CmbAutoEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbAutoEmail.Properties.Items.AddRange(New Object() {"0 - False", "1 - True"})
        CmbAutoEmail.Size = New System.Drawing.Size(268, 22)
        CmbAutoEmail.TabIndex = 37
        '
        'TxtFirstname
        '
        TxtFirstname.Location = New System.Drawing.Point(211, 91)
        TxtFirstname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtFirstname.Name = "TxtFirstname"
        TxtFirstname.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtFirstname.Properties.Appearance.Options.UseBackColor = True
        TxtFirstname.Size = New System.Drawing.Size(234, 22)
        TxtFirstname.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtFirstname, ConditionValidationRule2)
        '
        'LblICPassport
        '
        LblICPassport.Location = New System.Drawing.Point(6, 253)
        LblICPassport.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblICPassport.Name = "LblICPassport"
        LblICPassport.Size = New System.Drawing.Size(77, 16)
        LblICPassport.TabIndex = 11
        LblICPassport.Text = "LblICPassport"
        '
        'LblEPFIslamic
        '
        LblEPFIslamic.Location = New System.Drawing.Point(935, 222)
        LblEPFIslamic.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LblEPFIslamic.Name = "LblEPFIslamic"
        LblEPFIslamic.Size = New System.Drawing.Size(77, 16)
        LblEPFIslamic.TabIndex = 132
        LblEPFIslamic.Text = "LblEPFIslamic"
        '
        'CmbRace
        '
        CmbRace.Location = New System.Drawing.Point(211, 311)
        CmbRace.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbRace.Name = "CmbRace"
        CmbRace.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbRace.Properties.Appearance.Options.UseBackColor = True
        CmbRace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbRace.Properties.Items.AddRange(New Object() {"Malay", "Chinese", "Indian", "Others"})
        CmbRace.Size = New System.Drawing.Size(234, 22)
        CmbRace.TabIndex = 10
        '
        'LblSurname
        '
        LblSurname.Location = New System.Drawing.Point(6, 62)
        LblSurname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSurname.Name = "LblSurname"
        LblSurname.Size = New System.Drawing.Size(68, 16)
        LblSurname.TabIndex = 2
        LblSurname.Text = "LblSurname"
        '
        'LblOtherNationality
        '
        LblOtherNationality.Location = New System.Drawing.Point(6, 406)
        LblOtherNationality.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblOtherNationality.Name = "LblOtherNationality"
        LblOtherNationality.Size = New System.Drawing.Size(107, 16)
        LblOtherNationality.TabIndex = 117
        LblOtherNationality.Text = "LblOtherNationality"
        '
        'dtDOB
        '
        dtDOB.EditValue = Nothing
        dtDOB.Location = New System.Drawing.Point(211, 282)
        dtDOB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDOB.Name = "dtDOB"
        dtDOB.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        dtDOB.Properties.Appearance.Options.UseBackColor = True
        dtDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDOB.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem1.Text = "Start Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select a Start Date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        dtDOB.SuperTip = SuperToolTip1
        dtDOB.TabIndex = 9
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(dtDOB, ConditionValidationRule3)
        '
        'TxtIncomeTaxNumber
        '
        TxtIncomeTaxNumber.Location = New System.Drawing.Point(665, 187)
        TxtIncomeTaxNumber.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtIncomeTaxNumber.Name = "TxtIncomeTaxNumber"
        TxtIncomeTaxNumber.Size = New System.Drawing.Size(234, 22)
        TxtIncomeTaxNumber.TabIndex = 22
        '
        'cmbSourceIncome
        '
        cmbSourceIncome.Location = New System.Drawing.Point(665, 282)
        cmbSourceIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        cmbSourceIncome.Name = "cmbSourceIncome"
        cmbSourceIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbSourceIncome.Properties.Appearance.Options.UseBackColor = True
        cmbSourceIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSourceIncome.Properties.Items.AddRange(New Object() {"Business", "Investment", "Employment", "Savings", "Inheritance", "Others"})
        cmbSourceIncome.Size = New System.Drawing.Size(234, 22)
        cmbSourceIncome.TabIndex = 25
        '
        'LblKwspCode
        '
        LblKwspCode.Location = New System.Drawing.Point(935, 10)
        LblKwspCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblKwspCode.Name = "LblKwspCode"
        LblKwspCode.Size = New System.Drawing.Size(75, 16)
        LblKwspCode.TabIndex = 122
        LblKwspCode.Text = "LblKwspCode"
        '
        'LblMaritalStatus
        '
        LblMaritalStatus.Location = New System.Drawing.Point(6, 190)
        LblMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblMaritalStatus.Name = "LblMaritalStatus"
        LblMaritalStatus.Size = New System.Drawing.Size(91, 16)
        LblMaritalStatus.TabIndex = 6
        LblMaritalStatus.Text = "LblMaritalStatus"
        '
        'CmbClientStatus
        '
        CmbClientStatus.Location = New System.Drawing.Point(1126, 156)
        CmbClientStatus.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        CmbClientStatus.Name = "CmbClientStatus"
        CmbClientStatus.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbClientStatus.Properties.Appearance.Options.UseBackColor = True
        CmbClientStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbClientStatus.Properties.Items.AddRange(New Object() {"Active", "Inactive"})
        CmbClientStatus.Size = New System.Drawing.Size(268, 22)
        CmbClientStatus.TabIndex = 36
        '
        'LblEPFIslamicEffectiveDate
        '
        LblEPFIslamicEffectiveDate.Location = New System.Drawing.Point(935, 253)
        LblEPFIslamicEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LblEPFIslamicEffectiveDate.Name = "LblEPFIslamicEffectiveDate"
        LblEPFIslamicEffectiveDate.Size = New System.Drawing.Size(151, 16)
        LblEPFIslamicEffectiveDate.TabIndex = 137
        LblEPFIslamicEffectiveDate.Text = "LblEPFIslamicEffectiveDate"
        '
        'LblBirthTown
        '
        LblBirthTown.Location = New System.Drawing.Point(6, 466)
        LblBirthTown.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblBirthTown.Name = "LblBirthTown"
        LblBirthTown.Size = New System.Drawing.Size(74, 16)
        LblBirthTown.TabIndex = 10
        LblBirthTown.Text = "LblBirthTown"
        '
        'LblRisk
        '
        LblRisk.Location = New System.Drawing.Point(470, 222)
        LblRisk.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblRisk.Name = "LblRisk"
        LblRisk.Size = New System.Drawing.Size(40, 16)
        LblRisk.TabIndex = 23
        LblRisk.Text = "LblRisk"
        '
        'CmbBirthCountry
        '
        CmbBirthCountry.Location = New System.Drawing.Point(211, 433)
        CmbBirthCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CmbBirthCountry.Name = "CmbBirthCountry"
        CmbBirthCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbBirthCountry.Properties.Appearance.Options.UseBackColor = True
        CmbBirthCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbBirthCountry.Properties.DropDownRows = 8
        CmbBirthCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        CmbBirthCountry.Properties.HotTrackItems = False
        CmbBirthCountry.Properties.NullText = ""
        CmbBirthCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CmbBirthCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBirthCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBirthCountry.Size = New System.Drawing.Size(234, 22)
        CmbBirthCountry.TabIndex = 14
        '
        'TxtOthername
        '
        TxtOthername.Location = New System.Drawing.Point(211, 123)
        TxtOthername.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtOthername.Name = "TxtOthername"
        TxtOthername.Properties.Appearance.BackColor = System.Drawing.Color.White
        TxtOthername.Properties.Appearance.Options.UseBackColor = True
        TxtOthername.Size = New System.Drawing.Size(234, 22)
        TxtOthername.TabIndex = 4
        '
        'TxtOtherRace
        '
        TxtOtherRace.Location = New System.Drawing.Point(211, 341)
        TxtOtherRace.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtOtherRace.Name = "TxtOtherRace"
        TxtOtherRace.Size = New System.Drawing.Size(234, 22)
        TxtOtherRace.TabIndex = 11
        '
        'LblAutoEmail
        '
        LblAutoEmail.Location = New System.Drawing.Point(935, 190)
        LblAutoEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LblAutoEmail.Name = "LblAutoEmail"
        LblAutoEmail.Size = New System.Drawing.Size(73, 16)
        LblAutoEmail.TabIndex = 131
        LblAutoEmail.Text = "LblAutoEmail"
        '
        'TxtEmail
        '
        TxtEmail.Location = New System.Drawing.Point(665, 91)
        TxtEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtEmail.Name = "TxtEmail"
        TxtEmail.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        TxtEmail.Properties.Appearance.Options.UseBackColor = True
        TxtEmail.Size = New System.Drawing.Size(234, 22)
        TxtEmail.TabIndex = 19
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        dvpIndividual.SetValidationRule(TxtEmail, ConditionValidationRule4)
        '
        'LblSalutation
        '
        LblSalutation.Location = New System.Drawing.Point(6, 33)
        LblSalutation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblSalutation.Name = "LblSalutation"
        LblSalutation.Size = New System.Drawing.Size(73, 16)
        LblSalutation.TabIndex = 1
        LblSalutation.Text = "LblSalutation"
        '
        'TxtKwspCode
        '
        TxtKwspCode.Location = New System.Drawing.Point(1126, 4)
        TxtKwspCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TxtKwspCode.Name = "TxtKwspCode"
        TxtKwspCode.Size = New System.Drawing.Size(268, 22)
        TxtKwspCode.TabIndex = 31
        '
        'LblOtherMaritalStatus
        '
        LblOtherMaritalStatus.Location = New System.Drawing.Point(6, 218)
        LblOtherMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        LblOtherMaritalStatus.Name = "LblOtherMaritalStatus"
        LblOtherMaritalStatus.Size = New System.Drawing.Size(123, 16)
        LblOtherMaritalStatus.TabIndex = 113
        LblOtherMaritalStatus.Text = "LblOtherMaritalStatus"
        '
        'CmbCompanyID
        '
        CmbCompanyID.Location = New System.Drawing.Point(1126, 123)
        CmbCompanyID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        CmbCompanyID.Name = "CmbCompanyID"
        CmbCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.White
        CmbCompanyID.Properties.Appearance.Options.UseBackColor = True
        CmbCompanyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbCompanyID.Properties.DropDownRows = 8
        CmbCompanyID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
    End Sub


End Class
