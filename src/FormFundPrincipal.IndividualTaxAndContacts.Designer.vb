Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.CmbCompanyID.Properties.HotTrackItems = False
        Me.CmbCompanyID.Properties.NullText = ""
        Me.CmbCompanyID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCompanyID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCompanyID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCompanyID.Size = New System.Drawing.Size(268, 22)
        Me.CmbCompanyID.TabIndex = 35
        '
        'CmbOccupation
        '
        Me.CmbOccupation.Location = New System.Drawing.Point(665, 30)
        Me.CmbOccupation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbOccupation.Name = "CmbOccupation"
        Me.CmbOccupation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbOccupation.Properties.Appearance.Options.UseBackColor = True
        Me.CmbOccupation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbOccupation.Properties.Items.AddRange(New Object() {"Student", "Clerical", "Executive", "Managerial", "Sr Management", "Director", "Businessman", "Housewife", "Pensioner", "Professional(Dr/Lawyers/Engineer)", "Others"})
        Me.CmbOccupation.Size = New System.Drawing.Size(234, 22)
        Me.CmbOccupation.TabIndex = 17
        '
        'LblAnnualIncome
        '
        Me.LblAnnualIncome.Location = New System.Drawing.Point(470, 344)
        Me.LblAnnualIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAnnualIncome.Name = "LblAnnualIncome"
        Me.LblAnnualIncome.Size = New System.Drawing.Size(97, 16)
        Me.LblAnnualIncome.TabIndex = 18
        Me.LblAnnualIncome.Text = "LblAnnualIncome"
        '
        'LblDOB
        '
        Me.LblDOB.Location = New System.Drawing.Point(6, 285)
        Me.LblDOB.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblDOB.Name = "LblDOB"
        Me.LblDOB.Size = New System.Drawing.Size(40, 16)
        Me.LblDOB.TabIndex = 7
        Me.LblDOB.Text = "LblDOB"
        '
        'CmbBirthTown
        '
        Me.CmbBirthTown.Location = New System.Drawing.Point(211, 463)
        Me.CmbBirthTown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBirthTown.Name = "CmbBirthTown"
        Me.CmbBirthTown.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbBirthTown.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBirthTown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBirthTown.Properties.DropDownRows = 8
        Me.CmbBirthTown.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbBirthTown.Properties.HotTrackItems = False
        Me.CmbBirthTown.Properties.NullText = ""
        Me.CmbBirthTown.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBirthTown.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBirthTown.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBirthTown.Size = New System.Drawing.Size(234, 22)
        Me.CmbBirthTown.TabIndex = 15
        '
        'TxtSecondIdentifierID
        '
        Me.TxtSecondIdentifierID.Location = New System.Drawing.Point(1126, 30)
        Me.TxtSecondIdentifierID.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtSecondIdentifierID.Name = "TxtSecondIdentifierID"
        Me.TxtSecondIdentifierID.Size = New System.Drawing.Size(268, 22)
        Me.TxtSecondIdentifierID.TabIndex = 32
        '
        'LblBirthCountry
        '
        Me.LblBirthCountry.Location = New System.Drawing.Point(6, 436)
        Me.LblBirthCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblBirthCountry.Name = "LblBirthCountry"
        Me.LblBirthCountry.Size = New System.Drawing.Size(86, 16)
        Me.LblBirthCountry.TabIndex = 9
        Me.LblBirthCountry.Text = "LblBirthCountry"
        '
        'LblIncomeTaxNumber
        '
        Me.LblIncomeTaxNumber.Location = New System.Drawing.Point(470, 190)
        Me.LblIncomeTaxNumber.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblIncomeTaxNumber.Name = "LblIncomeTaxNumber"
        Me.LblIncomeTaxNumber.Size = New System.Drawing.Size(124, 16)
        Me.LblIncomeTaxNumber.TabIndex = 22
        Me.LblIncomeTaxNumber.Text = "LblIncomeTaxNumber"
        '
        'TxtMobile
        '
        Me.TxtMobile.Location = New System.Drawing.Point(665, 156)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMobile.Size = New System.Drawing.Size(234, 22)
        Me.TxtMobile.TabIndex = 21
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpIndividual.SetValidationRule(Me.TxtMobile, ConditionValidationRule1)
        '
        'TxtICPassport
        '
        Me.TxtICPassport.Location = New System.Drawing.Point(211, 250)
        Me.TxtICPassport.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtICPassport.Name = "TxtICPassport"
        Me.TxtICPassport.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtICPassport.Properties.Appearance.Options.UseBackColor = True
        Me.TxtICPassport.Size = New System.Drawing.Size(234, 22)
        Me.TxtICPassport.TabIndex = 8
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpIndividual.SetValidationRule(Me.TxtICPassport, ConditionValidationRule2)
        '
        'LblOtherRace
        '
        Me.LblOtherRace.Location = New System.Drawing.Point(6, 344)
        Me.LblOtherRace.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblOtherRace.Name = "LblOtherRace"
        Me.LblOtherRace.Size = New System.Drawing.Size(76, 16)
        Me.LblOtherRace.TabIndex = 115
        Me.LblOtherRace.Text = "LblOtherRace"
        '
        'LblClientStatus
        '
        Me.LblClientStatus.Location = New System.Drawing.Point(935, 159)
        Me.LblClientStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblClientStatus.Name = "LblClientStatus"
        Me.LblClientStatus.Size = New System.Drawing.Size(84, 16)
        Me.LblClientStatus.TabIndex = 130
        Me.LblClientStatus.Text = "LblClientStatus"
        '
        'CmbRelatedOrNot
        '
        Me.CmbRelatedOrNot.Location = New System.Drawing.Point(1126, 91)
        Me.CmbRelatedOrNot.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbRelatedOrNot.Name = "CmbRelatedOrNot"
        Me.CmbRelatedOrNot.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbRelatedOrNot.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRelatedOrNot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRelatedOrNot.Properties.Items.AddRange(New Object() {"No", "Yes"})
        Me.CmbRelatedOrNot.Size = New System.Drawing.Size(268, 22)
        Me.CmbRelatedOrNot.TabIndex = 34
        '
        'CmbReligion
        '
        Me.CmbReligion.Location = New System.Drawing.Point(665, 4)
        Me.CmbReligion.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbReligion.Name = "CmbReligion"
        Me.CmbReligion.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbReligion.Properties.Appearance.Options.UseBackColor = True
        Me.CmbReligion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbReligion.Properties.Items.AddRange(New Object() {"Islam", "Buddhist", "Christian", "Hindu", "Others"})
        Me.CmbReligion.Size = New System.Drawing.Size(234, 22)
        Me.CmbReligion.TabIndex = 16
        '
        'LblSecondIdentifierID
        '
        Me.LblSecondIdentifierID.Location = New System.Drawing.Point(935, 36)
        Me.LblSecondIdentifierID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSecondIdentifierID.Name = "LblSecondIdentifierID"
        Me.LblSecondIdentifierID.Size = New System.Drawing.Size(121, 16)
        Me.LblSecondIdentifierID.TabIndex = 128
        Me.LblSecondIdentifierID.Text = "LblSecondIdentifierID"
        '
        'TxtOtherMaritalStatus
        '
        Me.TxtOtherMaritalStatus.Location = New System.Drawing.Point(211, 219)
        Me.TxtOtherMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtOtherMaritalStatus.Name = "TxtOtherMaritalStatus"
        Me.TxtOtherMaritalStatus.Size = New System.Drawing.Size(234, 22)
        Me.TxtOtherMaritalStatus.TabIndex = 7
        '
        'dtpSecondIdentifierMaturityDT
        '
        Me.dtpSecondIdentifierMaturityDT.EditValue = Nothing
        Me.dtpSecondIdentifierMaturityDT.Location = New System.Drawing.Point(1126, 59)
        Me.dtpSecondIdentifierMaturityDT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpSecondIdentifierMaturityDT.Name = "dtpSecondIdentifierMaturityDT"
        Me.dtpSecondIdentifierMaturityDT.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpSecondIdentifierMaturityDT.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSecondIdentifierMaturityDT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSecondIdentifierMaturityDT.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSecondIdentifierMaturityDT.Size = New System.Drawing.Size(268, 22)
        Me.dtpSecondIdentifierMaturityDT.TabIndex = 33
        '
        'LblEmail
        '
        Me.LblEmail.Location = New System.Drawing.Point(470, 94)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(47, 16)
        Me.LblEmail.TabIndex = 19
        Me.LblEmail.Text = "LblEmail"
        '
        'LblRace
        '
        Me.LblRace.Location = New System.Drawing.Point(6, 314)
        Me.LblRace.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblRace.Name = "LblRace"
        Me.LblRace.Size = New System.Drawing.Size(44, 16)
        Me.LblRace.TabIndex = 8
        Me.LblRace.Text = "LblRace"
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(665, 123)
        Me.TxtTel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(234, 22)
        Me.TxtTel.TabIndex = 20
        '
        'ceCoolingOffCount
        '
        Me.ceCoolingOffCount.Location = New System.Drawing.Point(1126, 311)
        Me.ceCoolingOffCount.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.ceCoolingOffCount.Name = "ceCoolingOffCount"
        Me.ceCoolingOffCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceCoolingOffCount.Size = New System.Drawing.Size(268, 22)
        Me.ceCoolingOffCount.TabIndex = 41
        '
        'PgIndividual2
        '
        Me.PgIndividual2.Controls.Add(Me.XtraScrollableControl2)
        Me.PgIndividual2.DescriptionText = "Please Fill In the Details of Individual"
        Me.PgIndividual2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PgIndividual2.Name = "PgIndividual2"
        Me.PgIndividual2.Size = New System.Drawing.Size(971, 675)
        Me.PgIndividual2.Text = "Fund Amla Individual Page"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControlIsVulnerable)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControlTaxIndividual)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControlMainDetails)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControlSecDetails)
        Me.XtraScrollableControl2.Controls.Add(Me.GroupControlEmployer)
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(3, 4)
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(948, 655)
        Me.XtraScrollableControl2.TabIndex = 114
        '
        'GroupControlIsVulnerable
        '
        Me.GroupControlIsVulnerable.Controls.Add(Me.TextBox11)
        Me.GroupControlIsVulnerable.Controls.Add(Me.TextBox10)
        Me.GroupControlIsVulnerable.Controls.Add(Me.RadioGroup3)
        Me.GroupControlIsVulnerable.Location = New System.Drawing.Point(19, 1)
        Me.GroupControlIsVulnerable.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlIsVulnerable.Name = "GroupControlIsVulnerable"
        Me.GroupControlIsVulnerable.Size = New System.Drawing.Size(1394, 112)
        Me.GroupControlIsVulnerable.TabIndex = 114
        Me.GroupControlIsVulnerable.Text = "GroupControlIsVulnerable"
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Location = New System.Drawing.Point(13, 58)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(716, 16)
        Me.TextBox11.TabIndex = 45
        Me.TextBox11.Text = "A person who has physical disabilities/financial constraint/senior citizen who is " &
    "non-tech savvy etc."
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Location = New System.Drawing.Point(13, 37)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(716, 16)
        Me.TextBox10.TabIndex = 23
        Me.TextBox10.Text = "Do you fall under vulnerable category?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RadioGroup3
        '
        Me.RadioGroup3.Location = New System.Drawing.Point(736, 37)
        Me.RadioGroup3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.RadioGroup3.Name = "RadioGroup3"
        Me.RadioGroup3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Yes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "No")})
        Me.RadioGroup3.Size = New System.Drawing.Size(142, 36)
        Me.RadioGroup3.TabIndex = 44
        '
        'GroupControlTaxIndividual
        '
        Me.GroupControlTaxIndividual.Controls.Add(Me.TextBox2)
        Me.GroupControlTaxIndividual.Controls.Add(Me.GridControl1)
        Me.GroupControlTaxIndividual.Controls.Add(Me.CmbTaxDeclare)
        Me.GroupControlTaxIndividual.Controls.Add(Me.LblTaxDeclareIndividual)
        Me.GroupControlTaxIndividual.Location = New System.Drawing.Point(19, 137)
        Me.GroupControlTaxIndividual.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlTaxIndividual.Name = "GroupControlTaxIndividual"
        Me.GroupControlTaxIndividual.Size = New System.Drawing.Size(1416, 437)
        Me.GroupControlTaxIndividual.TabIndex = 0
        Me.GroupControlTaxIndividual.Text = "GroupControlTaxIndividual"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(14, 69)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(654, 16)
        Me.TextBox2.TabIndex = 120
        Me.TextBox2.Text = "Please complete the following table if you choose the 2nd or 4th option from Tax D" &
    "eclaration list above."
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GridControl1.Location = New System.Drawing.Point(3, 95)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbReasonLookup})
        Me.GridControl1.Size = New System.Drawing.Size(888, 250)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcPrincipal, Me.gcControlPerson, Me.gcCountry, Me.gcTIN, Me.gcReason, Me.gcReasonDetails})
        Me.GridView1.DetailHeight = 351
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'gcPrincipal
        '
        Me.gcPrincipal.Caption = "Principal"
        Me.gcPrincipal.FieldName = "Principal"
        Me.gcPrincipal.MinWidth = 24
        Me.gcPrincipal.Name = "gcPrincipal"
        Me.gcPrincipal.Visible = True
        Me.gcPrincipal.VisibleIndex = 0
        Me.gcPrincipal.Width = 94
        '
        'gcControlPerson
        '
        Me.gcControlPerson.Caption = "ControlPerson"
        Me.gcControlPerson.FieldName = "ControlPerson"
        Me.gcControlPerson.MinWidth = 24
        Me.gcControlPerson.Name = "gcControlPerson"
        Me.gcControlPerson.Visible = True
        Me.gcControlPerson.VisibleIndex = 1
        Me.gcControlPerson.Width = 94
        '
        'gcCountry
        '
        Me.gcCountry.Caption = "Country"
        Me.gcCountry.FieldName = "qCountryID"
        Me.gcCountry.MinWidth = 24
        Me.gcCountry.Name = "gcCountry"
        Me.gcCountry.Visible = True
        Me.gcCountry.VisibleIndex = 2
        Me.gcCountry.Width = 94
        '
        'gcTIN
        '
        Me.gcTIN.Caption = "TIN"
        Me.gcTIN.FieldName = "TIN"
        Me.gcTIN.MinWidth = 24
        Me.gcTIN.Name = "gcTIN"
        Me.gcTIN.Visible = True
        Me.gcTIN.VisibleIndex = 3
        Me.gcTIN.Width = 94
        '
        'gcReason
        '
        Me.gcReason.Caption = "Reason"
        Me.gcReason.ColumnEdit = Me.cmbReasonLookup
        Me.gcReason.FieldName = "Reason"
        Me.gcReason.MinWidth = 24
        Me.gcReason.Name = "gcReason"
        Me.gcReason.Visible = True
        Me.gcReason.VisibleIndex = 4
        Me.gcReason.Width = 94
        '
        'cmbReasonLookup
        '
        Me.cmbReasonLookup.AutoHeight = False
        Me.cmbReasonLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbReasonLookup.Name = "cmbReasonLookup"
        '
        'gcReasonDetails
        '
        Me.gcReasonDetails.Caption = "ReasonDetails"
        Me.gcReasonDetails.FieldName = "ReasonDetails"
        Me.gcReasonDetails.MinWidth = 24
        Me.gcReasonDetails.Name = "gcReasonDetails"
        Me.gcReasonDetails.Visible = True
        Me.gcReasonDetails.VisibleIndex = 5
        Me.gcReasonDetails.Width = 94
        '
        'CmbTaxDeclare
        '
        Me.CmbTaxDeclare.Location = New System.Drawing.Point(194, 36)
        Me.CmbTaxDeclare.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbTaxDeclare.Name = "CmbTaxDeclare"
        Me.CmbTaxDeclare.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbTaxDeclare.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTaxDeclare.Properties.Items.AddRange(New Object() {"Tax resident of Malaysia and do not have tax residency with other countries", "Tax resident of Malaysia and have tax residency with other countries", "Not tax resident of Malaysia and do not have tax residency with other countries", "Not tax resident of Malaysia and have tax residency with other countries"})
        Me.CmbTaxDeclare.Size = New System.Drawing.Size(696, 22)
        Me.CmbTaxDeclare.TabIndex = 0
        '
        'LblTaxDeclareIndividual
        '
        Me.LblTaxDeclareIndividual.Location = New System.Drawing.Point(14, 38)
        Me.LblTaxDeclareIndividual.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblTaxDeclareIndividual.Name = "LblTaxDeclareIndividual"
        Me.LblTaxDeclareIndividual.Size = New System.Drawing.Size(134, 16)
        Me.LblTaxDeclareIndividual.TabIndex = 0
        Me.LblTaxDeclareIndividual.Text = "LblTaxDeclareIndividual"
        '
        'GroupControlMainDetails
        '
        Me.GroupControlMainDetails.Controls.Add(Me.TxtTEmail)
        Me.GroupControlMainDetails.Controls.Add(Me.TxtTMobile)
        Me.GroupControlMainDetails.Controls.Add(Me.LblTContactPerson)
        Me.GroupControlMainDetails.Controls.Add(Me.LblTDesignation)
        Me.GroupControlMainDetails.Controls.Add(Me.LblTICNumber)
        Me.GroupControlMainDetails.Controls.Add(Me.LblTTel)
        Me.GroupControlMainDetails.Controls.Add(Me.LblTMobile)
        Me.GroupControlMainDetails.Controls.Add(Me.LblTEmail)
        Me.GroupControlMainDetails.Controls.Add(Me.TxtTTel)
        Me.GroupControlMainDetails.Controls.Add(Me.TxtTICNumber)
        Me.GroupControlMainDetails.Controls.Add(Me.TxtTDesignation)
        Me.GroupControlMainDetails.Controls.Add(Me.TxtTContactPerson)
        Me.GroupControlMainDetails.Location = New System.Drawing.Point(19, 965)
        Me.GroupControlMainDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlMainDetails.Name = "GroupControlMainDetails"
        Me.GroupControlMainDetails.Size = New System.Drawing.Size(709, 318)
        Me.GroupControlMainDetails.TabIndex = 113
        Me.GroupControlMainDetails.Text = "GroupControlMainDetails"
        '
        'TxtTEmail
        '
        Me.TxtTEmail.Location = New System.Drawing.Point(201, 171)
        Me.TxtTEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTEmail.Name = "TxtTEmail"
        Me.TxtTEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTEmail.Size = New System.Drawing.Size(244, 22)
        Me.TxtTEmail.TabIndex = 143
        '
        'TxtTMobile
        '
        Me.TxtTMobile.Location = New System.Drawing.Point(201, 143)
        Me.TxtTMobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTMobile.Name = "TxtTMobile"
        Me.TxtTMobile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTMobile.Size = New System.Drawing.Size(244, 22)
        Me.TxtTMobile.TabIndex = 142
        '
        'LblTContactPerson
        '
        Me.LblTContactPerson.Location = New System.Drawing.Point(10, 33)
        Me.LblTContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTContactPerson.Name = "LblTContactPerson"
        Me.LblTContactPerson.Size = New System.Drawing.Size(106, 16)
        Me.LblTContactPerson.TabIndex = 136
        Me.LblTContactPerson.Text = "LblTContactPerson"
        '
        'LblTDesignation
        '
        Me.LblTDesignation.Location = New System.Drawing.Point(10, 63)
        Me.LblTDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTDesignation.Name = "LblTDesignation"
        Me.LblTDesignation.Size = New System.Drawing.Size(90, 16)
        Me.LblTDesignation.TabIndex = 137
        Me.LblTDesignation.Text = "LblTDesignation"
        '
        'LblTICNumber
        '
        Me.LblTICNumber.Location = New System.Drawing.Point(10, 90)
        Me.LblTICNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTICNumber.Name = "LblTICNumber"
        Me.LblTICNumber.Size = New System.Drawing.Size(81, 16)
        Me.LblTICNumber.TabIndex = 138
        Me.LblTICNumber.Text = "LblTICNumber"
        '
        'LblTTel
        '
        Me.LblTTel.Location = New System.Drawing.Point(10, 118)
        Me.LblTTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTTel.Name = "LblTTel"
        Me.LblTTel.Size = New System.Drawing.Size(42, 16)
        Me.LblTTel.TabIndex = 139
        Me.LblTTel.Text = "LblTTel"
        '
        'LblTMobile
        '
        Me.LblTMobile.Location = New System.Drawing.Point(10, 145)
        Me.LblTMobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTMobile.Name = "LblTMobile"
        Me.LblTMobile.Size = New System.Drawing.Size(61, 16)
        Me.LblTMobile.TabIndex = 140
        Me.LblTMobile.Text = "LblTMobile"
        '
        'LblTEmail
        '
        Me.LblTEmail.Location = New System.Drawing.Point(10, 175)
        Me.LblTEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTEmail.Name = "LblTEmail"
        Me.LblTEmail.Size = New System.Drawing.Size(55, 16)
        Me.LblTEmail.TabIndex = 141
        Me.LblTEmail.Text = "LblTEmail"
        '
        'TxtTTel
        '
        Me.TxtTTel.Location = New System.Drawing.Point(201, 116)
        Me.TxtTTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTTel.Name = "TxtTTel"
        Me.TxtTTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTTel.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTTel.Size = New System.Drawing.Size(244, 22)
        Me.TxtTTel.TabIndex = 135
        '
        'TxtTICNumber
        '
        Me.TxtTICNumber.Location = New System.Drawing.Point(201, 86)
        Me.TxtTICNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTICNumber.Name = "TxtTICNumber"
        Me.TxtTICNumber.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTICNumber.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTICNumber.Size = New System.Drawing.Size(244, 22)
        Me.TxtTICNumber.TabIndex = 134
        '
        'TxtTDesignation
        '
        Me.TxtTDesignation.Location = New System.Drawing.Point(201, 59)
        Me.TxtTDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTDesignation.Name = "TxtTDesignation"
        Me.TxtTDesignation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTDesignation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTDesignation.Size = New System.Drawing.Size(244, 22)
        Me.TxtTDesignation.TabIndex = 133
        '
        'TxtTContactPerson
        '
        Me.TxtTContactPerson.Location = New System.Drawing.Point(201, 31)
        Me.TxtTContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTContactPerson.Name = "TxtTContactPerson"
        Me.TxtTContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTContactPerson.Size = New System.Drawing.Size(244, 22)
        Me.TxtTContactPerson.TabIndex = 132
        '
        'GroupControlSecDetails
        '
        Me.GroupControlSecDetails.Controls.Add(Me.TxtTSecEmail)
        Me.GroupControlSecDetails.Controls.Add(Me.TxtTSecMobile)
        Me.GroupControlSecDetails.Controls.Add(Me.LblTSecContactPerson)
        Me.GroupControlSecDetails.Controls.Add(Me.LblTSecDesignation)
        Me.GroupControlSecDetails.Controls.Add(Me.LblTSecICNumber)
        Me.GroupControlSecDetails.Controls.Add(Me.LblTSecTel)
        Me.GroupControlSecDetails.Controls.Add(Me.LblTSecMobile)
        Me.GroupControlSecDetails.Controls.Add(Me.LblTSecEmail)
        Me.GroupControlSecDetails.Controls.Add(Me.TxtTSecTel)
        Me.GroupControlSecDetails.Controls.Add(Me.TxtTSecICNumber)
        Me.GroupControlSecDetails.Controls.Add(Me.TxtTSecDesignation)
        Me.GroupControlSecDetails.Controls.Add(Me.TxtTSecContactPerson)
        Me.GroupControlSecDetails.Location = New System.Drawing.Point(765, 965)
        Me.GroupControlSecDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlSecDetails.Name = "GroupControlSecDetails"
        Me.GroupControlSecDetails.Size = New System.Drawing.Size(670, 318)
        Me.GroupControlSecDetails.TabIndex = 112
        Me.GroupControlSecDetails.Text = "GroupControlSecDetails"
        '
        'TxtTSecEmail
        '
        Me.TxtTSecEmail.Location = New System.Drawing.Point(185, 171)
        Me.TxtTSecEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTSecEmail.Name = "TxtTSecEmail"
        Me.TxtTSecEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTSecEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTSecEmail.Size = New System.Drawing.Size(199, 22)
        Me.TxtTSecEmail.TabIndex = 143
        '
        'TxtTSecMobile
        '
        Me.TxtTSecMobile.Location = New System.Drawing.Point(185, 143)
        Me.TxtTSecMobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTSecMobile.Name = "TxtTSecMobile"
        Me.TxtTSecMobile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTSecMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTSecMobile.Size = New System.Drawing.Size(199, 22)
        Me.TxtTSecMobile.TabIndex = 142
        '
        'LblTSecContactPerson
        '
        Me.LblTSecContactPerson.Location = New System.Drawing.Point(24, 37)
        Me.LblTSecContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTSecContactPerson.Name = "LblTSecContactPerson"
        Me.LblTSecContactPerson.Size = New System.Drawing.Size(127, 16)
        Me.LblTSecContactPerson.TabIndex = 136
        Me.LblTSecContactPerson.Text = "LblTSecContactPerson"
        '
        'LblTSecDesignation
        '
        Me.LblTSecDesignation.Location = New System.Drawing.Point(24, 63)
        Me.LblTSecDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTSecDesignation.Name = "LblTSecDesignation"
        Me.LblTSecDesignation.Size = New System.Drawing.Size(111, 16)
        Me.LblTSecDesignation.TabIndex = 137
        Me.LblTSecDesignation.Text = "LblTSecDesignation"
        '
        'LblTSecICNumber
        '
        Me.LblTSecICNumber.Location = New System.Drawing.Point(24, 90)
        Me.LblTSecICNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTSecICNumber.Name = "LblTSecICNumber"
        Me.LblTSecICNumber.Size = New System.Drawing.Size(102, 16)
        Me.LblTSecICNumber.TabIndex = 138
        Me.LblTSecICNumber.Text = "LblTSecICNumber"
        '
        'LblTSecTel
        '
        Me.LblTSecTel.Location = New System.Drawing.Point(24, 118)
        Me.LblTSecTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTSecTel.Name = "LblTSecTel"
        Me.LblTSecTel.Size = New System.Drawing.Size(63, 16)
        Me.LblTSecTel.TabIndex = 139
        Me.LblTSecTel.Text = "LblTSecTel"
        '
        'LblTSecMobile
        '
        Me.LblTSecMobile.Location = New System.Drawing.Point(24, 149)
        Me.LblTSecMobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTSecMobile.Name = "LblTSecMobile"
        Me.LblTSecMobile.Size = New System.Drawing.Size(82, 16)
        Me.LblTSecMobile.TabIndex = 140
        Me.LblTSecMobile.Text = "LblTSecMobile"
        '
        'LblTSecEmail
        '
        Me.LblTSecEmail.Location = New System.Drawing.Point(24, 177)
        Me.LblTSecEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTSecEmail.Name = "LblTSecEmail"
        Me.LblTSecEmail.Size = New System.Drawing.Size(76, 16)
        Me.LblTSecEmail.TabIndex = 141
        Me.LblTSecEmail.Text = "LblTSecEmail"
        '
        'TxtTSecTel
        '
        Me.TxtTSecTel.Location = New System.Drawing.Point(185, 116)
        Me.TxtTSecTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTSecTel.Name = "TxtTSecTel"
        Me.TxtTSecTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTSecTel.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTSecTel.Size = New System.Drawing.Size(199, 22)
        Me.TxtTSecTel.TabIndex = 135
        '
        'TxtTSecICNumber
        '
        Me.TxtTSecICNumber.Location = New System.Drawing.Point(185, 86)
        Me.TxtTSecICNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTSecICNumber.Name = "TxtTSecICNumber"
        Me.TxtTSecICNumber.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTSecICNumber.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTSecICNumber.Size = New System.Drawing.Size(199, 22)
        Me.TxtTSecICNumber.TabIndex = 134
        '
        'TxtTSecDesignation
        '
        Me.TxtTSecDesignation.Location = New System.Drawing.Point(185, 59)
        Me.TxtTSecDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTSecDesignation.Name = "TxtTSecDesignation"
        Me.TxtTSecDesignation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTSecDesignation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTSecDesignation.Size = New System.Drawing.Size(199, 22)
        Me.TxtTSecDesignation.TabIndex = 133
        '
        'TxtTSecContactPerson
        '
        Me.TxtTSecContactPerson.Location = New System.Drawing.Point(185, 31)
        Me.TxtTSecContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTSecContactPerson.Name = "TxtTSecContactPerson"
        Me.TxtTSecContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTSecContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTSecContactPerson.Size = New System.Drawing.Size(199, 22)
        Me.TxtTSecContactPerson.TabIndex = 132
        '
        'GroupControlEmployer
        '
        Me.GroupControlEmployer.Controls.Add(Me.TxtOtherBusinessDetails)
        Me.GroupControlEmployer.Controls.Add(Me.LblOtherBusinessDetails)
        Me.GroupControlEmployer.Controls.Add(Me.CmbEmployerCity)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerName)
        Me.GroupControlEmployer.Controls.Add(Me.CmbEmployerState)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerNatureOfBusiness)
        Me.GroupControlEmployer.Controls.Add(Me.CmbEmployerCountry)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerBusinessDetails)
        Me.GroupControlEmployer.Controls.Add(Me.CmbEmployerBusinessDetails)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerAddress)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerFax)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerPostcode)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerContact)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerCountry)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerYearEmployed)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerState)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerDesignation)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerCity)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerPostcode)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerDesignation)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerAddress)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerYearEmployed)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerNatureOfBusiness)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerContact)
        Me.GroupControlEmployer.Controls.Add(Me.TxtEmployerName)
        Me.GroupControlEmployer.Controls.Add(Me.LblEmployerFax)
        Me.GroupControlEmployer.Location = New System.Drawing.Point(19, 577)
        Me.GroupControlEmployer.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlEmployer.Name = "GroupControlEmployer"
        Me.GroupControlEmployer.Size = New System.Drawing.Size(1416, 318)
        Me.GroupControlEmployer.TabIndex = 1
        Me.GroupControlEmployer.Text = "GroupControlEmployer"
        '
        'TxtOtherBusinessDetails
        '
        Me.TxtOtherBusinessDetails.Location = New System.Drawing.Point(204, 118)
        Me.TxtOtherBusinessDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtOtherBusinessDetails.Name = "TxtOtherBusinessDetails"
        Me.TxtOtherBusinessDetails.Size = New System.Drawing.Size(244, 22)
        Me.TxtOtherBusinessDetails.TabIndex = 5
        '
        'LblOtherBusinessDetails
        '
        Me.LblOtherBusinessDetails.Location = New System.Drawing.Point(14, 124)
        Me.LblOtherBusinessDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblOtherBusinessDetails.Name = "LblOtherBusinessDetails"
        Me.LblOtherBusinessDetails.Size = New System.Drawing.Size(135, 16)
        Me.LblOtherBusinessDetails.TabIndex = 130
        Me.LblOtherBusinessDetails.Text = "LblOtherBusinessDetails"
        '
        'CmbEmployerCity
        '
        Me.CmbEmployerCity.Location = New System.Drawing.Point(663, 65)
        Me.CmbEmployerCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEmployerCity.Name = "CmbEmployerCity"
        Me.CmbEmployerCity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbEmployerCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEmployerCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEmployerCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEmployerCity.Properties.DropDownRows = 8
        Me.CmbEmployerCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbEmployerCity.Properties.HotTrackItems = False
        Me.CmbEmployerCity.Properties.NullText = ""
        Me.CmbEmployerCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEmployerCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEmployerCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEmployerCity.Size = New System.Drawing.Size(199, 22)
        Me.CmbEmployerCity.TabIndex = 10
        '
        'LblEmployerName
        '
        Me.LblEmployerName.Location = New System.Drawing.Point(14, 47)
        Me.LblEmployerName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerName.Name = "LblEmployerName"
        Me.LblEmployerName.Size = New System.Drawing.Size(102, 16)
        Me.LblEmployerName.TabIndex = 118
        Me.LblEmployerName.Text = "LblEmployerName"
        '
        'CmbEmployerState
        '
        Me.CmbEmployerState.Location = New System.Drawing.Point(663, 41)
        Me.CmbEmployerState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEmployerState.Name = "CmbEmployerState"
        Me.CmbEmployerState.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbEmployerState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEmployerState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEmployerState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEmployerState.Properties.DropDownRows = 8
        Me.CmbEmployerState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbEmployerState.Properties.HotTrackItems = False
        Me.CmbEmployerState.Properties.NullText = ""
        Me.CmbEmployerState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEmployerState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEmployerState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEmployerState.Size = New System.Drawing.Size(199, 22)
        Me.CmbEmployerState.TabIndex = 9
        '
        'LblEmployerNatureOfBusiness
        '
        Me.LblEmployerNatureOfBusiness.Location = New System.Drawing.Point(14, 73)
        Me.LblEmployerNatureOfBusiness.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerNatureOfBusiness.Name = "LblEmployerNatureOfBusiness"
        Me.LblEmployerNatureOfBusiness.Size = New System.Drawing.Size(169, 16)
        Me.LblEmployerNatureOfBusiness.TabIndex = 119
        Me.LblEmployerNatureOfBusiness.Text = "LblEmployerNatureOfBusiness"
        '
        'CmbEmployerCountry
        '
        Me.CmbEmployerCountry.Location = New System.Drawing.Point(204, 198)
        Me.CmbEmployerCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEmployerCountry.Name = "CmbEmployerCountry"
        Me.CmbEmployerCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEmployerCountry.Properties.Appearance.Options.UseBackColor = True
    End Sub

End Class
