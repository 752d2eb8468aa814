Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        '
        'CmbEmployerCountry
        '
        Me.CmbEmployerCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEmployerCountry.Properties.DropDownRows = 8
        Me.CmbEmployerCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbEmployerCountry.Properties.HotTrackItems = False
        Me.CmbEmployerCountry.Properties.NullText = ""
        Me.CmbEmployerCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEmployerCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEmployerCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEmployerCountry.Size = New System.Drawing.Size(244, 22)
        Me.CmbEmployerCountry.TabIndex = 8
        '
        'LblEmployerBusinessDetails
        '
        Me.LblEmployerBusinessDetails.Location = New System.Drawing.Point(14, 97)
        Me.LblEmployerBusinessDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerBusinessDetails.Name = "LblEmployerBusinessDetails"
        Me.LblEmployerBusinessDetails.Size = New System.Drawing.Size(156, 16)
        Me.LblEmployerBusinessDetails.TabIndex = 120
        Me.LblEmployerBusinessDetails.Text = "LblEmployerBusinessDetails"
        '
        'CmbEmployerBusinessDetails
        '
        Me.CmbEmployerBusinessDetails.Location = New System.Drawing.Point(204, 92)
        Me.CmbEmployerBusinessDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbEmployerBusinessDetails.Name = "CmbEmployerBusinessDetails"
        Me.CmbEmployerBusinessDetails.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEmployerBusinessDetails.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEmployerBusinessDetails.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbEmployerBusinessDetails.Properties.Items.AddRange(New Object() {"Public", "Private", "Others"})
        Me.CmbEmployerBusinessDetails.Size = New System.Drawing.Size(244, 22)
        Me.CmbEmployerBusinessDetails.TabIndex = 4
        '
        'LblEmployerAddress
        '
        Me.LblEmployerAddress.Location = New System.Drawing.Point(14, 150)
        Me.LblEmployerAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerAddress.Name = "LblEmployerAddress"
        Me.LblEmployerAddress.Size = New System.Drawing.Size(115, 16)
        Me.LblEmployerAddress.TabIndex = 121
        Me.LblEmployerAddress.Text = "LblEmployerAddress"
        '
        'TxtEmployerFax
        '
        Me.TxtEmployerFax.Location = New System.Drawing.Point(663, 170)
        Me.TxtEmployerFax.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerFax.Name = "TxtEmployerFax"
        Me.TxtEmployerFax.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerFax.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerFax.Size = New System.Drawing.Size(199, 22)
        Me.TxtEmployerFax.TabIndex = 14
        '
        'LblEmployerPostcode
        '
        Me.LblEmployerPostcode.Location = New System.Drawing.Point(14, 177)
        Me.LblEmployerPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerPostcode.Name = "LblEmployerPostcode"
        Me.LblEmployerPostcode.Size = New System.Drawing.Size(120, 16)
        Me.LblEmployerPostcode.TabIndex = 122
        Me.LblEmployerPostcode.Text = "LblEmployerPostcode"
        '
        'TxtEmployerContact
        '
        Me.TxtEmployerContact.Location = New System.Drawing.Point(663, 144)
        Me.TxtEmployerContact.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerContact.Name = "TxtEmployerContact"
        Me.TxtEmployerContact.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerContact.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerContact.Size = New System.Drawing.Size(199, 22)
        Me.TxtEmployerContact.TabIndex = 13
        '
        'LblEmployerCountry
        '
        Me.LblEmployerCountry.Location = New System.Drawing.Point(14, 204)
        Me.LblEmployerCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerCountry.Name = "LblEmployerCountry"
        Me.LblEmployerCountry.Size = New System.Drawing.Size(113, 16)
        Me.LblEmployerCountry.TabIndex = 123
        Me.LblEmployerCountry.Text = "LblEmployerCountry"
        '
        'TxtEmployerYearEmployed
        '
        Me.TxtEmployerYearEmployed.Location = New System.Drawing.Point(663, 118)
        Me.TxtEmployerYearEmployed.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerYearEmployed.Name = "TxtEmployerYearEmployed"
        Me.TxtEmployerYearEmployed.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerYearEmployed.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerYearEmployed.Size = New System.Drawing.Size(199, 22)
        Me.TxtEmployerYearEmployed.TabIndex = 12
        '
        'LblEmployerState
        '
        Me.LblEmployerState.Location = New System.Drawing.Point(484, 47)
        Me.LblEmployerState.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerState.Name = "LblEmployerState"
        Me.LblEmployerState.Size = New System.Drawing.Size(99, 16)
        Me.LblEmployerState.TabIndex = 124
        Me.LblEmployerState.Text = "LblEmployerState"
        '
        'TxtEmployerDesignation
        '
        Me.TxtEmployerDesignation.Location = New System.Drawing.Point(663, 92)
        Me.TxtEmployerDesignation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerDesignation.Name = "TxtEmployerDesignation"
        Me.TxtEmployerDesignation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerDesignation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerDesignation.Size = New System.Drawing.Size(199, 22)
        Me.TxtEmployerDesignation.TabIndex = 11
        '
        'LblEmployerCity
        '
        Me.LblEmployerCity.Location = New System.Drawing.Point(484, 73)
        Me.LblEmployerCity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerCity.Name = "LblEmployerCity"
        Me.LblEmployerCity.Size = New System.Drawing.Size(90, 16)
        Me.LblEmployerCity.TabIndex = 125
        Me.LblEmployerCity.Text = "LblEmployerCity"
        '
        'TxtEmployerPostcode
        '
        Me.TxtEmployerPostcode.Location = New System.Drawing.Point(204, 170)
        Me.TxtEmployerPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerPostcode.Name = "TxtEmployerPostcode"
        Me.TxtEmployerPostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerPostcode.Size = New System.Drawing.Size(244, 22)
        Me.TxtEmployerPostcode.TabIndex = 7
        '
        'LblEmployerDesignation
        '
        Me.LblEmployerDesignation.Location = New System.Drawing.Point(484, 97)
        Me.LblEmployerDesignation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerDesignation.Name = "LblEmployerDesignation"
        Me.LblEmployerDesignation.Size = New System.Drawing.Size(135, 16)
        Me.LblEmployerDesignation.TabIndex = 126
        Me.LblEmployerDesignation.Text = "LblEmployerDesignation"
        '
        'TxtEmployerAddress
        '
        Me.TxtEmployerAddress.Location = New System.Drawing.Point(204, 144)
        Me.TxtEmployerAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerAddress.Name = "TxtEmployerAddress"
        Me.TxtEmployerAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerAddress.Size = New System.Drawing.Size(244, 22)
        Me.TxtEmployerAddress.TabIndex = 6
        '
        'LblEmployerYearEmployed
        '
        Me.LblEmployerYearEmployed.Location = New System.Drawing.Point(484, 122)
        Me.LblEmployerYearEmployed.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerYearEmployed.Name = "LblEmployerYearEmployed"
        Me.LblEmployerYearEmployed.Size = New System.Drawing.Size(150, 16)
        Me.LblEmployerYearEmployed.TabIndex = 127
        Me.LblEmployerYearEmployed.Text = "LblEmployerYearEmployed"
        '
        'TxtEmployerNatureOfBusiness
        '
        Me.TxtEmployerNatureOfBusiness.Location = New System.Drawing.Point(204, 65)
        Me.TxtEmployerNatureOfBusiness.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerNatureOfBusiness.Name = "TxtEmployerNatureOfBusiness"
        Me.TxtEmployerNatureOfBusiness.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerNatureOfBusiness.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerNatureOfBusiness.Size = New System.Drawing.Size(244, 22)
        Me.TxtEmployerNatureOfBusiness.TabIndex = 3
        '
        'LblEmployerContact
        '
        Me.LblEmployerContact.Location = New System.Drawing.Point(484, 150)
        Me.LblEmployerContact.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerContact.Name = "LblEmployerContact"
        Me.LblEmployerContact.Size = New System.Drawing.Size(112, 16)
        Me.LblEmployerContact.TabIndex = 128
        Me.LblEmployerContact.Text = "LblEmployerContact"
        '
        'TxtEmployerName
        '
        Me.TxtEmployerName.Location = New System.Drawing.Point(204, 41)
        Me.TxtEmployerName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerName.Name = "TxtEmployerName"
        Me.TxtEmployerName.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerName.Size = New System.Drawing.Size(244, 22)
        Me.TxtEmployerName.TabIndex = 2
        '
        'LblEmployerFax
        '
        Me.LblEmployerFax.Location = New System.Drawing.Point(484, 177)
        Me.LblEmployerFax.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerFax.Name = "LblEmployerFax"
        Me.LblEmployerFax.Size = New System.Drawing.Size(90, 16)
        Me.LblEmployerFax.TabIndex = 129
        Me.LblEmployerFax.Text = "LblEmployerFax"
        '
        'PgIndividual3
        '
        Me.PgIndividual3.Controls.Add(Me.CheckEditJointApplicant)
        Me.PgIndividual3.Controls.Add(Me.GroupControlJointApplicant)
        Me.PgIndividual3.DescriptionText = "Please Fill In the Details of Joint Applicant"
        Me.PgIndividual3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PgIndividual3.Name = "PgIndividual3"
        Me.PgIndividual3.Size = New System.Drawing.Size(971, 675)
        Me.PgIndividual3.Text = "Fund Amla Joint Applicant Page"
        '
        'CheckEditJointApplicant
        '
        Me.CheckEditJointApplicant.Location = New System.Drawing.Point(13, 16)
        Me.CheckEditJointApplicant.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CheckEditJointApplicant.Name = "CheckEditJointApplicant"
        Me.CheckEditJointApplicant.Properties.Caption = "Add Joint Applicant"
        Me.CheckEditJointApplicant.Size = New System.Drawing.Size(169, 21)
        Me.CheckEditJointApplicant.TabIndex = 0
        '
        'GroupControlJointApplicant
        '
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtOtherJASourceOfIncome)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblOtherJASourceOfIncome)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantPrincipal)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantPrincipal)
        Me.GroupControlJointApplicant.Controls.Add(Me.GroupControlJointApplicantMailingAdd)
        Me.GroupControlJointApplicant.Controls.Add(Me.GroupControlJointApplicantAdd)
        Me.GroupControlJointApplicant.Controls.Add(Me.CheckEditSameAddJointApplicant)
        Me.GroupControlJointApplicant.Controls.Add(Me.CmbJointApplicantSourceOfIncome)
        Me.GroupControlJointApplicant.Controls.Add(Me.CmbJointApplicantAnnualIncome)
        Me.GroupControlJointApplicant.Controls.Add(Me.CmbJointApplicantGender)
        Me.GroupControlJointApplicant.Controls.Add(Me.dtJointApplicantDOB)
        Me.GroupControlJointApplicant.Controls.Add(Me.CmbJointApplicantSalutation)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantEmail)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantContact)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantOccupation)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantRelation)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantICPassport)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantOthername)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantFirstname)
        Me.GroupControlJointApplicant.Controls.Add(Me.TxtJointApplicantSurname)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantSourceOfIncome)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantAnnualIncome)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantEmail)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantContact)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantOccupation)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantRelation)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantGender)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantDOB)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantICPassport)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantOthername)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantFirstname)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantSurname)
        Me.GroupControlJointApplicant.Controls.Add(Me.LblJointApplicantSalutation)
        Me.GroupControlJointApplicant.Location = New System.Drawing.Point(0, 47)
        Me.GroupControlJointApplicant.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlJointApplicant.Name = "GroupControlJointApplicant"
        Me.GroupControlJointApplicant.Size = New System.Drawing.Size(906, 570)
        Me.GroupControlJointApplicant.TabIndex = 0
        Me.GroupControlJointApplicant.Text = "GroupControlJointApplicant"
        '
        'TxtOtherJASourceOfIncome
        '
        Me.TxtOtherJASourceOfIncome.Location = New System.Drawing.Point(691, 223)
        Me.TxtOtherJASourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtOtherJASourceOfIncome.Name = "TxtOtherJASourceOfIncome"
        Me.TxtOtherJASourceOfIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtOtherJASourceOfIncome.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherJASourceOfIncome.Size = New System.Drawing.Size(199, 22)
        Me.TxtOtherJASourceOfIncome.TabIndex = 15
        '
        'LblOtherJASourceOfIncome
        '
        Me.LblOtherJASourceOfIncome.Location = New System.Drawing.Point(465, 224)
        Me.LblOtherJASourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblOtherJASourceOfIncome.Name = "LblOtherJASourceOfIncome"
        Me.LblOtherJASourceOfIncome.Size = New System.Drawing.Size(156, 16)
        Me.LblOtherJASourceOfIncome.TabIndex = 116
        Me.LblOtherJASourceOfIncome.Text = "LblOtherJASourceOfIncome"
        '
        'TxtJointApplicantPrincipal
        '
        Me.TxtJointApplicantPrincipal.Location = New System.Drawing.Point(230, 32)
        Me.TxtJointApplicantPrincipal.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantPrincipal.Name = "TxtJointApplicantPrincipal"
        Me.TxtJointApplicantPrincipal.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantPrincipal.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantPrincipal.Size = New System.Drawing.Size(182, 22)
        Me.TxtJointApplicantPrincipal.TabIndex = 1
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpIndividual3.SetValidationRule(Me.TxtJointApplicantPrincipal, ConditionValidationRule3)
        '
        'LblJointApplicantPrincipal
        '
        Me.LblJointApplicantPrincipal.Location = New System.Drawing.Point(15, 33)
        Me.LblJointApplicantPrincipal.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantPrincipal.Name = "LblJointApplicantPrincipal"
        Me.LblJointApplicantPrincipal.Size = New System.Drawing.Size(142, 16)
        Me.LblJointApplicantPrincipal.TabIndex = 115
        Me.LblJointApplicantPrincipal.Text = "LblJointApplicantPrincipal"
        '
        'GroupControlJointApplicantMailingAdd
        '
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.CmbJointApplicantMailCity)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.CmbJointApplicantMailState)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.CmbJointApplicantMailCountry)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.TxtJointApplicantMailPostcode)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.TxtJointApplicantMailAddress)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.LblJointApplicantMailCity)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.LblJointApplicantMailState)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.LblJointApplicantMailCountry)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.LblJointApplicantMailPostcode)
        Me.GroupControlJointApplicantMailingAdd.Controls.Add(Me.LblJointApplicantMailAddress)
        Me.GroupControlJointApplicantMailingAdd.Location = New System.Drawing.Point(5, 330)
        Me.GroupControlJointApplicantMailingAdd.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlJointApplicantMailingAdd.Name = "GroupControlJointApplicantMailingAdd"
        Me.GroupControlJointApplicantMailingAdd.Size = New System.Drawing.Size(443, 204)
        Me.GroupControlJointApplicantMailingAdd.TabIndex = 114
        Me.GroupControlJointApplicantMailingAdd.Text = "GroupControlJointApplicantMailingAdd"
        '
        'CmbJointApplicantMailCity
        '
        Me.CmbJointApplicantMailCity.Location = New System.Drawing.Point(178, 161)
        Me.CmbJointApplicantMailCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbJointApplicantMailCity.Name = "CmbJointApplicantMailCity"
        Me.CmbJointApplicantMailCity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbJointApplicantMailCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantMailCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantMailCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbJointApplicantMailCity.Properties.DropDownRows = 8
        Me.CmbJointApplicantMailCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbJointApplicantMailCity.Properties.HotTrackItems = False
        Me.CmbJointApplicantMailCity.Properties.NullText = ""
        Me.CmbJointApplicantMailCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbJointApplicantMailCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbJointApplicantMailCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbJointApplicantMailCity.Size = New System.Drawing.Size(260, 22)
        Me.CmbJointApplicantMailCity.TabIndex = 21
        '
        'CmbJointApplicantMailState
        '
        Me.CmbJointApplicantMailState.Location = New System.Drawing.Point(178, 129)
        Me.CmbJointApplicantMailState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbJointApplicantMailState.Name = "CmbJointApplicantMailState"
        Me.CmbJointApplicantMailState.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbJointApplicantMailState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantMailState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantMailState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbJointApplicantMailState.Properties.DropDownRows = 8
        Me.CmbJointApplicantMailState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbJointApplicantMailState.Properties.HotTrackItems = False
        Me.CmbJointApplicantMailState.Properties.NullText = ""
        Me.CmbJointApplicantMailState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbJointApplicantMailState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbJointApplicantMailState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbJointApplicantMailState.Size = New System.Drawing.Size(260, 22)
        Me.CmbJointApplicantMailState.TabIndex = 20
        '
        'CmbJointApplicantMailCountry
        '
        Me.CmbJointApplicantMailCountry.Location = New System.Drawing.Point(178, 97)
        Me.CmbJointApplicantMailCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbJointApplicantMailCountry.Name = "CmbJointApplicantMailCountry"
        Me.CmbJointApplicantMailCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantMailCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantMailCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbJointApplicantMailCountry.Properties.DropDownRows = 8
        Me.CmbJointApplicantMailCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbJointApplicantMailCountry.Properties.HotTrackItems = False
        Me.CmbJointApplicantMailCountry.Properties.NullText = ""
        Me.CmbJointApplicantMailCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbJointApplicantMailCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbJointApplicantMailCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbJointApplicantMailCountry.Size = New System.Drawing.Size(260, 22)
        Me.CmbJointApplicantMailCountry.TabIndex = 19
        '
        'TxtJointApplicantMailPostcode
        '
        Me.TxtJointApplicantMailPostcode.Location = New System.Drawing.Point(178, 65)
        Me.TxtJointApplicantMailPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantMailPostcode.Name = "TxtJointApplicantMailPostcode"
        Me.TxtJointApplicantMailPostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantMailPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantMailPostcode.Size = New System.Drawing.Size(260, 22)
        Me.TxtJointApplicantMailPostcode.TabIndex = 18
        '
        'TxtJointApplicantMailAddress
        '
        Me.TxtJointApplicantMailAddress.Location = New System.Drawing.Point(178, 31)
        Me.TxtJointApplicantMailAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantMailAddress.Name = "TxtJointApplicantMailAddress"
        Me.TxtJointApplicantMailAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantMailAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantMailAddress.Size = New System.Drawing.Size(260, 22)
        Me.TxtJointApplicantMailAddress.TabIndex = 17
        '
        'LblJointApplicantMailCity
        '
        Me.LblJointApplicantMailCity.Location = New System.Drawing.Point(8, 164)
        Me.LblJointApplicantMailCity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantMailCity.Name = "LblJointApplicantMailCity"
        Me.LblJointApplicantMailCity.Size = New System.Drawing.Size(138, 16)
        Me.LblJointApplicantMailCity.TabIndex = 9
        Me.LblJointApplicantMailCity.Text = "LblJointApplicantMailCity"
        '
        'LblJointApplicantMailState
        '
        Me.LblJointApplicantMailState.Location = New System.Drawing.Point(8, 132)
        Me.LblJointApplicantMailState.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantMailState.Name = "LblJointApplicantMailState"
        Me.LblJointApplicantMailState.Size = New System.Drawing.Size(147, 16)
        Me.LblJointApplicantMailState.TabIndex = 8
        Me.LblJointApplicantMailState.Text = "LblJointApplicantMailState"
        '
        'LblJointApplicantMailCountry
        '
        Me.LblJointApplicantMailCountry.Location = New System.Drawing.Point(8, 100)
        Me.LblJointApplicantMailCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantMailCountry.Name = "LblJointApplicantMailCountry"
        Me.LblJointApplicantMailCountry.Size = New System.Drawing.Size(161, 16)
        Me.LblJointApplicantMailCountry.TabIndex = 7
        Me.LblJointApplicantMailCountry.Text = "LblJointApplicantMailCountry"
        '
        'LblJointApplicantMailPostcode
        '
        Me.LblJointApplicantMailPostcode.Location = New System.Drawing.Point(10, 68)
        Me.LblJointApplicantMailPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantMailPostcode.Name = "LblJointApplicantMailPostcode"
        Me.LblJointApplicantMailPostcode.Size = New System.Drawing.Size(168, 16)
        Me.LblJointApplicantMailPostcode.TabIndex = 6
        Me.LblJointApplicantMailPostcode.Text = "LblJointApplicantMailPostcode"
        '
        'LblJointApplicantMailAddress
        '
        Me.LblJointApplicantMailAddress.Location = New System.Drawing.Point(8, 33)
        Me.LblJointApplicantMailAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantMailAddress.Name = "LblJointApplicantMailAddress"
        Me.LblJointApplicantMailAddress.Size = New System.Drawing.Size(163, 16)
        Me.LblJointApplicantMailAddress.TabIndex = 5
        Me.LblJointApplicantMailAddress.Text = "LblJointApplicantMailAddress"
        '
        'GroupControlJointApplicantAdd
        '
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.CmbJointApplicantCity)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.CmbJointApplicantState)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.CmbJointApplicantCountry)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.TxtJointApplicantPostcode)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.TxtJointApplicantAddress)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.LblJointApplicantCity)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.LblJointApplicantState)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.LblJointApplicantCountry)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.LblJointApplicantPostcode)
        Me.GroupControlJointApplicantAdd.Controls.Add(Me.LblJointApplicantAddress)
        Me.GroupControlJointApplicantAdd.Location = New System.Drawing.Point(454, 330)
        Me.GroupControlJointApplicantAdd.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlJointApplicantAdd.Name = "GroupControlJointApplicantAdd"
        Me.GroupControlJointApplicantAdd.Size = New System.Drawing.Size(448, 204)
        Me.GroupControlJointApplicantAdd.TabIndex = 113
        Me.GroupControlJointApplicantAdd.Text = "GroupControlJointApplicantAdd"
        '
        'CmbJointApplicantCity
        '
        Me.CmbJointApplicantCity.Location = New System.Drawing.Point(166, 161)
        Me.CmbJointApplicantCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbJointApplicantCity.Name = "CmbJointApplicantCity"
        Me.CmbJointApplicantCity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbJointApplicantCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbJointApplicantCity.Properties.DropDownRows = 8
        Me.CmbJointApplicantCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbJointApplicantCity.Properties.HotTrackItems = False
        Me.CmbJointApplicantCity.Properties.NullText = ""
        Me.CmbJointApplicantCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbJointApplicantCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbJointApplicantCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbJointApplicantCity.Size = New System.Drawing.Size(269, 22)
        Me.CmbJointApplicantCity.TabIndex = 26
        '
        'CmbJointApplicantState
        '
        Me.CmbJointApplicantState.Location = New System.Drawing.Point(166, 129)
        Me.CmbJointApplicantState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbJointApplicantState.Name = "CmbJointApplicantState"
        Me.CmbJointApplicantState.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbJointApplicantState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbJointApplicantState.Properties.DropDownRows = 8
        Me.CmbJointApplicantState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbJointApplicantState.Properties.HotTrackItems = False
        Me.CmbJointApplicantState.Properties.NullText = ""
        Me.CmbJointApplicantState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbJointApplicantState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbJointApplicantState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbJointApplicantState.Size = New System.Drawing.Size(269, 22)
        Me.CmbJointApplicantState.TabIndex = 25
        '
        'CmbJointApplicantCountry
        '
        Me.CmbJointApplicantCountry.Location = New System.Drawing.Point(166, 97)
        Me.CmbJointApplicantCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbJointApplicantCountry.Name = "CmbJointApplicantCountry"
        Me.CmbJointApplicantCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbJointApplicantCountry.Properties.DropDownRows = 8
        Me.CmbJointApplicantCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbJointApplicantCountry.Properties.HotTrackItems = False
        Me.CmbJointApplicantCountry.Properties.NullText = ""
        Me.CmbJointApplicantCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbJointApplicantCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbJointApplicantCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbJointApplicantCountry.Size = New System.Drawing.Size(269, 22)
        Me.CmbJointApplicantCountry.TabIndex = 24
        '
        'TxtJointApplicantPostcode
        '
        Me.TxtJointApplicantPostcode.Location = New System.Drawing.Point(166, 65)
        Me.TxtJointApplicantPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantPostcode.Name = "TxtJointApplicantPostcode"
        Me.TxtJointApplicantPostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantPostcode.Size = New System.Drawing.Size(269, 22)
        Me.TxtJointApplicantPostcode.TabIndex = 23
        '
        'TxtJointApplicantAddress
        '
        Me.TxtJointApplicantAddress.Location = New System.Drawing.Point(166, 31)
        Me.TxtJointApplicantAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantAddress.Name = "TxtJointApplicantAddress"
        Me.TxtJointApplicantAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantAddress.Size = New System.Drawing.Size(269, 22)
        Me.TxtJointApplicantAddress.TabIndex = 22
        '
        'LblJointApplicantCity
        '
        Me.LblJointApplicantCity.Location = New System.Drawing.Point(9, 164)
        Me.LblJointApplicantCity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantCity.Name = "LblJointApplicantCity"
        Me.LblJointApplicantCity.Size = New System.Drawing.Size(115, 16)
        Me.LblJointApplicantCity.TabIndex = 4
        Me.LblJointApplicantCity.Text = "LblJointApplicantCity"
        '
        'LblJointApplicantState
        '
        Me.LblJointApplicantState.Location = New System.Drawing.Point(9, 132)
        Me.LblJointApplicantState.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantState.Name = "LblJointApplicantState"
        Me.LblJointApplicantState.Size = New System.Drawing.Size(124, 16)
        Me.LblJointApplicantState.TabIndex = 3
        Me.LblJointApplicantState.Text = "LblJointApplicantState"
        '
        'LblJointApplicantCountry
        '
        Me.LblJointApplicantCountry.Location = New System.Drawing.Point(9, 100)
        Me.LblJointApplicantCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantCountry.Name = "LblJointApplicantCountry"
        Me.LblJointApplicantCountry.Size = New System.Drawing.Size(138, 16)
        Me.LblJointApplicantCountry.TabIndex = 2
        Me.LblJointApplicantCountry.Text = "LblJointApplicantCountry"
        '
        'LblJointApplicantPostcode
        '
        Me.LblJointApplicantPostcode.Location = New System.Drawing.Point(9, 68)
        Me.LblJointApplicantPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantPostcode.Name = "LblJointApplicantPostcode"
        Me.LblJointApplicantPostcode.Size = New System.Drawing.Size(145, 16)
        Me.LblJointApplicantPostcode.TabIndex = 1
        Me.LblJointApplicantPostcode.Text = "LblJointApplicantPostcode"
        '
        'LblJointApplicantAddress
        '
        Me.LblJointApplicantAddress.Location = New System.Drawing.Point(9, 33)
        Me.LblJointApplicantAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantAddress.Name = "LblJointApplicantAddress"
        Me.LblJointApplicantAddress.Size = New System.Drawing.Size(140, 16)
        Me.LblJointApplicantAddress.TabIndex = 0
        Me.LblJointApplicantAddress.Text = "LblJointApplicantAddress"
        '
        'CheckEditSameAddJointApplicant
        '
        Me.CheckEditSameAddJointApplicant.Location = New System.Drawing.Point(454, 298)
        Me.CheckEditSameAddJointApplicant.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditSameAddJointApplicant.Name = "CheckEditSameAddJointApplicant"
        Me.CheckEditSameAddJointApplicant.Properties.Caption = "Same as Mailing Address"
        Me.CheckEditSameAddJointApplicant.Size = New System.Drawing.Size(230, 21)
        Me.CheckEditSameAddJointApplicant.TabIndex = 16
        '
        'CmbJointApplicantSourceOfIncome
        '
        Me.CmbJointApplicantSourceOfIncome.Location = New System.Drawing.Point(691, 191)
        Me.CmbJointApplicantSourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbJointApplicantSourceOfIncome.Name = "CmbJointApplicantSourceOfIncome"
        Me.CmbJointApplicantSourceOfIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantSourceOfIncome.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantSourceOfIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbJointApplicantSourceOfIncome.Properties.Items.AddRange(New Object() {"Business", "Investment", "Employment", "Savings", "Inheritance", "Others"})
        Me.CmbJointApplicantSourceOfIncome.Size = New System.Drawing.Size(199, 22)
        Me.CmbJointApplicantSourceOfIncome.TabIndex = 14
        '
        'CmbJointApplicantAnnualIncome
        '
        Me.CmbJointApplicantAnnualIncome.Location = New System.Drawing.Point(691, 159)
        Me.CmbJointApplicantAnnualIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbJointApplicantAnnualIncome.Name = "CmbJointApplicantAnnualIncome"
        Me.CmbJointApplicantAnnualIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantAnnualIncome.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantAnnualIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbJointApplicantAnnualIncome.Properties.Items.AddRange(New Object() {"Up to RM50,000", "RM50,001 to RM100,000", "RM100,001 to RM300,000", "Above RM300,000"})
        Me.CmbJointApplicantAnnualIncome.Size = New System.Drawing.Size(199, 22)
        Me.CmbJointApplicantAnnualIncome.TabIndex = 13
        '
        'CmbJointApplicantGender
        '
        Me.CmbJointApplicantGender.Location = New System.Drawing.Point(691, 32)
        Me.CmbJointApplicantGender.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbJointApplicantGender.Name = "CmbJointApplicantGender"
        Me.CmbJointApplicantGender.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantGender.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantGender.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbJointApplicantGender.Properties.Items.AddRange(New Object() {"Male", "Female"})
        Me.CmbJointApplicantGender.Size = New System.Drawing.Size(199, 22)
        Me.CmbJointApplicantGender.TabIndex = 9
        '
        'dtJointApplicantDOB
        '
        Me.dtJointApplicantDOB.EditValue = Nothing
        Me.dtJointApplicantDOB.Location = New System.Drawing.Point(230, 223)
        Me.dtJointApplicantDOB.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.dtJointApplicantDOB.Name = "dtJointApplicantDOB"
        Me.dtJointApplicantDOB.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtJointApplicantDOB.Properties.Appearance.Options.UseBackColor = True
        Me.dtJointApplicantDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtJointApplicantDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtJointApplicantDOB.Size = New System.Drawing.Size(182, 22)
        Me.dtJointApplicantDOB.TabIndex = 7
        '
        'CmbJointApplicantSalutation
        '
        Me.CmbJointApplicantSalutation.Location = New System.Drawing.Point(230, 65)
        Me.CmbJointApplicantSalutation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbJointApplicantSalutation.Name = "CmbJointApplicantSalutation"
        Me.CmbJointApplicantSalutation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbJointApplicantSalutation.Properties.Appearance.Options.UseBackColor = True
        Me.CmbJointApplicantSalutation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbJointApplicantSalutation.Properties.Items.AddRange(New Object() {"Mrs", "Ms", "Mr", "Sir", "Dr", "Dato", "Datin", "Datuk", "Dato’", "Madam", "Tan Sri"})
    End Sub
End Class
