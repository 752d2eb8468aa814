Partial Public Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.txtMaxTenor, ConditionValidationRule11)
        Me.txtCreditLimit.EditValue = "0"
        Me.txtCreditLimit.Location = New System.Drawing.Point(194, 135)
        Me.txtCreditLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCreditLimit.Name = "txtCreditLimit"
        Me.txtCreditLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCreditLimit.Properties.Appearance.Options.UseBackColor = True
        Me.txtCreditLimit.Properties.MaxLength = 15
        Me.txtCreditLimit.Size = New System.Drawing.Size(175, 24)
        Me.txtCreditLimit.TabIndex = 4
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.txtCreditLimit, ConditionValidationRule12)
        Me.txt31DayLimit.EditValue = "0"
        Me.txt31DayLimit.Location = New System.Drawing.Point(194, 109)
        Me.txt31DayLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txt31DayLimit.Name = "txt31DayLimit"
        Me.txt31DayLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt31DayLimit.Properties.Appearance.Options.UseBackColor = True
        Me.txt31DayLimit.Properties.MaxLength = 15
        Me.txt31DayLimit.Size = New System.Drawing.Size(175, 24)
        Me.txt31DayLimit.TabIndex = 3
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.txt31DayLimit, ConditionValidationRule13)
        Me.txt7DayLimit.EditValue = "0"
        Me.txt7DayLimit.Location = New System.Drawing.Point(194, 83)
        Me.txt7DayLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txt7DayLimit.Name = "txt7DayLimit"
        Me.txt7DayLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt7DayLimit.Properties.Appearance.Options.UseBackColor = True
        Me.txt7DayLimit.Properties.MaxLength = 15
        Me.txt7DayLimit.Size = New System.Drawing.Size(175, 24)
        Me.txt7DayLimit.TabIndex = 2
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.txt7DayLimit, ConditionValidationRule14)
        Me.txtPrintCashFlag.EditValue = "0"
        Me.txtPrintCashFlag.Location = New System.Drawing.Point(194, 57)
        Me.txtPrintCashFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPrintCashFlag.Name = "txtPrintCashFlag"
        Me.txtPrintCashFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrintCashFlag.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrintCashFlag.Properties.MaxLength = 15
        Me.txtPrintCashFlag.Size = New System.Drawing.Size(175, 24)
        Me.txtPrintCashFlag.TabIndex = 1
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.txtPrintCashFlag, ConditionValidationRule15)
        Me.CmbCashCPGroup.Location = New System.Drawing.Point(194, 31)
        Me.CmbCashCPGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCashCPGroup.Name = "CmbCashCPGroup"
        Me.CmbCashCPGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCashCPGroup.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCashCPGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbCashCPGroup.Properties.DropDownRows = 8
        Me.CmbCashCPGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCashCPGroup.Properties.HotTrackItems = False
        Me.CmbCashCPGroup.Properties.MaxLength = 15
        Me.CmbCashCPGroup.Properties.NullText = ""
        Me.CmbCashCPGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCashCPGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCashCPGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCashCPGroup.Size = New System.Drawing.Size(175, 24)
        Me.CmbCashCPGroup.TabIndex = 0
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpPageCashParameters.SetValidationRule(Me.CmbCashCPGroup, ConditionValidationRule16)
        '
        'LblMaxTenor
        '
        Me.LblMaxTenor.AutoSize = True
        Me.LblMaxTenor.BackColor = System.Drawing.Color.Transparent
        Me.LblMaxTenor.Location = New System.Drawing.Point(28, 163)
        Me.LblMaxTenor.Name = "LblMaxTenor"
        Me.LblMaxTenor.Size = New System.Drawing.Size(81, 16)
        Me.LblMaxTenor.TabIndex = 45
        Me.LblMaxTenor.Text = "LblMaxTenor"
        '
        'LblCreditLimit
        '
        Me.LblCreditLimit.AutoSize = True
        Me.LblCreditLimit.BackColor = System.Drawing.Color.Transparent
        Me.LblCreditLimit.Location = New System.Drawing.Point(28, 138)
        Me.LblCreditLimit.Name = "LblCreditLimit"
        Me.LblCreditLimit.Size = New System.Drawing.Size(85, 16)
        Me.LblCreditLimit.TabIndex = 42
        Me.LblCreditLimit.Text = "LblCreditLimit"
        '
        'Lbl31DayLimit
        '
        Me.Lbl31DayLimit.AutoSize = True
        Me.Lbl31DayLimit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl31DayLimit.Location = New System.Drawing.Point(28, 112)
        Me.Lbl31DayLimit.Name = "Lbl31DayLimit"
        Me.Lbl31DayLimit.Size = New System.Drawing.Size(86, 16)
        Me.Lbl31DayLimit.TabIndex = 43
        Me.Lbl31DayLimit.Text = "Lbl31DayLimit"
        '
        'Lbl7DayLimit
        '
        Me.Lbl7DayLimit.AutoSize = True
        Me.Lbl7DayLimit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl7DayLimit.Location = New System.Drawing.Point(28, 86)
        Me.Lbl7DayLimit.Name = "Lbl7DayLimit"
        Me.Lbl7DayLimit.Size = New System.Drawing.Size(79, 16)
        Me.Lbl7DayLimit.TabIndex = 44
        Me.Lbl7DayLimit.Text = "Lbl7DayLimit"
        '
        'LblPrintCashFlag
        '
        Me.LblPrintCashFlag.AutoSize = True
        Me.LblPrintCashFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblPrintCashFlag.Location = New System.Drawing.Point(28, 60)
        Me.LblPrintCashFlag.Name = "LblPrintCashFlag"
        Me.LblPrintCashFlag.Size = New System.Drawing.Size(102, 16)
        Me.LblPrintCashFlag.TabIndex = 46
        Me.LblPrintCashFlag.Text = "LblPrintCashFlag"
        '
        'LblSMFIslamic
        '
        Me.LblSMFIslamic.AutoSize = True
        Me.LblSMFIslamic.BackColor = System.Drawing.Color.Transparent
        Me.LblSMFIslamic.Location = New System.Drawing.Point(401, 86)
        Me.LblSMFIslamic.Name = "LblSMFIslamic"
        Me.LblSMFIslamic.Size = New System.Drawing.Size(89, 16)
        Me.LblSMFIslamic.TabIndex = 56
        Me.LblSMFIslamic.Text = "LblSMFIslamic"
        '
        'LblLimitGroup
        '
        Me.LblLimitGroup.AutoSize = True
        Me.LblLimitGroup.BackColor = System.Drawing.Color.Transparent
        Me.LblLimitGroup.Location = New System.Drawing.Point(401, 60)
        Me.LblLimitGroup.Name = "LblLimitGroup"
        Me.LblLimitGroup.Size = New System.Drawing.Size(85, 16)
        Me.LblLimitGroup.TabIndex = 55
        Me.LblLimitGroup.Text = "LblLimitGroup"
        '
        'LblPlaceFlag
        '
        Me.LblPlaceFlag.AutoSize = True
        Me.LblPlaceFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblPlaceFlag.Location = New System.Drawing.Point(401, 34)
        Me.LblPlaceFlag.Name = "LblPlaceFlag"
        Me.LblPlaceFlag.Size = New System.Drawing.Size(78, 16)
        Me.LblPlaceFlag.TabIndex = 53
        Me.LblPlaceFlag.Text = "LblPlaceFlag"
        '
        'LblCashCPGroup
        '
        Me.LblCashCPGroup.AutoSize = True
        Me.LblCashCPGroup.BackColor = System.Drawing.Color.Transparent
        Me.LblCashCPGroup.Location = New System.Drawing.Point(28, 34)
        Me.LblCashCPGroup.Name = "LblCashCPGroup"
        Me.LblCashCPGroup.Size = New System.Drawing.Size(101, 16)
        Me.LblCashCPGroup.TabIndex = 54
        Me.LblCashCPGroup.Text = "LblCashCPGroup"
        '
        'WelcomeWizardPage
        '
        Me.WelcomeWizardPage.IntroductionText = "Str_IntroText"
        Me.WelcomeWizardPage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WelcomeWizardPage.Name = "WelcomeWizardPage"
        Me.WelcomeWizardPage.ProceedText = "Str_ProceedText"
        Me.WelcomeWizardPage.Size = New System.Drawing.Size(597, 566)
        Me.WelcomeWizardPage.Text = "WelcomeWizardPage"
        '
        'PageOptional
        '
        Me.PageOptional.Controls.Add(Me.FlowLayoutPanel1)
        Me.PageOptional.DescriptionText = "Str_DescText"
        Me.PageOptional.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PageOptional.Name = "PageOptional"
        Me.PageOptional.Size = New System.Drawing.Size(782, 552)
        Me.PageOptional.Text = "PageOptional"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.GrpCharges)
        Me.FlowLayoutPanel1.Controls.Add(Me.GrpCounterParty)
        Me.FlowLayoutPanel1.Controls.Add(Me.GrpConfidentialInfo)
        Me.FlowLayoutPanel1.Controls.Add(Me.GrpAgent)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(782, 552)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'GrpCharges
        '
        Me.GrpCharges.Controls.Add(Me.CmbCharges)
        Me.GrpCharges.Location = New System.Drawing.Point(3, 2)
        Me.GrpCharges.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpCharges.Name = "GrpCharges"
        Me.GrpCharges.Size = New System.Drawing.Size(714, 79)
        Me.GrpCharges.TabIndex = 0
        Me.GrpCharges.Text = "GrpCharges"
        '
        'CmbCharges
        '
        Me.CmbCharges.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCharges.Appearance.Options.UseBackColor = True
        Me.CmbCharges.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbCharges.Location = New System.Drawing.Point(2, 31)
        Me.CmbCharges.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbCharges.Name = "CmbCharges"
        Me.CmbCharges.Size = New System.Drawing.Size(710, 46)
        Me.CmbCharges.TabIndex = 0
        '
        'GrpCounterParty
        '
        Me.GrpCounterParty.Controls.Add(Me.txtKWSPCode)
        Me.GrpCounterParty.Controls.Add(Me.txtIC)
        Me.GrpCounterParty.Controls.Add(Me.txtFax)
        Me.GrpCounterParty.Controls.Add(Me.txtTel)
        Me.GrpCounterParty.Controls.Add(Me.txtWebsite)
        Me.GrpCounterParty.Controls.Add(Me.txtPostalCode)
        Me.GrpCounterParty.Controls.Add(Me.CmbCity)
        Me.GrpCounterParty.Controls.Add(Me.CmbState)
        Me.GrpCounterParty.Controls.Add(Me.CmbCountry)
        Me.GrpCounterParty.Controls.Add(Me.txtAddress)
        Me.GrpCounterParty.Controls.Add(Me.txtContactPerson)
        Me.GrpCounterParty.Controls.Add(Me.LblKWSPCode)
        Me.GrpCounterParty.Controls.Add(Me.LblContactPerson)
        Me.GrpCounterParty.Controls.Add(Me.LblAddress)
        Me.GrpCounterParty.Controls.Add(Me.LblICNumber)
        Me.GrpCounterParty.Controls.Add(Me.LblCity)
        Me.GrpCounterParty.Controls.Add(Me.LblFax)
        Me.GrpCounterParty.Controls.Add(Me.LblPostalCode)
        Me.GrpCounterParty.Controls.Add(Me.LblTel)
        Me.GrpCounterParty.Controls.Add(Me.LblState)
        Me.GrpCounterParty.Controls.Add(Me.LblWebsite)
        Me.GrpCounterParty.Controls.Add(Me.LblCountry)
        Me.GrpCounterParty.Location = New System.Drawing.Point(3, 85)
        Me.GrpCounterParty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpCounterParty.Name = "GrpCounterParty"
        Me.GrpCounterParty.Size = New System.Drawing.Size(714, 226)
        Me.GrpCounterParty.TabIndex = 0
        Me.GrpCounterParty.Text = "GrpCounterParty"
        '
        'txtKWSPCode
        '
        Me.txtKWSPCode.Location = New System.Drawing.Point(499, 34)
        Me.txtKWSPCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtKWSPCode.Name = "txtKWSPCode"
        Me.txtKWSPCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKWSPCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtKWSPCode.Properties.MaxLength = 50
        Me.txtKWSPCode.Size = New System.Drawing.Size(175, 24)
        Me.txtKWSPCode.TabIndex = 12
        '
        'txtIC
        '
        Me.txtIC.Location = New System.Drawing.Point(499, 161)
        Me.txtIC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIC.Name = "txtIC"
        Me.txtIC.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtIC.Properties.Appearance.Options.UseBackColor = True
        Me.txtIC.Properties.MaxLength = 15
        Me.txtIC.Size = New System.Drawing.Size(175, 24)
        Me.txtIC.TabIndex = 11
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(499, 129)
        Me.txtFax.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFax.Properties.Appearance.Options.UseBackColor = True
        Me.txtFax.Properties.MaxLength = 150
        Me.txtFax.Size = New System.Drawing.Size(175, 24)
        Me.txtFax.TabIndex = 10
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(499, 97)
        Me.txtTel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTel.Properties.Appearance.Options.UseBackColor = True
        Me.txtTel.Properties.MaxLength = 150
        Me.txtTel.Size = New System.Drawing.Size(175, 24)
        Me.txtTel.TabIndex = 9
        '
        'txtWebsite
        '
        Me.txtWebsite.Location = New System.Drawing.Point(499, 65)
        Me.txtWebsite.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtWebsite.Properties.Appearance.Options.UseBackColor = True
        Me.txtWebsite.Properties.MaxLength = 128
        Me.txtWebsite.Size = New System.Drawing.Size(175, 24)
        Me.txtWebsite.TabIndex = 8
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Location = New System.Drawing.Point(157, 193)
        Me.txtPostalCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPostalCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtPostalCode.Properties.MaxLength = 16
        Me.txtPostalCode.Size = New System.Drawing.Size(175, 24)
        Me.txtPostalCode.TabIndex = 6
        '
        'CmbCity
        '
        Me.CmbCity.Location = New System.Drawing.Point(157, 161)
        Me.CmbCity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbCity.Properties.DropDownRows = 8
        Me.CmbCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCity.Properties.HotTrackItems = False
        Me.CmbCity.Properties.MaxLength = 5
        Me.CmbCity.Properties.NullText = ""
        Me.CmbCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCity.Size = New System.Drawing.Size(175, 24)
        Me.CmbCity.TabIndex = 5
        '
        'CmbState
        '
        Me.CmbState.Location = New System.Drawing.Point(157, 129)
        Me.CmbState.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbState.Properties.DropDownRows = 8
        Me.CmbState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbState.Properties.HotTrackItems = False
        Me.CmbState.Properties.MaxLength = 5
        Me.CmbState.Properties.NullText = ""
        Me.CmbState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbState.Size = New System.Drawing.Size(175, 24)
        Me.CmbState.TabIndex = 4
        '
        'CmbCountry
        '
        Me.CmbCountry.Location = New System.Drawing.Point(157, 97)
        Me.CmbCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbCountry.Properties.DropDownRows = 8
        Me.CmbCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountry.Properties.HotTrackItems = False
        Me.CmbCountry.Properties.MaxLength = 2
        Me.CmbCountry.Properties.NullText = ""
        Me.CmbCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountry.Size = New System.Drawing.Size(175, 24)
        Me.CmbCountry.TabIndex = 3
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(157, 65)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress.Properties.MaxLength = 150
        Me.txtAddress.Size = New System.Drawing.Size(175, 24)
        Me.txtAddress.TabIndex = 2
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(157, 33)
        Me.txtContactPerson.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactPerson.Properties.MaxLength = 100
        Me.txtContactPerson.Size = New System.Drawing.Size(175, 24)
        Me.txtContactPerson.TabIndex = 1
        '
        'LblKWSPCode
        '
        Me.LblKWSPCode.AutoSize = True
        Me.LblKWSPCode.Location = New System.Drawing.Point(378, 38)
        Me.LblKWSPCode.Name = "LblKWSPCode"
        Me.LblKWSPCode.Size = New System.Drawing.Size(87, 16)
        Me.LblKWSPCode.TabIndex = 25
        Me.LblKWSPCode.Text = "LblKWSPCode"
        '
        'LblContactPerson
        '
        Me.LblContactPerson.AutoSize = True
        Me.LblContactPerson.Location = New System.Drawing.Point(40, 37)
        Me.LblContactPerson.Name = "LblContactPerson"
        Me.LblContactPerson.Size = New System.Drawing.Size(106, 16)
        Me.LblContactPerson.TabIndex = 9
        Me.LblContactPerson.Text = "LblContactPerson"
        '
        'LblAddress
        '
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Location = New System.Drawing.Point(40, 69)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(70, 16)
        Me.LblAddress.TabIndex = 11
        Me.LblAddress.Text = "LblAddress"
        '
        'LblICNumber
        '
        Me.LblICNumber.AutoSize = True
        Me.LblICNumber.Location = New System.Drawing.Point(378, 165)
        Me.LblICNumber.Name = "LblICNumber"
        Me.LblICNumber.Size = New System.Drawing.Size(81, 16)
        Me.LblICNumber.TabIndex = 29
        Me.LblICNumber.Text = "LblICNumber"
        '
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Location = New System.Drawing.Point(40, 165)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(45, 16)
        Me.LblCity.TabIndex = 7
        Me.LblCity.Text = "LblCity"
        '
        'LblFax
        '
        Me.LblFax.AutoSize = True
        Me.LblFax.Location = New System.Drawing.Point(378, 133)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(44, 16)
        Me.LblFax.TabIndex = 27
        Me.LblFax.Text = "LblFax"
        '
        'LblPostalCode
        '
        Me.LblPostalCode.AutoSize = True
        Me.LblPostalCode.Location = New System.Drawing.Point(40, 197)
        Me.LblPostalCode.Name = "LblPostalCode"
        Me.LblPostalCode.Size = New System.Drawing.Size(87, 16)
        Me.LblPostalCode.TabIndex = 15
        Me.LblPostalCode.Text = "LblPostalCode"
        '
        'LblTel
        '
        Me.LblTel.AutoSize = True
        Me.LblTel.Location = New System.Drawing.Point(378, 101)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(42, 16)
        Me.LblTel.TabIndex = 19
        Me.LblTel.Text = "LblTel"
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Location = New System.Drawing.Point(40, 133)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(54, 16)
        Me.LblState.TabIndex = 17
        Me.LblState.Text = "LblState"
        '
        'LblWebsite
        '
        Me.LblWebsite.AutoSize = True
        Me.LblWebsite.Location = New System.Drawing.Point(378, 69)
        Me.LblWebsite.Name = "LblWebsite"
        Me.LblWebsite.Size = New System.Drawing.Size(70, 16)
        Me.LblWebsite.TabIndex = 23
        Me.LblWebsite.Text = "LblWebsite"
        '
        'LblCountry
        '
        Me.LblCountry.AutoSize = True
        Me.LblCountry.Location = New System.Drawing.Point(40, 101)
        Me.LblCountry.Name = "LblCountry"
        Me.LblCountry.Size = New System.Drawing.Size(68, 16)
        Me.LblCountry.TabIndex = 13
        Me.LblCountry.Text = "LblCountry"
        '
        'GrpConfidentialInfo
        '
        Me.GrpConfidentialInfo.Controls.Add(Me.txtHiddenAddress3)
        Me.GrpConfidentialInfo.Controls.Add(Me.txtHiddenAddress2)
        Me.GrpConfidentialInfo.Controls.Add(Me.txtHiddenAddress1)
        Me.GrpConfidentialInfo.Controls.Add(Me.txtHiddenName2)
        Me.GrpConfidentialInfo.Controls.Add(Me.txtHiddenName1)
        Me.GrpConfidentialInfo.Controls.Add(Me.LblHiddenAddress3)
        Me.GrpConfidentialInfo.Controls.Add(Me.LblHiddenAddress2)
        Me.GrpConfidentialInfo.Controls.Add(Me.LblHiddenAddress1)
        Me.GrpConfidentialInfo.Controls.Add(Me.LblHiddenName2)
        Me.GrpConfidentialInfo.Controls.Add(Me.LblHiddenName1)
        Me.GrpConfidentialInfo.Location = New System.Drawing.Point(3, 315)
        Me.GrpConfidentialInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpConfidentialInfo.Name = "GrpConfidentialInfo"
        Me.GrpConfidentialInfo.Size = New System.Drawing.Size(714, 142)
        Me.GrpConfidentialInfo.TabIndex = 1
        Me.GrpConfidentialInfo.Text = "GrpConfidentialInfo"
        '
        'txtHiddenAddress3
        '
        Me.txtHiddenAddress3.Location = New System.Drawing.Point(499, 97)
        Me.txtHiddenAddress3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHiddenAddress3.Name = "txtHiddenAddress3"
        Me.txtHiddenAddress3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtHiddenAddress3.Properties.Appearance.Options.UseBackColor = True
        Me.txtHiddenAddress3.Properties.MaxLength = 150
        Me.txtHiddenAddress3.Size = New System.Drawing.Size(175, 24)
        Me.txtHiddenAddress3.TabIndex = 17
        '
        'txtHiddenAddress2
        '
        Me.txtHiddenAddress2.Location = New System.Drawing.Point(499, 65)
        Me.txtHiddenAddress2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHiddenAddress2.Name = "txtHiddenAddress2"
        Me.txtHiddenAddress2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtHiddenAddress2.Properties.Appearance.Options.UseBackColor = True
        Me.txtHiddenAddress2.Properties.MaxLength = 150
        Me.txtHiddenAddress2.Size = New System.Drawing.Size(175, 24)
        Me.txtHiddenAddress2.TabIndex = 16
        '
        'txtHiddenAddress1
        '
        Me.txtHiddenAddress1.Location = New System.Drawing.Point(499, 33)
        Me.txtHiddenAddress1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHiddenAddress1.Name = "txtHiddenAddress1"
        Me.txtHiddenAddress1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtHiddenAddress1.Properties.Appearance.Options.UseBackColor = True
        Me.txtHiddenAddress1.Properties.MaxLength = 150
        Me.txtHiddenAddress1.Size = New System.Drawing.Size(175, 24)
        Me.txtHiddenAddress1.TabIndex = 15
        '
        'txtHiddenName2
        '
        Me.txtHiddenName2.Location = New System.Drawing.Point(157, 65)
        Me.txtHiddenName2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHiddenName2.Name = "txtHiddenName2"
        Me.txtHiddenName2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtHiddenName2.Properties.Appearance.Options.UseBackColor = True
        Me.txtHiddenName2.Properties.MaxLength = 50
        Me.txtHiddenName2.Size = New System.Drawing.Size(175, 24)
        Me.txtHiddenName2.TabIndex = 14
        '
        'txtHiddenName1
        '
        Me.txtHiddenName1.Location = New System.Drawing.Point(157, 33)
        Me.txtHiddenName1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHiddenName1.Name = "txtHiddenName1"
        Me.txtHiddenName1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtHiddenName1.Properties.Appearance.Options.UseBackColor = True
        Me.txtHiddenName1.Properties.MaxLength = 50
        Me.txtHiddenName1.Size = New System.Drawing.Size(175, 24)
        Me.txtHiddenName1.TabIndex = 13
        '
        'LblHiddenAddress3
        '
        Me.LblHiddenAddress3.AutoSize = True
        Me.LblHiddenAddress3.Location = New System.Drawing.Point(378, 101)
        Me.LblHiddenAddress3.Name = "LblHiddenAddress3"
        Me.LblHiddenAddress3.Size = New System.Drawing.Size(116, 16)
        Me.LblHiddenAddress3.TabIndex = 25
        Me.LblHiddenAddress3.Text = "LblHiddenAddress3"
        '
        'LblHiddenAddress2
        '
        Me.LblHiddenAddress2.AutoSize = True
        Me.LblHiddenAddress2.Location = New System.Drawing.Point(378, 69)
        Me.LblHiddenAddress2.Name = "LblHiddenAddress2"
        Me.LblHiddenAddress2.Size = New System.Drawing.Size(116, 16)
        Me.LblHiddenAddress2.TabIndex = 24
        Me.LblHiddenAddress2.Text = "LblHiddenAddress2"
        '
        'LblHiddenAddress1
        '
        Me.LblHiddenAddress1.AutoSize = True
        Me.LblHiddenAddress1.Location = New System.Drawing.Point(378, 37)
        Me.LblHiddenAddress1.Name = "LblHiddenAddress1"
        Me.LblHiddenAddress1.Size = New System.Drawing.Size(116, 16)
        Me.LblHiddenAddress1.TabIndex = 26
        Me.LblHiddenAddress1.Text = "LblHiddenAddress1"
        '
        'LblHiddenName2
        '
        Me.LblHiddenName2.AutoSize = True
        Me.LblHiddenName2.Location = New System.Drawing.Point(40, 69)
        Me.LblHiddenName2.Name = "LblHiddenName2"
        Me.LblHiddenName2.Size = New System.Drawing.Size(103, 16)
        Me.LblHiddenName2.TabIndex = 21
        Me.LblHiddenName2.Text = "LblHiddenName2"
        '
        'LblHiddenName1
        '
        Me.LblHiddenName1.AutoSize = True
        Me.LblHiddenName1.Location = New System.Drawing.Point(40, 37)
        Me.LblHiddenName1.Name = "LblHiddenName1"
        Me.LblHiddenName1.Size = New System.Drawing.Size(103, 16)
        Me.LblHiddenName1.TabIndex = 20
        Me.LblHiddenName1.Text = "LblHiddenName1"
        '
        'GrpAgent
        '
        Me.GrpAgent.Controls.Add(Me.CmbLicenseAgent)
        Me.GrpAgent.Controls.Add(Me.LblLicenseAgent)
        Me.GrpAgent.Controls.Add(Me.CmbAgentCode)
        Me.GrpAgent.Controls.Add(Me.LblAgentCode)
        Me.GrpAgent.Location = New System.Drawing.Point(3, 461)
        Me.GrpAgent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpAgent.Name = "GrpAgent"
        Me.GrpAgent.Size = New System.Drawing.Size(714, 78)
        Me.GrpAgent.TabIndex = 27
        Me.GrpAgent.Text = "GrpAgent"
        '
        'CmbLicenseAgent
        '
        Me.CmbLicenseAgent.Location = New System.Drawing.Point(499, 34)
        Me.CmbLicenseAgent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbLicenseAgent.Name = "CmbLicenseAgent"
        Me.CmbLicenseAgent.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbLicenseAgent.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLicenseAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbLicenseAgent.Properties.DropDownRows = 8
        Me.CmbLicenseAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbLicenseAgent.Properties.HotTrackItems = False
        Me.CmbLicenseAgent.Properties.MaxLength = 2
        Me.CmbLicenseAgent.Properties.NullText = ""
        Me.CmbLicenseAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbLicenseAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbLicenseAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbLicenseAgent.Size = New System.Drawing.Size(175, 24)
        Me.CmbLicenseAgent.TabIndex = 19
        '
        'LblLicenseAgent
        '
        Me.LblLicenseAgent.AutoSize = True
        Me.LblLicenseAgent.Location = New System.Drawing.Point(378, 37)
        Me.LblLicenseAgent.Name = "LblLicenseAgent"
        Me.LblLicenseAgent.Size = New System.Drawing.Size(99, 16)
        Me.LblLicenseAgent.TabIndex = 21
        Me.LblLicenseAgent.Text = "LblLicenseAgent"
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(157, 34)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.MaxLength = 2
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(175, 24)
        Me.CmbAgentCode.TabIndex = 18
        '
        'LblAgentCode
        '
        Me.LblAgentCode.AutoSize = True
        Me.LblAgentCode.Location = New System.Drawing.Point(40, 37)
        Me.LblAgentCode.Name = "LblAgentCode"
        Me.LblAgentCode.Size = New System.Drawing.Size(86, 16)
        Me.LblAgentCode.TabIndex = 20
        Me.LblAgentCode.Text = "LblAgentCode"
        '
        'PageFundInfo_2
        '
        Me.PageFundInfo_2.Controls.Add(Me.grpFundInformation2)
        Me.PageFundInfo_2.DescriptionText = "Str_DescText"
        Me.PageFundInfo_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PageFundInfo_2.Name = "PageFundInfo_2"
        Me.PageFundInfo_2.Size = New System.Drawing.Size(782, 552)
        Me.PageFundInfo_2.Text = "PageFundInfo_2"
        '
        'grpFundInformation2
        '
        Me.grpFundInformation2.Controls.Add(Me.XtraScrollableControl1)
        Me.grpFundInformation2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundInformation2.Location = New System.Drawing.Point(0, 0)
        Me.grpFundInformation2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpFundInformation2.Name = "grpFundInformation2"
        Me.grpFundInformation2.Size = New System.Drawing.Size(782, 552)
        Me.grpFundInformation2.TabIndex = 118
        Me.grpFundInformation2.Text = "grpFundInformation2"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.cmbCPAccInt)
        Me.XtraScrollableControl1.Controls.Add(Me.lbl_CPAccInt)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbBndAccInt)
        Me.XtraScrollableControl1.Controls.Add(Me.lbl_BndAccInt)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbBaseFund)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBaseFund)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbWithdrawalFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.LblWithdrawalFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtEmail2)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelEmail2)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbBndTranMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBndTranMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbAmortMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.lblAmortMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbExchgGnL)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelExchgGnL)
        Me.XtraScrollableControl1.Controls.Add(Me.LblGSTExpFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbGSTExpFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.txtRiskFactor)
        Me.XtraScrollableControl1.Controls.Add(Me.lblRiskFactor)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbSkipAmortAccre)
        Me.XtraScrollableControl1.Controls.Add(Me.lblSkipAmortAccre)
        Me.XtraScrollableControl1.Controls.Add(Me.LblMaxPriceFall)
        Me.XtraScrollableControl1.Controls.Add(Me.LblMaxPriceRise)
        Me.XtraScrollableControl1.Controls.Add(Me.txtMaxPriceFall)
        Me.XtraScrollableControl1.Controls.Add(Me.txtMaxPriceRise)
        Me.XtraScrollableControl1.Controls.Add(Me.LblExpFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbExpFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.LblPricingCurrency)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbPricingCur)
        Me.XtraScrollableControl1.Controls.Add(Me.LblUPMultiClassType)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbUPMultiClassType)
        Me.XtraScrollableControl1.Controls.Add(Me.dtInitOfferPeriod)
        Me.XtraScrollableControl1.Controls.Add(Me.LblInitialOfferPrice)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEndInitialOffer)
        Me.XtraScrollableControl1.Controls.Add(Me.txtInitOfferPrice)
        Me.XtraScrollableControl1.Controls.Add(Me.LblUPCapSettLeg)
        Me.XtraScrollableControl1.Controls.Add(Me.txtUPCapSettLef)
        Me.XtraScrollableControl1.Controls.Add(Me.txtBondInternalLimit)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBndIntLimit)
        Me.XtraScrollableControl1.Controls.Add(Me.txtIndexBenchMark)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbUTFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbForeignFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbSpecialValuation)
        Me.XtraScrollableControl1.Controls.Add(Me.LblIndexBenchMarkPerc)
        Me.XtraScrollableControl1.Controls.Add(Me.LblUTFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.LblForeignFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSpecialValuation)
        Me.XtraScrollableControl1.Controls.Add(Me.LblInactiveDate)
        Me.XtraScrollableControl1.Controls.Add(Me.dtInactiveDate)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbFWDValuMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFWDValuMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEQTProcess)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEQTProcess)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbFundCycle)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbIndexBenchMark)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbBondProcess)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbBondMonitorFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEquityMonitorFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.dtNormalFinancialYearEnd)
        Me.XtraScrollableControl1.Controls.Add(Me.dtFinanceYearEnd)
    End Sub
End Class
