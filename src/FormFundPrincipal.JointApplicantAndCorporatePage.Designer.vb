Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundPrincipal))
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.CmbJointApplicantSalutation.Size = New System.Drawing.Size(182, 22)
        Me.CmbJointApplicantSalutation.TabIndex = 2
        Me.TxtJointApplicantEmail.Location = New System.Drawing.Point(691, 128)
        Me.TxtJointApplicantEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantEmail.Name = "TxtJointApplicantEmail"
        Me.TxtJointApplicantEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantEmail.Size = New System.Drawing.Size(199, 22)
        Me.TxtJointApplicantEmail.TabIndex = 12
        Me.TxtJointApplicantContact.Location = New System.Drawing.Point(691, 97)
        Me.TxtJointApplicantContact.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantContact.Name = "TxtJointApplicantContact"
        Me.TxtJointApplicantContact.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantContact.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantContact.Size = New System.Drawing.Size(199, 22)
        Me.TxtJointApplicantContact.TabIndex = 11
        Me.TxtJointApplicantOccupation.Location = New System.Drawing.Point(691, 65)
        Me.TxtJointApplicantOccupation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantOccupation.Name = "TxtJointApplicantOccupation"
        Me.TxtJointApplicantOccupation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantOccupation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantOccupation.Size = New System.Drawing.Size(199, 22)
        Me.TxtJointApplicantOccupation.TabIndex = 10
        Me.TxtJointApplicantRelation.Location = New System.Drawing.Point(230, 251)
        Me.TxtJointApplicantRelation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantRelation.Name = "TxtJointApplicantRelation"
        Me.TxtJointApplicantRelation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantRelation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantRelation.Size = New System.Drawing.Size(182, 22)
        Me.TxtJointApplicantRelation.TabIndex = 8
        Me.TxtJointApplicantICPassport.Location = New System.Drawing.Point(230, 191)
        Me.TxtJointApplicantICPassport.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantICPassport.Name = "TxtJointApplicantICPassport"
        Me.TxtJointApplicantICPassport.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantICPassport.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantICPassport.Size = New System.Drawing.Size(182, 22)
        Me.TxtJointApplicantICPassport.TabIndex = 6
        Me.TxtJointApplicantOthername.Location = New System.Drawing.Point(230, 159)
        Me.TxtJointApplicantOthername.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantOthername.Name = "TxtJointApplicantOthername"
        Me.TxtJointApplicantOthername.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantOthername.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantOthername.Size = New System.Drawing.Size(182, 22)
        Me.TxtJointApplicantOthername.TabIndex = 5
        Me.TxtJointApplicantFirstname.Location = New System.Drawing.Point(230, 128)
        Me.TxtJointApplicantFirstname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantFirstname.Name = "TxtJointApplicantFirstname"
        Me.TxtJointApplicantFirstname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantFirstname.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantFirstname.Size = New System.Drawing.Size(182, 22)
        Me.TxtJointApplicantFirstname.TabIndex = 4
        Me.TxtJointApplicantSurname.Location = New System.Drawing.Point(230, 97)
        Me.TxtJointApplicantSurname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtJointApplicantSurname.Name = "TxtJointApplicantSurname"
        Me.TxtJointApplicantSurname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtJointApplicantSurname.Properties.Appearance.Options.UseBackColor = True
        Me.TxtJointApplicantSurname.Size = New System.Drawing.Size(182, 22)
        Me.TxtJointApplicantSurname.TabIndex = 3
        Me.LblJointApplicantSourceOfIncome.Location = New System.Drawing.Point(465, 193)
        Me.LblJointApplicantSourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantSourceOfIncome.Name = "LblJointApplicantSourceOfIncome"
        Me.LblJointApplicantSourceOfIncome.Size = New System.Drawing.Size(189, 16)
        Me.LblJointApplicantSourceOfIncome.TabIndex = 12
        Me.LblJointApplicantSourceOfIncome.Text = "LblJointApplicantSourceOfIncome"
        Me.LblJointApplicantAnnualIncome.Location = New System.Drawing.Point(465, 161)
        Me.LblJointApplicantAnnualIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantAnnualIncome.Name = "LblJointApplicantAnnualIncome"
        Me.LblJointApplicantAnnualIncome.Size = New System.Drawing.Size(175, 16)
        Me.LblJointApplicantAnnualIncome.TabIndex = 11
        Me.LblJointApplicantAnnualIncome.Text = "LblJointApplicantAnnualIncome"
        Me.LblJointApplicantEmail.Location = New System.Drawing.Point(465, 129)
        Me.LblJointApplicantEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantEmail.Name = "LblJointApplicantEmail"
        Me.LblJointApplicantEmail.Size = New System.Drawing.Size(125, 16)
        Me.LblJointApplicantEmail.TabIndex = 10
        Me.LblJointApplicantEmail.Text = "LblJointApplicantEmail"
        Me.LblJointApplicantContact.Location = New System.Drawing.Point(465, 100)
        Me.LblJointApplicantContact.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantContact.Name = "LblJointApplicantContact"
        Me.LblJointApplicantContact.Size = New System.Drawing.Size(137, 16)
        Me.LblJointApplicantContact.TabIndex = 9
        Me.LblJointApplicantContact.Text = "LblJointApplicantContact"
        Me.LblJointApplicantOccupation.Location = New System.Drawing.Point(465, 68)
        Me.LblJointApplicantOccupation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantOccupation.Name = "LblJointApplicantOccupation"
        Me.LblJointApplicantOccupation.Size = New System.Drawing.Size(157, 16)
        Me.LblJointApplicantOccupation.TabIndex = 8
        Me.LblJointApplicantOccupation.Text = "LblJointApplicantOccupation"
        Me.LblJointApplicantRelation.Location = New System.Drawing.Point(13, 255)
        Me.LblJointApplicantRelation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantRelation.Name = "LblJointApplicantRelation"
        Me.LblJointApplicantRelation.Size = New System.Drawing.Size(140, 16)
        Me.LblJointApplicantRelation.TabIndex = 7
        Me.LblJointApplicantRelation.Text = "LblJointApplicantRelation"
        Me.LblJointApplicantGender.Location = New System.Drawing.Point(465, 33)
        Me.LblJointApplicantGender.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantGender.Name = "LblJointApplicantGender"
        Me.LblJointApplicantGender.Size = New System.Drawing.Size(135, 16)
        Me.LblJointApplicantGender.TabIndex = 6
        Me.LblJointApplicantGender.Text = "LblJointApplicantGender"
        Me.LblJointApplicantDOB.Location = New System.Drawing.Point(15, 224)
        Me.LblJointApplicantDOB.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantDOB.Name = "LblJointApplicantDOB"
        Me.LblJointApplicantDOB.Size = New System.Drawing.Size(118, 16)
        Me.LblJointApplicantDOB.TabIndex = 5
        Me.LblJointApplicantDOB.Text = "LblJointApplicantDOB"
        Me.LblJointApplicantICPassport.Location = New System.Drawing.Point(15, 193)
        Me.LblJointApplicantICPassport.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantICPassport.Name = "LblJointApplicantICPassport"
        Me.LblJointApplicantICPassport.Size = New System.Drawing.Size(155, 16)
        Me.LblJointApplicantICPassport.TabIndex = 4
        Me.LblJointApplicantICPassport.Text = "LblJointApplicantICPassport"
        Me.LblJointApplicantOthername.Location = New System.Drawing.Point(15, 161)
        Me.LblJointApplicantOthername.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantOthername.Name = "LblJointApplicantOthername"
        Me.LblJointApplicantOthername.Size = New System.Drawing.Size(158, 16)
        Me.LblJointApplicantOthername.TabIndex = 3
        Me.LblJointApplicantOthername.Text = "LblJointApplicantOthername"
        Me.LblJointApplicantFirstname.Location = New System.Drawing.Point(15, 129)
        Me.LblJointApplicantFirstname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantFirstname.Name = "LblJointApplicantFirstname"
        Me.LblJointApplicantFirstname.Size = New System.Drawing.Size(151, 16)
        Me.LblJointApplicantFirstname.TabIndex = 2
        Me.LblJointApplicantFirstname.Text = "LblJointApplicantFirstname"
        Me.LblJointApplicantSurname.Location = New System.Drawing.Point(15, 100)
        Me.LblJointApplicantSurname.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantSurname.Name = "LblJointApplicantSurname"
        Me.LblJointApplicantSurname.Size = New System.Drawing.Size(146, 16)
        Me.LblJointApplicantSurname.TabIndex = 1
        Me.LblJointApplicantSurname.Text = "LblJointApplicantSurname"
        Me.LblJointApplicantSalutation.Location = New System.Drawing.Point(15, 68)
        Me.LblJointApplicantSalutation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblJointApplicantSalutation.Name = "LblJointApplicantSalutation"
        Me.LblJointApplicantSalutation.Size = New System.Drawing.Size(151, 16)
        Me.LblJointApplicantSalutation.TabIndex = 0
        Me.LblJointApplicantSalutation.Text = "LblJointApplicantSalutation"
        Me.PgCorporate.AutoScroll = True
        Me.PgCorporate.Controls.Add(Me.GroupControlCorporate)
        Me.PgCorporate.DescriptionText = "Please Fill In the Details of Corporate"
        Me.PgCorporate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PgCorporate.Name = "PgCorporate"
        Me.PgCorporate.Size = New System.Drawing.Size(971, 675)
        Me.PgCorporate.Text = "Fund Amla Corporate Page"
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpRisk)
        Me.GroupControlCorporate.Controls.Add(Me.CmbRiskCorp)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpClientTier)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpClientTier)
        Me.GroupControlCorporate.Controls.Add(Me.txtPaidUpCapital)
        Me.GroupControlCorporate.Controls.Add(Me.txtAuthorizedCapital)
        Me.GroupControlCorporate.Controls.Add(Me.txtSourceOfFund)
        Me.GroupControlCorporate.Controls.Add(Me.LblPaidUpCapital)
        Me.GroupControlCorporate.Controls.Add(Me.LblAuthorizedCapital)
        Me.GroupControlCorporate.Controls.Add(Me.LblSourceOfFund)
        Me.GroupControlCorporate.Controls.Add(Me.txtCorpDomesticBorrow)
        Me.GroupControlCorporate.Controls.Add(Me.LabelControl5)
        Me.GroupControlCorporate.Controls.Add(Me.txtCorpMobile)
        Me.GroupControlCorporate.Controls.Add(Me.lblCorpMobile)
        Me.GroupControlCorporate.Controls.Add(Me.LabelControl1)
        Me.GroupControlCorporate.Controls.Add(Me.txtCorpEstNetWorth)
        Me.GroupControlCorporate.Controls.Add(Me.cmbCorpCountryOfRegistration)
        Me.GroupControlCorporate.Controls.Add(Me.LabelControl4)
        Me.GroupControlCorporate.Controls.Add(Me.txtCorpFaxNo)
        Me.GroupControlCorporate.Controls.Add(Me.LabelControl2)
        Me.GroupControlCorporate.Controls.Add(Me.btnTag)
        Me.GroupControlCorporate.Controls.Add(Me.ToolStripUTFControl)
        Me.GroupControlCorporate.Controls.Add(Me.GridUTFControl)
        Me.GroupControlCorporate.Controls.Add(Me.lblCorpCoolingOffCount)
        Me.GroupControlCorporate.Controls.Add(Me.ceCorpCoolingOffCount)
        Me.GroupControlCorporate.Controls.Add(Me.TxtCorporatePrincipal)
        Me.GroupControlCorporate.Controls.Add(Me.CheckCorporatePrincipal)
        Me.GroupControlCorporate.Controls.Add(Me.dtpCorpEPFIslamicEffectiveDate)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpCompanyID)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpRelatedOrNot)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpEPFIslamic)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpSecondIdentifierMaturityDT)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpAutoEmail)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpEPFIslamic)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpClientStatus)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpEPFIslamicEffectiveDate)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpAutoEmail)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpCompanyID)
        Me.GroupControlCorporate.Controls.Add(Me.TxtCorpSecondIdentifierID)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpClientStatus)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpRelatedOrNot)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorpSecondIdentifierID)
        Me.GroupControlCorporate.Controls.Add(Me.dtpCorpSecondIdentifierMaturityDT)
        Me.GroupControlCorporate.Controls.Add(Me.TxtOtherStatus)
        Me.GroupControlCorporate.Controls.Add(Me.LblOtherStatus)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorporateOthers)
        Me.GroupControlCorporate.Controls.Add(Me.TxtCorporateEmail)
        Me.GroupControlCorporate.Controls.Add(Me.TxtDesignationCP2)
        Me.GroupControlCorporate.Controls.Add(Me.TxtDesignationCP1)
        Me.GroupControlCorporate.Controls.Add(Me.TxtCorporateTelephone)
        Me.GroupControlCorporate.Controls.Add(Me.TxtContactPerson2)
        Me.GroupControlCorporate.Controls.Add(Me.TxtContactPerson1)
        Me.GroupControlCorporate.Controls.Add(Me.TxtCorporateOthers)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorporateEmail)
        Me.GroupControlCorporate.Controls.Add(Me.LblDesignationDepartment2)
        Me.GroupControlCorporate.Controls.Add(Me.LblDesignationDepartment1)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorporateTelephone)
        Me.GroupControlCorporate.Controls.Add(Me.LblContactPerson2)
        Me.GroupControlCorporate.Controls.Add(Me.LblContactPerson1)
        Me.GroupControlCorporate.Controls.Add(Me.TextBox6)
        Me.GroupControlCorporate.Controls.Add(Me.TextBox5)
        Me.GroupControlCorporate.Controls.Add(Me.ToolStrip2)
        Me.GroupControlCorporate.Controls.Add(Me.GridControlPerson)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorporatePrincipal)
        Me.GroupControlCorporate.Controls.Add(Me.CmbEntityType)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpIncomeSource)
        Me.GroupControlCorporate.Controls.Add(Me.CmbCorpStatus)
        Me.GroupControlCorporate.Controls.Add(Me.dtInceptionDate)
        Me.GroupControlCorporate.Controls.Add(Me.TxtDepartment)
        Me.GroupControlCorporate.Controls.Add(Me.TxtNatureOfBusiness)
        Me.GroupControlCorporate.Controls.Add(Me.TxtCompanyRegNo)
        Me.GroupControlCorporate.Controls.Add(Me.TxtCorporateName)
        Me.GroupControlCorporate.Controls.Add(Me.LblDepartment)
        Me.GroupControlCorporate.Controls.Add(Me.LblEntityType)
        Me.GroupControlCorporate.Controls.Add(Me.LblCompSourceOfIncome)
        Me.GroupControlCorporate.Controls.Add(Me.LblStatus)
        Me.GroupControlCorporate.Controls.Add(Me.LblInceptionDate)
        Me.GroupControlCorporate.Controls.Add(Me.LblNatureOfBusiness)
        Me.GroupControlCorporate.Controls.Add(Me.LblCompanyRegNo)
        Me.GroupControlCorporate.Controls.Add(Me.LblCorporateName)
        Me.GroupControlCorporate.Location = New System.Drawing.Point(0, 0)
        Me.GroupControlCorporate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlCorporate.Name = "GroupControlCorporate"
        Me.GroupControlCorporate.Size = New System.Drawing.Size(955, 768)
        Me.GroupControlCorporate.TabIndex = 0
        Me.GroupControlCorporate.Text = "GroupControlCorporate"
        Me.LblCorpRisk.Location = New System.Drawing.Point(427, 438)
        Me.LblCorpRisk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpRisk.Name = "LblCorpRisk"
        Me.LblCorpRisk.Size = New System.Drawing.Size(67, 16)
        Me.LblCorpRisk.TabIndex = 201
        Me.LblCorpRisk.Text = "LblCorpRisk"
        Me.CmbRiskCorp.Location = New System.Drawing.Point(593, 434)
        Me.CmbRiskCorp.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbRiskCorp.Name = "CmbRiskCorp"
        Me.CmbRiskCorp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbRiskCorp.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRiskCorp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRiskCorp.Properties.Items.AddRange(New Object() {"Low", "Medium", "High"})
        Me.CmbRiskCorp.Size = New System.Drawing.Size(307, 22)
        Me.CmbRiskCorp.TabIndex = 200
        Me.CmbCorpClientTier.Location = New System.Drawing.Point(591, 407)
        Me.CmbCorpClientTier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCorpClientTier.Name = "CmbCorpClientTier"
        Me.CmbCorpClientTier.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorpClientTier.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorpClientTier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCorpClientTier.Properties.DropDownRows = 8
        Me.CmbCorpClientTier.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCorpClientTier.Properties.HotTrackItems = False
        Me.CmbCorpClientTier.Properties.NullText = ""
        Me.CmbCorpClientTier.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCorpClientTier.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCorpClientTier.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCorpClientTier.Size = New System.Drawing.Size(309, 22)
        Me.CmbCorpClientTier.TabIndex = 30
        Me.LblCorpClientTier.Location = New System.Drawing.Point(427, 411)
        Me.LblCorpClientTier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpClientTier.Name = "LblCorpClientTier"
        Me.LblCorpClientTier.Size = New System.Drawing.Size(98, 16)
        Me.LblCorpClientTier.TabIndex = 199
        Me.LblCorpClientTier.Text = "LblCorpClientTier"
        Me.txtPaidUpCapital.Location = New System.Drawing.Point(593, 91)
        Me.txtPaidUpCapital.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtPaidUpCapital.Name = "txtPaidUpCapital"
        Me.txtPaidUpCapital.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPaidUpCapital.Properties.Appearance.Options.UseBackColor = True
        Me.txtPaidUpCapital.Size = New System.Drawing.Size(310, 22)
        Me.txtPaidUpCapital.TabIndex = 18
        Me.txtAuthorizedCapital.Location = New System.Drawing.Point(593, 65)
        Me.txtAuthorizedCapital.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtAuthorizedCapital.Name = "txtAuthorizedCapital"
        Me.txtAuthorizedCapital.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAuthorizedCapital.Properties.Appearance.Options.UseBackColor = True
        Me.txtAuthorizedCapital.Size = New System.Drawing.Size(310, 22)
        Me.txtAuthorizedCapital.TabIndex = 17
        Me.txtSourceOfFund.Location = New System.Drawing.Point(593, 37)
        Me.txtSourceOfFund.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtSourceOfFund.Name = "txtSourceOfFund"
        Me.txtSourceOfFund.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSourceOfFund.Properties.Appearance.Options.UseBackColor = True
        Me.txtSourceOfFund.Size = New System.Drawing.Size(310, 22)
        Me.txtSourceOfFund.TabIndex = 16
        Me.LblPaidUpCapital.Location = New System.Drawing.Point(427, 94)
        Me.LblPaidUpCapital.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPaidUpCapital.Name = "LblPaidUpCapital"
        Me.LblPaidUpCapital.Size = New System.Drawing.Size(94, 16)
        Me.LblPaidUpCapital.TabIndex = 198
        Me.LblPaidUpCapital.Text = "LblPaidUpCapital"
        Me.LblAuthorizedCapital.Location = New System.Drawing.Point(427, 66)
        Me.LblAuthorizedCapital.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAuthorizedCapital.Name = "LblAuthorizedCapital"
        Me.LblAuthorizedCapital.Size = New System.Drawing.Size(116, 16)
        Me.LblAuthorizedCapital.TabIndex = 197
        Me.LblAuthorizedCapital.Text = "LblAuthorizedCapital"
        Me.LblSourceOfFund.Location = New System.Drawing.Point(427, 41)
        Me.LblSourceOfFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSourceOfFund.Name = "LblSourceOfFund"
        Me.LblSourceOfFund.Size = New System.Drawing.Size(97, 16)
        Me.LblSourceOfFund.TabIndex = 196
        Me.LblSourceOfFund.Text = "LblSourceOfFund"
        Me.txtCorpDomesticBorrow.Location = New System.Drawing.Point(591, 380)
        Me.txtCorpDomesticBorrow.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtCorpDomesticBorrow.Name = "txtCorpDomesticBorrow"
        Me.txtCorpDomesticBorrow.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCorpDomesticBorrow.Properties.Appearance.Options.UseBackColor = True
        Me.txtCorpDomesticBorrow.Size = New System.Drawing.Size(310, 22)
        Me.txtCorpDomesticBorrow.TabIndex = 29
        Me.LabelControl5.Location = New System.Drawing.Point(427, 384)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(122, 16)
        Me.LabelControl5.TabIndex = 194
        Me.LabelControl5.Text = "Has Domestic Borrow"
        Me.txtCorpMobile.Location = New System.Drawing.Point(591, 353)
        Me.txtCorpMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtCorpMobile.Name = "txtCorpMobile"
        Me.txtCorpMobile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCorpMobile.Properties.Appearance.Options.UseBackColor = True
        Me.txtCorpMobile.Size = New System.Drawing.Size(310, 22)
        Me.txtCorpMobile.TabIndex = 28
        Me.lblCorpMobile.Location = New System.Drawing.Point(427, 357)
        Me.lblCorpMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.lblCorpMobile.Name = "lblCorpMobile"
        Me.lblCorpMobile.Size = New System.Drawing.Size(37, 16)
        Me.lblCorpMobile.TabIndex = 192
        Me.lblCorpMobile.Text = "Mobile"
        Me.LabelControl1.Location = New System.Drawing.Point(17, 384)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl1.TabIndex = 191
        Me.LabelControl1.Text = "Est. Net Worth"
        Me.txtCorpEstNetWorth.Location = New System.Drawing.Point(168, 380)
        Me.txtCorpEstNetWorth.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtCorpEstNetWorth.Name = "txtCorpEstNetWorth"
        Me.txtCorpEstNetWorth.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCorpEstNetWorth.Properties.Appearance.Options.UseBackColor = True
        Me.txtCorpEstNetWorth.Size = New System.Drawing.Size(250, 22)
        Me.txtCorpEstNetWorth.TabIndex = 13
        Me.cmbCorpCountryOfRegistration.Location = New System.Drawing.Point(591, 327)
        Me.cmbCorpCountryOfRegistration.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCorpCountryOfRegistration.Name = "cmbCorpCountryOfRegistration"
        Me.cmbCorpCountryOfRegistration.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCorpCountryOfRegistration.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCorpCountryOfRegistration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCorpCountryOfRegistration.Properties.DropDownRows = 8
        Me.cmbCorpCountryOfRegistration.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCorpCountryOfRegistration.Properties.HotTrackItems = False
        Me.cmbCorpCountryOfRegistration.Properties.NullText = ""
        Me.cmbCorpCountryOfRegistration.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCorpCountryOfRegistration.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCorpCountryOfRegistration.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCorpCountryOfRegistration.Size = New System.Drawing.Size(309, 22)
        Me.cmbCorpCountryOfRegistration.TabIndex = 27
        Me.LabelControl4.Location = New System.Drawing.Point(427, 331)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(133, 16)
        Me.LabelControl4.TabIndex = 187
        Me.LabelControl4.Text = "Country Of Registration"
        Me.txtCorpFaxNo.Location = New System.Drawing.Point(168, 434)
        Me.txtCorpFaxNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtCorpFaxNo.Name = "txtCorpFaxNo"
        Me.txtCorpFaxNo.Size = New System.Drawing.Size(251, 22)
        Me.txtCorpFaxNo.TabIndex = 15
        Me.LabelControl2.Location = New System.Drawing.Point(16, 438)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl2.TabIndex = 183
        Me.LabelControl2.Text = "Fax No."
        Me.btnTag.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        Me.btnTag.Location = New System.Drawing.Point(250, 581)
        Me.btnTag.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTag.Name = "btnTag"
        Me.btnTag.Size = New System.Drawing.Size(117, 27)
        Me.btnTag.TabIndex = 35
        Me.btnTag.Text = "btnTag"
        Me.ToolStripUTFControl.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripUTFControl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripUTFControl.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStripUTFControl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripUTFControl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewUTFControlPerson, Me.ToolStripSeparator1, Me.btnRefreshUTFControlPerson, Me.ToolStripSeparator2, Me.btnEditUTFControlPerson, Me.btnDelUTFControlPerson, Me.ToolStripSeparator3, Me.btnExportUTFControlPerson, Me.btnDuplicateUTFControlPerson})
        Me.ToolStripUTFControl.Location = New System.Drawing.Point(17, 576)
        Me.ToolStripUTFControl.Name = "ToolStripUTFControl"
        Me.ToolStripUTFControl.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStripUTFControl.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripUTFControl.Size = New System.Drawing.Size(230, 27)
        Me.ToolStripUTFControl.TabIndex = 179
        Me.ToolStripUTFControl.Text = "ToolStrip1"
        Me.btnNewUTFControlPerson.Image = CType(resources.GetObject("btnNewUTFControlPerson.Image"), System.Drawing.Image)
        Me.btnNewUTFControlPerson.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewUTFControlPerson.Name = "btnNewUTFControlPerson"
        Me.btnNewUTFControlPerson.Size = New System.Drawing.Size(63, 24)
        Me.btnNewUTFControlPerson.Text = "New"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        Me.btnRefreshUTFControlPerson.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefreshUTFControlPerson.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefreshUTFControlPerson.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefreshUTFControlPerson.Name = "btnRefreshUTFControlPerson"
        Me.btnRefreshUTFControlPerson.Size = New System.Drawing.Size(29, 24)
        Me.btnRefreshUTFControlPerson.Text = "Refresh"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        Me.btnEditUTFControlPerson.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEditUTFControlPerson.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.btnEditUTFControlPerson.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditUTFControlPerson.Name = "btnEditUTFControlPerson"
        Me.btnEditUTFControlPerson.Size = New System.Drawing.Size(29, 24)
        Me.btnEditUTFControlPerson.Text = "Edit"
        Me.btnDelUTFControlPerson.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelUTFControlPerson.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.btnDelUTFControlPerson.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelUTFControlPerson.Name = "btnDelUTFControlPerson"
        Me.btnDelUTFControlPerson.Size = New System.Drawing.Size(29, 24)
        Me.btnDelUTFControlPerson.Text = "Delete"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        Me.btnExportUTFControlPerson.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportUTFControlPerson.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.btnExportUTFControlPerson.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportUTFControlPerson.Name = "btnExportUTFControlPerson"
        Me.btnExportUTFControlPerson.Size = New System.Drawing.Size(29, 24)
        Me.btnExportUTFControlPerson.Text = "Excel"
        Me.btnExportUTFControlPerson.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnExportUTFControlPerson.ToolTipText = "Export To Excel"
        Me.btnDuplicateUTFControlPerson.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicateUTFControlPerson.Image = My.Resources.Resources.Fendaren_Duplicate_S
        Me.btnDuplicateUTFControlPerson.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicateUTFControlPerson.Name = "btnDuplicateUTFControlPerson"
        Me.btnDuplicateUTFControlPerson.Size = New System.Drawing.Size(29, 24)
        Me.btnDuplicateUTFControlPerson.Text = "Duplicate"
        Me.GridUTFControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GridUTFControl.Location = New System.Drawing.Point(17, 618)
        Me.GridUTFControl.MainView = Me.GridView4
        Me.GridUTFControl.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GridUTFControl.Name = "GridUTFControl"
        Me.GridUTFControl.Size = New System.Drawing.Size(885, 137)
        Me.GridUTFControl.TabIndex = 178
        Me.GridUTFControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvUTFPrincipal, Me.gvUTFFirstname, Me.gvUTFICNumber, Me.gvUTFNationality})
        Me.GridView4.DetailHeight = 351
        Me.GridView4.GridControl = Me.GridUTFControl
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.gvUTFPrincipal.Caption = "Principal"
        Me.gvUTFPrincipal.FieldName = "Principal"
        Me.gvUTFPrincipal.Name = "gvUTFPrincipal"
        Me.gvUTFPrincipal.Visible = True
        Me.gvUTFPrincipal.VisibleIndex = 0
        Me.gvUTFFirstname.Caption = "Firstname"
        Me.gvUTFFirstname.FieldName = "Firstname"
        Me.gvUTFFirstname.MinWidth = 24
        Me.gvUTFFirstname.Name = "gvUTFFirstname"
        Me.gvUTFFirstname.Visible = True
        Me.gvUTFFirstname.VisibleIndex = 1
        Me.gvUTFFirstname.Width = 94
        Me.gvUTFICNumber.Caption = "ICNumber"
        Me.gvUTFICNumber.FieldName = "ICNumber"
        Me.gvUTFICNumber.MinWidth = 24
        Me.gvUTFICNumber.Name = "gvUTFICNumber"
        Me.gvUTFICNumber.Visible = True
        Me.gvUTFICNumber.VisibleIndex = 2
        Me.gvUTFICNumber.Width = 94
        Me.gvUTFNationality.Caption = "Nationality"
        Me.gvUTFNationality.FieldName = "Nationality"
        Me.gvUTFNationality.MinWidth = 24
        Me.gvUTFNationality.Name = "gvUTFNationality"
        Me.gvUTFNationality.Visible = True
        Me.gvUTFNationality.VisibleIndex = 3
        Me.gvUTFNationality.Width = 94
        Me.lblCorpCoolingOffCount.Location = New System.Drawing.Point(426, 276)
        Me.lblCorpCoolingOffCount.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.lblCorpCoolingOffCount.Name = "lblCorpCoolingOffCount"
        Me.lblCorpCoolingOffCount.Size = New System.Drawing.Size(132, 16)
        Me.lblCorpCoolingOffCount.TabIndex = 177
        Me.lblCorpCoolingOffCount.Text = "lblCorpCoolingOffCount"
        Me.ceCorpCoolingOffCount.Location = New System.Drawing.Point(593, 272)
        Me.ceCorpCoolingOffCount.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.ceCorpCoolingOffCount.Name = "ceCorpCoolingOffCount"
        Me.ceCorpCoolingOffCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceCorpCoolingOffCount.Size = New System.Drawing.Size(309, 22)
        Me.ceCorpCoolingOffCount.TabIndex = 25
        Me.TxtCorporatePrincipal.Location = New System.Drawing.Point(168, 36)
        Me.TxtCorporatePrincipal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCorporatePrincipal.Name = "TxtCorporatePrincipal"
        Me.TxtCorporatePrincipal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCorporatePrincipal.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorporatePrincipal.Size = New System.Drawing.Size(248, 22)
        Me.TxtCorporatePrincipal.TabIndex = 175
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCorporate.SetValidationRule(Me.TxtCorporatePrincipal, ConditionValidationRule2)
        Me.CheckCorporatePrincipal.Location = New System.Drawing.Point(143, 38)
        Me.CheckCorporatePrincipal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckCorporatePrincipal.Name = "CheckCorporatePrincipal"
        Me.CheckCorporatePrincipal.Properties.Caption = ""
        Me.CheckCorporatePrincipal.Size = New System.Drawing.Size(24, 21)
        ToolTipTitleItem2.Text = "Duplicate Principal Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Tick to use back source principal code with additional number prefix. For example:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Source Principal Code: ACC-00001" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Target Principal" & _
    "  Code (if check box is checked) will be ACC-0000101"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CheckCorporatePrincipal.SuperTip = SuperToolTip3
        Me.CheckCorporatePrincipal.TabIndex = 174
        Me.dtpCorpEPFIslamicEffectiveDate.EditValue = Nothing
        Me.dtpCorpEPFIslamicEffectiveDate.Location = New System.Drawing.Point(593, 245)
        Me.dtpCorpEPFIslamicEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpCorpEPFIslamicEffectiveDate.Name = "dtpCorpEPFIslamicEffectiveDate"
        Me.dtpCorpEPFIslamicEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpCorpEPFIslamicEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCorpEPFIslamicEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCorpEPFIslamicEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCorpEPFIslamicEffectiveDate.Size = New System.Drawing.Size(309, 22)
        Me.dtpCorpEPFIslamicEffectiveDate.TabIndex = 24
        Me.LblCorpCompanyID.Location = New System.Drawing.Point(426, 148)
        Me.LblCorpCompanyID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpCompanyID.Name = "LblCorpCompanyID"
        Me.LblCorpCompanyID.Size = New System.Drawing.Size(108, 16)
        Me.LblCorpCompanyID.TabIndex = 163
        Me.LblCorpCompanyID.Text = "LblCorpCompanyID"
        Me.LblCorpRelatedOrNot.Location = New System.Drawing.Point(426, 122)
        Me.LblCorpRelatedOrNot.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpRelatedOrNot.Name = "LblCorpRelatedOrNot"
        Me.LblCorpRelatedOrNot.Size = New System.Drawing.Size(119, 16)
        Me.LblCorpRelatedOrNot.TabIndex = 162
        Me.LblCorpRelatedOrNot.Text = "LblCorpRelatedOrNot"
        Me.CmbCorpEPFIslamic.Location = New System.Drawing.Point(593, 219)
        Me.CmbCorpEPFIslamic.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbCorpEPFIslamic.Name = "CmbCorpEPFIslamic"
        Me.CmbCorpEPFIslamic.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorpEPFIslamic.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorpEPFIslamic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCorpEPFIslamic.Properties.Items.AddRange(New Object() {"Inactive", "Active"})
        Me.CmbCorpEPFIslamic.Size = New System.Drawing.Size(309, 22)
        Me.CmbCorpEPFIslamic.TabIndex = 23
        Me.LblCorpSecondIdentifierMaturityDT.Location = New System.Drawing.Point(17, 357)
        Me.LblCorpSecondIdentifierMaturityDT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpSecondIdentifierMaturityDT.Name = "LblCorpSecondIdentifierMaturityDT"
        Me.LblCorpSecondIdentifierMaturityDT.Size = New System.Drawing.Size(198, 16)
        Me.LblCorpSecondIdentifierMaturityDT.TabIndex = 164
        Me.LblCorpSecondIdentifierMaturityDT.Text = "LblCorpSecondIdentifierMaturityDT"
        Me.CmbCorpAutoEmail.Location = New System.Drawing.Point(593, 193)
        Me.CmbCorpAutoEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbCorpAutoEmail.Name = "CmbCorpAutoEmail"
        Me.CmbCorpAutoEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorpAutoEmail.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorpAutoEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCorpAutoEmail.Properties.Items.AddRange(New Object() {"0 - False", "1 - True"})
        Me.CmbCorpAutoEmail.Size = New System.Drawing.Size(309, 22)
    End Sub

End Class
