<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCompanyWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCompanyWizard))
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.CompanyMainPage = New DevExpress.XtraWizard.WizardPage()
        Me.grpCompany = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtAddress3 = New DevExpress.XtraEditors.MemoEdit()
        Me.LblAddress3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress2 = New DevExpress.XtraEditors.MemoEdit()
        Me.LblAddress2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblCountryCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblCompanyID = New DevExpress.XtraEditors.LabelControl()
        Me.LblStateCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompanyID = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCountryCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCompanyCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompanyCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblSSTNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompanyName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSSTNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblCompanyName = New DevExpress.XtraEditors.LabelControl()
        Me.LblTaxType = New DevExpress.XtraEditors.LabelControl()
        Me.txtRegisterNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblRegisterNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblClassficationCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtBizType = New DevExpress.XtraEditors.TextEdit()
        Me.LblBusinessType = New DevExpress.XtraEditors.LabelControl()
        Me.LblMSICCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCountryID = New FendarenControls.FendarenLookUpEdit()
        Me.LblRegistrationNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRegistrationNo = New DevExpress.XtraEditors.TextEdit()
        Me.CmbState = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCity = New FendarenControls.FendarenLookUpEdit()
        Me.LblTIN = New DevExpress.XtraEditors.LabelControl()
        Me.LblState = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTIN = New DevExpress.XtraEditors.TextEdit()
        Me.LblCity = New DevExpress.XtraEditors.LabelControl()
        Me.btnCompanyLogo = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.picCompanyLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.LblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.LblPostcode = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPostcode = New DevExpress.XtraEditors.TextEdit()
        Me.LblTel = New DevExpress.XtraEditors.LabelControl()
        Me.LblCompanyLogo = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LblWebsite = New DevExpress.XtraEditors.LabelControl()
        Me.txtFaxNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtWebsite = New DevExpress.XtraEditors.TextEdit()
        Me.LblFax = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.CompletionWizardPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.dvpCompany = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CmbEIState = New FendarenControls.FendarenLookUpEdit()
        Me.CmbEIMSIC = New FendarenControls.FendarenLookUpEdit()
        Me.CmbEIClassification = New FendarenControls.FendarenLookUpEdit()
        Me.CmbEITaxType = New FendarenControls.FendarenLookUpEdit()
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.CompanyMainPage.SuspendLayout()
        CType(Me.grpCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCompany.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.txtAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountryCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSSTNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegisterNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBizType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountryID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRegistrationNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCompanyLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCompanyLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEIState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEIMSIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEIClassification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEITaxType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.Controls.Add(Me.WelcomeWizardPage)
        Me.WizardControl.Controls.Add(Me.CompanyMainPage)
        Me.WizardControl.Controls.Add(Me.CompletionWizardPage)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.HeaderImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.WizardControl.ImageOptions.ImageWidth = 216
        Me.WizardControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WizardControl.Name = "WizardControl"
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage, Me.CompanyMainPage, Me.CompletionWizardPage})
        Me.WizardControl.Size = New System.Drawing.Size(954, 610)
        Me.WizardControl.UseAcceptButton = False
        '
        'WelcomeWizardPage
        '
        Me.WelcomeWizardPage.IntroductionText = "Str_IntroText"
        Me.WelcomeWizardPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WelcomeWizardPage.Name = "WelcomeWizardPage"
        Me.WelcomeWizardPage.ProceedText = "Str_ProceedText"
        Me.WelcomeWizardPage.Size = New System.Drawing.Size(694, 430)
        Me.WelcomeWizardPage.Text = "WelcomeWizardPage"
        '
        'CompanyMainPage
        '
        Me.CompanyMainPage.Controls.Add(Me.grpCompany)
        Me.CompanyMainPage.DescriptionText = "Str_DescriptionText"
        Me.CompanyMainPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CompanyMainPage.Name = "CompanyMainPage"
        Me.CompanyMainPage.Size = New System.Drawing.Size(910, 416)
        Me.CompanyMainPage.Text = "PageCompanyInfo"
        '
        'grpCompany
        '
        Me.grpCompany.Controls.Add(Me.XtraScrollableControl1)
        Me.grpCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCompany.Location = New System.Drawing.Point(0, 0)
        Me.grpCompany.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpCompany.Name = "grpCompany"
        Me.grpCompany.Size = New System.Drawing.Size(910, 416)
        Me.grpCompany.TabIndex = 0
        Me.grpCompany.Text = "grpCompany"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEITaxType)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEIClassification)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEIMSIC)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEIState)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress3)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAddress3)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress2)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAddress2)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCountryCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCompanyID)
        Me.XtraScrollableControl1.Controls.Add(Me.LblStateCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCompanyID)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCountryCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCompanyCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCompanyCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSSTNo)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCompanyName)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtSSTNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCompanyName)
        Me.XtraScrollableControl1.Controls.Add(Me.LblTaxType)
        Me.XtraScrollableControl1.Controls.Add(Me.txtRegisterNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblRegisterNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblClassficationCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtBizType)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBusinessType)
        Me.XtraScrollableControl1.Controls.Add(Me.LblMSICCode)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCountryID)
        Me.XtraScrollableControl1.Controls.Add(Me.LblRegistrationNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCountry)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtRegistrationNo)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbState)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCity)
        Me.XtraScrollableControl1.Controls.Add(Me.LblTIN)
        Me.XtraScrollableControl1.Controls.Add(Me.LblState)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtTIN)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCity)
        Me.XtraScrollableControl1.Controls.Add(Me.btnCompanyLogo)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress)
        Me.XtraScrollableControl1.Controls.Add(Me.picCompanyLogo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAddress)
        Me.XtraScrollableControl1.Controls.Add(Me.LblPostcode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTelNo)
        Me.XtraScrollableControl1.Controls.Add(Me.txtPostcode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblTel)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCompanyLogo)
        Me.XtraScrollableControl1.Controls.Add(Me.txtEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.LblWebsite)
        Me.XtraScrollableControl1.Controls.Add(Me.txtFaxNo)
        Me.XtraScrollableControl1.Controls.Add(Me.txtWebsite)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFax)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEmail)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(906, 383)
        Me.XtraScrollableControl1.TabIndex = 9
        '
        'txtAddress3
        '
        Me.txtAddress3.Location = New System.Drawing.Point(115, 403)
        Me.txtAddress3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAddress3.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress3.Size = New System.Drawing.Size(763, 50)
        Me.txtAddress3.TabIndex = 48
        '
        'LblAddress3
        '
        Me.LblAddress3.Location = New System.Drawing.Point(3, 404)
        Me.LblAddress3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAddress3.Name = "LblAddress3"
        Me.LblAddress3.Size = New System.Drawing.Size(69, 16)
        Me.LblAddress3.TabIndex = 49
        Me.LblAddress3.Text = "LblAddress3"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(115, 345)
        Me.txtAddress2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAddress2.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress2.Size = New System.Drawing.Size(763, 50)
        Me.txtAddress2.TabIndex = 46
        '
        'LblAddress2
        '
        Me.LblAddress2.Location = New System.Drawing.Point(3, 346)
        Me.LblAddress2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAddress2.Name = "LblAddress2"
        Me.LblAddress2.Size = New System.Drawing.Size(69, 16)
        Me.LblAddress2.TabIndex = 47
        Me.LblAddress2.Text = "LblAddress2"
        '
        'LblCountryCode
        '
        Me.LblCountryCode.Location = New System.Drawing.Point(589, 237)
        Me.LblCountryCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCountryCode.Name = "LblCountryCode"
        Me.LblCountryCode.Size = New System.Drawing.Size(89, 16)
        Me.LblCountryCode.TabIndex = 45
        Me.LblCountryCode.Text = "LblCountryCode"
        '
        'LblCompanyID
        '
        Me.LblCompanyID.Location = New System.Drawing.Point(3, 14)
        Me.LblCompanyID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCompanyID.Name = "LblCompanyID"
        Me.LblCompanyID.Size = New System.Drawing.Size(81, 16)
        Me.LblCompanyID.TabIndex = 4
        Me.LblCompanyID.Text = "LblCompanyID"
        '
        'LblStateCode
        '
        Me.LblStateCode.Location = New System.Drawing.Point(589, 205)
        Me.LblStateCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStateCode.Name = "LblStateCode"
        Me.LblStateCode.Size = New System.Drawing.Size(75, 16)
        Me.LblStateCode.TabIndex = 44
        Me.LblStateCode.Text = "LblStateCode"
        '
        'txtCompanyID
        '
        Me.txtCompanyID.Location = New System.Drawing.Point(117, 10)
        Me.txtCompanyID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCompanyID.Name = "txtCompanyID"
        Me.txtCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCompanyID.Properties.Appearance.Options.UseBackColor = True
        Me.txtCompanyID.Properties.MaxLength = 5
        Me.txtCompanyID.Size = New System.Drawing.Size(175, 24)
        Me.txtCompanyID.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCompany.SetValidationRule(Me.txtCompanyID, ConditionValidationRule1)
        '
        'CmbCountryCode
        '
        Me.CmbCountryCode.Location = New System.Drawing.Point(701, 234)
        Me.CmbCountryCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCountryCode.Name = "CmbCountryCode"
        Me.CmbCountryCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCountryCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountryCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbCountryCode.Properties.DropDownRows = 8
        Me.CmbCountryCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountryCode.Properties.HotTrackItems = False
        Me.CmbCountryCode.Properties.NullText = ""
        Me.CmbCountryCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCountryCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCountryCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountryCode.Size = New System.Drawing.Size(175, 24)
        ToolTipTitleItem1.Text = "Country"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Option-1. Key in Country and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for City List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbCountryCode.SuperTip = SuperToolTip1
        Me.CmbCountryCode.TabIndex = 43
        '
        'LblCompanyCode
        '
        Me.LblCompanyCode.Location = New System.Drawing.Point(3, 46)
        Me.LblCompanyCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCompanyCode.Name = "LblCompanyCode"
        Me.LblCompanyCode.Size = New System.Drawing.Size(98, 16)
        Me.LblCompanyCode.TabIndex = 5
        Me.LblCompanyCode.Text = "LblCompanyCode"
        '
        'txtCompanyCode
        '
        Me.txtCompanyCode.Location = New System.Drawing.Point(117, 42)
        Me.txtCompanyCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCompanyCode.Name = "txtCompanyCode"
        Me.txtCompanyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCompanyCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCompanyCode.Properties.MaxLength = 15
        Me.txtCompanyCode.Size = New System.Drawing.Size(175, 24)
        Me.txtCompanyCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCompany.SetValidationRule(Me.txtCompanyCode, ConditionValidationRule2)
        '
        'LblSSTNo
        '
        Me.LblSSTNo.Location = New System.Drawing.Point(307, 237)
        Me.LblSSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSSTNo.Name = "LblSSTNo"
        Me.LblSSTNo.Size = New System.Drawing.Size(55, 16)
        Me.LblSSTNo.TabIndex = 41
        Me.LblSSTNo.Text = "LblSSTNo"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(117, 74)
        Me.txtCompanyName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCompanyName.Properties.Appearance.Options.UseBackColor = True
        Me.txtCompanyName.Properties.MaxLength = 50
        Me.txtCompanyName.Size = New System.Drawing.Size(175, 24)
        Me.txtCompanyName.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCompany.SetValidationRule(Me.txtCompanyName, ConditionValidationRule3)
        '
        'TxtSSTNo
        '
        Me.TxtSSTNo.Location = New System.Drawing.Point(402, 233)
        Me.TxtSSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtSSTNo.Name = "TxtSSTNo"
        Me.TxtSSTNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtSSTNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSSTNo.Size = New System.Drawing.Size(175, 24)
        Me.TxtSSTNo.TabIndex = 40
        '
        'LblCompanyName
        '
        Me.LblCompanyName.Location = New System.Drawing.Point(3, 78)
        Me.LblCompanyName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(102, 16)
        Me.LblCompanyName.TabIndex = 7
        Me.LblCompanyName.Text = "LblCompanyName"
        '
        'LblTaxType
        '
        Me.LblTaxType.Location = New System.Drawing.Point(592, 173)
        Me.LblTaxType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTaxType.Name = "LblTaxType"
        Me.LblTaxType.Size = New System.Drawing.Size(65, 16)
        Me.LblTaxType.TabIndex = 39
        Me.LblTaxType.Text = "LblTaxType"
        '
        'txtRegisterNo
        '
        Me.txtRegisterNo.Location = New System.Drawing.Point(117, 106)
        Me.txtRegisterNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRegisterNo.Name = "txtRegisterNo"
        Me.txtRegisterNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRegisterNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtRegisterNo.Size = New System.Drawing.Size(175, 24)
        Me.txtRegisterNo.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCompany.SetValidationRule(Me.txtRegisterNo, ConditionValidationRule4)
        '
        'LblRegisterNo
        '
        Me.LblRegisterNo.Location = New System.Drawing.Point(3, 110)
        Me.LblRegisterNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRegisterNo.Name = "LblRegisterNo"
        Me.LblRegisterNo.Size = New System.Drawing.Size(78, 16)
        Me.LblRegisterNo.TabIndex = 9
        Me.LblRegisterNo.Text = "LblRegisterNo"
        '
        'LblClassficationCode
        '
        Me.LblClassficationCode.Location = New System.Drawing.Point(592, 141)
        Me.LblClassficationCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblClassficationCode.Name = "LblClassficationCode"
        Me.LblClassficationCode.Size = New System.Drawing.Size(116, 16)
        Me.LblClassficationCode.TabIndex = 38
        Me.LblClassficationCode.Text = "LblClassficationCode"
        '
        'txtBizType
        '
        Me.txtBizType.Location = New System.Drawing.Point(117, 138)
        Me.txtBizType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBizType.Name = "txtBizType"
        Me.txtBizType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBizType.Properties.Appearance.Options.UseBackColor = True
        Me.txtBizType.Properties.MaxLength = 1
        Me.txtBizType.Size = New System.Drawing.Size(175, 24)
        Me.txtBizType.TabIndex = 4
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCompany.SetValidationRule(Me.txtBizType, ConditionValidationRule5)
        '
        'LblBusinessType
        '
        Me.LblBusinessType.Location = New System.Drawing.Point(3, 142)
        Me.LblBusinessType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBusinessType.Name = "LblBusinessType"
        Me.LblBusinessType.Size = New System.Drawing.Size(93, 16)
        Me.LblBusinessType.TabIndex = 10
        Me.LblBusinessType.Text = "LblBusinessType"
        '
        'LblMSICCode
        '
        Me.LblMSICCode.Location = New System.Drawing.Point(592, 109)
        Me.LblMSICCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblMSICCode.Name = "LblMSICCode"
        Me.LblMSICCode.Size = New System.Drawing.Size(75, 16)
        Me.LblMSICCode.TabIndex = 37
        Me.LblMSICCode.Text = "LblMSICCode"
        '
        'CmbCountryID
        '
        Me.CmbCountryID.Location = New System.Drawing.Point(117, 170)
        Me.CmbCountryID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCountryID.Name = "CmbCountryID"
        Me.CmbCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbCountryID.Properties.DropDownRows = 8
        Me.CmbCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountryID.Properties.HotTrackItems = False
        Me.CmbCountryID.Properties.NullText = ""
        Me.CmbCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountryID.Size = New System.Drawing.Size(175, 24)
        Me.CmbCountryID.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCompany.SetValidationRule(Me.CmbCountryID, ConditionValidationRule6)
        '
        'LblRegistrationNo
        '
        Me.LblRegistrationNo.Location = New System.Drawing.Point(307, 206)
        Me.LblRegistrationNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRegistrationNo.Name = "LblRegistrationNo"
        Me.LblRegistrationNo.Size = New System.Drawing.Size(99, 16)
        Me.LblRegistrationNo.TabIndex = 36
        Me.LblRegistrationNo.Text = "LblRegistrationNo"
        '
        'LblCountry
        '
        Me.LblCountry.Location = New System.Drawing.Point(3, 174)
        Me.LblCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCountry.Name = "LblCountry"
        Me.LblCountry.Size = New System.Drawing.Size(60, 16)
        Me.LblCountry.TabIndex = 12
        Me.LblCountry.Text = "LblCountry"
        '
        'TxtRegistrationNo
        '
        Me.TxtRegistrationNo.Location = New System.Drawing.Point(402, 202)
        Me.TxtRegistrationNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRegistrationNo.Name = "TxtRegistrationNo"
        Me.TxtRegistrationNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtRegistrationNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRegistrationNo.Properties.MaxLength = 25
        Me.TxtRegistrationNo.Size = New System.Drawing.Size(175, 24)
        Me.TxtRegistrationNo.TabIndex = 31
        '
        'CmbState
        '
        Me.CmbState.Location = New System.Drawing.Point(117, 202)
        Me.CmbState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbState.Properties.DropDownRows = 8
        Me.CmbState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbState.Properties.HotTrackItems = False
        Me.CmbState.Properties.NullText = ""
        Me.CmbState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbState.Size = New System.Drawing.Size(175, 24)
        Me.CmbState.TabIndex = 6
        '
        'CmbCity
        '
        Me.CmbCity.Location = New System.Drawing.Point(117, 234)
        Me.CmbCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbCity.Properties.DropDownRows = 8
        Me.CmbCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCity.Properties.HotTrackItems = False
        Me.CmbCity.Properties.NullText = ""
        Me.CmbCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCity.Size = New System.Drawing.Size(175, 24)
        ToolTipTitleItem2.Text = "City"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Option-1. Key in City and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for City List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbCity.SuperTip = SuperToolTip2
        Me.CmbCity.TabIndex = 7
        '
        'LblTIN
        '
        Me.LblTIN.Location = New System.Drawing.Point(307, 174)
        Me.LblTIN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTIN.Name = "LblTIN"
        Me.LblTIN.Size = New System.Drawing.Size(36, 16)
        Me.LblTIN.TabIndex = 35
        Me.LblTIN.Text = "LblTIN"
        '
        'LblState
        '
        Me.LblState.Location = New System.Drawing.Point(3, 206)
        Me.LblState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(46, 16)
        Me.LblState.TabIndex = 13
        Me.LblState.Text = "LblState"
        '
        'TxtTIN
        '
        Me.TxtTIN.Location = New System.Drawing.Point(402, 170)
        Me.TxtTIN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTIN.Name = "TxtTIN"
        Me.TxtTIN.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTIN.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTIN.Properties.MaxLength = 25
        Me.TxtTIN.Size = New System.Drawing.Size(175, 24)
        ToolTipTitleItem3.Text = "Tel No."
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Enter Company's Tel No."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.TxtTIN.SuperTip = SuperToolTip3
        Me.TxtTIN.TabIndex = 30
        '
        'LblCity
        '
        Me.LblCity.Location = New System.Drawing.Point(3, 240)
        Me.LblCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(37, 16)
        Me.LblCity.TabIndex = 14
        Me.LblCity.Text = "LblCity"
        '
        'btnCompanyLogo
        '
        Me.btnCompanyLogo.Location = New System.Drawing.Point(115, 261)
        Me.btnCompanyLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCompanyLogo.Name = "btnCompanyLogo"
        Me.btnCompanyLogo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnCompanyLogo.Properties.Appearance.Options.UseBackColor = True
        Me.btnCompanyLogo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCompanyLogo.Properties.ReadOnly = True
        Me.btnCompanyLogo.Size = New System.Drawing.Size(761, 24)
        Me.btnCompanyLogo.TabIndex = 14
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpCompany.SetValidationRule(Me.btnCompanyLogo, ConditionValidationRule7)
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(115, 289)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress.Size = New System.Drawing.Size(763, 50)
        Me.txtAddress.TabIndex = 13
        '
        'picCompanyLogo
        '
        Me.picCompanyLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.picCompanyLogo.Location = New System.Drawing.Point(592, 13)
        Me.picCompanyLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picCompanyLogo.Name = "picCompanyLogo"
        Me.picCompanyLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.picCompanyLogo.Size = New System.Drawing.Size(284, 79)
        Me.picCompanyLogo.TabIndex = 29
        '
        'LblAddress
        '
        Me.LblAddress.Location = New System.Drawing.Point(3, 291)
        Me.LblAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(62, 16)
        Me.LblAddress.TabIndex = 16
        Me.LblAddress.Text = "LblAddress"
        '
        'LblPostcode
        '
        Me.LblPostcode.Location = New System.Drawing.Point(307, 144)
        Me.LblPostcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPostcode.Name = "LblPostcode"
        Me.LblPostcode.Size = New System.Drawing.Size(67, 16)
        Me.LblPostcode.TabIndex = 28
        Me.LblPostcode.Text = "LblPostcode"
        '
        'txtTelNo
        '
        Me.txtTelNo.Location = New System.Drawing.Point(402, 12)
        Me.txtTelNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTelNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtTelNo.Properties.MaxLength = 25
        Me.txtTelNo.Size = New System.Drawing.Size(175, 24)
        ToolTipTitleItem4.Text = "Tel No."
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Enter Company's Tel No."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.txtTelNo.SuperTip = SuperToolTip4
        Me.txtTelNo.TabIndex = 8
        '
        'txtPostcode
        '
        Me.txtPostcode.EditValue = ""
        Me.txtPostcode.Location = New System.Drawing.Point(402, 140)
        Me.txtPostcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPostcode.Name = "txtPostcode"
        Me.txtPostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.txtPostcode.Properties.MaxLength = 5
        Me.txtPostcode.Size = New System.Drawing.Size(175, 24)
        Me.txtPostcode.TabIndex = 12
        '
        'LblTel
        '
        Me.LblTel.Location = New System.Drawing.Point(307, 16)
        Me.LblTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(34, 16)
        Me.LblTel.TabIndex = 18
        Me.LblTel.Text = "LblTel"
        '
        'LblCompanyLogo
        '
        Me.LblCompanyLogo.Location = New System.Drawing.Point(3, 267)
        Me.LblCompanyLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCompanyLogo.Name = "LblCompanyLogo"
        Me.LblCompanyLogo.Size = New System.Drawing.Size(96, 16)
        Me.LblCompanyLogo.TabIndex = 26
        Me.LblCompanyLogo.Text = "LblCompanyLogo"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(402, 76)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.txtEmail.Size = New System.Drawing.Size(175, 24)
        Me.txtEmail.TabIndex = 10
        '
        'LblWebsite
        '
        Me.LblWebsite.Location = New System.Drawing.Point(307, 112)
        Me.LblWebsite.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblWebsite.Name = "LblWebsite"
        Me.LblWebsite.Size = New System.Drawing.Size(62, 16)
        Me.LblWebsite.TabIndex = 24
        Me.LblWebsite.Text = "LblWebsite"
        '
        'txtFaxNo
        '
        Me.txtFaxNo.Location = New System.Drawing.Point(402, 44)
        Me.txtFaxNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFaxNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtFaxNo.Properties.MaxLength = 25
        Me.txtFaxNo.Size = New System.Drawing.Size(175, 24)
        Me.txtFaxNo.TabIndex = 9
        '
        'txtWebsite
        '
        Me.txtWebsite.EditValue = ""
        Me.txtWebsite.Location = New System.Drawing.Point(402, 108)
        Me.txtWebsite.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtWebsite.Properties.Appearance.Options.UseBackColor = True
        Me.txtWebsite.Size = New System.Drawing.Size(175, 24)
        Me.txtWebsite.TabIndex = 11
        '
        'LblFax
        '
        Me.LblFax.Location = New System.Drawing.Point(307, 48)
        Me.LblFax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(37, 16)
        Me.LblFax.TabIndex = 21
        Me.LblFax.Text = "LblFax"
        '
        'LblEmail
        '
        Me.LblEmail.Location = New System.Drawing.Point(307, 80)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(47, 16)
        Me.LblEmail.TabIndex = 22
        Me.LblEmail.Text = "LblEmail"
        '
        'CompletionWizardPage
        '
        Me.CompletionWizardPage.FinishText = "Str_FinishText"
        Me.CompletionWizardPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CompletionWizardPage.Name = "CompletionWizardPage"
        Me.CompletionWizardPage.ProceedText = "Str_ProceedText"
        Me.CompletionWizardPage.Size = New System.Drawing.Size(694, 430)
        Me.CompletionWizardPage.Text = "CompletionWizardPage"
        '
        'dvpCompany
        '
        Me.dvpCompany.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'CmbEIState
        '
        Me.CmbEIState.Location = New System.Drawing.Point(701, 202)
        Me.CmbEIState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEIState.Name = "CmbEIState"
        Me.CmbEIState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEIState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEIState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbEIState.Properties.DropDownRows = 8
        Me.CmbEIState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEIState.Properties.HotTrackItems = False
        Me.CmbEIState.Properties.NullText = ""
        Me.CmbEIState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEIState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEIState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEIState.Size = New System.Drawing.Size(175, 24)
        Me.CmbEIState.TabIndex = 53
        '
        'CmbEIMSIC
        '
        Me.CmbEIMSIC.Location = New System.Drawing.Point(701, 109)
        Me.CmbEIMSIC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEIMSIC.Name = "CmbEIMSIC"
        Me.CmbEIMSIC.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEIMSIC.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEIMSIC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEIMSIC.Properties.DropDownRows = 8
        Me.CmbEIMSIC.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEIMSIC.Properties.HotTrackItems = False
        Me.CmbEIMSIC.Properties.NullText = ""
        Me.CmbEIMSIC.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEIMSIC.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEIMSIC.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEIMSIC.Size = New System.Drawing.Size(175, 24)
        Me.CmbEIMSIC.TabIndex = 54
        '
        'CmbEIClassification
        '
        Me.CmbEIClassification.Location = New System.Drawing.Point(701, 140)
        Me.CmbEIClassification.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEIClassification.Name = "CmbEIClassification"
        Me.CmbEIClassification.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEIClassification.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEIClassification.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEIClassification.Properties.DropDownRows = 8
        Me.CmbEIClassification.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEIClassification.Properties.HotTrackItems = False
        Me.CmbEIClassification.Properties.NullText = ""
        Me.CmbEIClassification.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEIClassification.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEIClassification.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEIClassification.Size = New System.Drawing.Size(175, 24)
        Me.CmbEIClassification.TabIndex = 55
        '
        'CmbEITaxType
        '
        Me.CmbEITaxType.Location = New System.Drawing.Point(701, 170)
        Me.CmbEITaxType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEITaxType.Name = "CmbEITaxType"
        Me.CmbEITaxType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbEITaxType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEITaxType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEITaxType.Properties.DropDownRows = 8
        Me.CmbEITaxType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEITaxType.Properties.HotTrackItems = False
        Me.CmbEITaxType.Properties.NullText = ""
        Me.CmbEITaxType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEITaxType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEITaxType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEITaxType.Size = New System.Drawing.Size(175, 24)
        Me.CmbEITaxType.TabIndex = 56
        '
        'FormCompanyWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 610)
        Me.Controls.Add(Me.WizardControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCompanyWizard.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormCompanyWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormCompanyWizard"
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.CompanyMainPage.ResumeLayout(False)
        CType(Me.grpCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCompany.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.txtAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountryCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSSTNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegisterNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBizType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRegistrationNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCompanyLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCompanyLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEIState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEIMSIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEIClassification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEITaxType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents CompanyMainPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents grpCompany As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblCompanyID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompanyID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCompanyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCompanyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblRegisterNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRegisterNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblBusinessType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBizType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblState As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbState As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCountryID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblWebsite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFaxNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCompanyLogo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPostcode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPostcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpCompany As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents picCompanyLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnCompanyLogo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LblSSTNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSSTNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTaxType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblClassficationCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMSICCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblRegistrationNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRegistrationNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTIN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTIN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtAddress3 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblAddress3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblAddress2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCountryCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStateCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCountryCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbEIState As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbEIMSIC As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbEITaxType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbEIClassification As FendarenControls.FendarenLookUpEdit
End Class
