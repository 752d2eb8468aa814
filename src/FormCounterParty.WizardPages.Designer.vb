Partial Class FormCounterParty
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Dim ConditionValidationRule24 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCounterParty))
        Me.Wizard = New DevExpress.XtraWizard.WizardControl()
        Me.PageBasicInformation = New DevExpress.XtraWizard.WizardPage()
        Me.GrpCP = New DevExpress.XtraEditors.GroupControl()
        Me.txtAgentRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblCPGSTNo = New System.Windows.Forms.Label()
        Me.txtCPGSTNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblCodeCheck = New DevExpress.XtraEditors.LabelControl()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.picDecla = New DevExpress.XtraEditors.PictureEdit()
        Me.RgDecla = New DevExpress.XtraEditors.RadioGroup()
        Me.CmbCPRatingAgency = New FendarenControls.FendarenLookUpEdit()
        Me.lblCPRank = New System.Windows.Forms.Label()
        Me.CmbCPRating = New FendarenControls.FendarenLookUpEdit()
        Me.txtSwiftBankAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSwiftBankAccNo = New System.Windows.Forms.Label()
        Me.txtSwiftCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblSwiftCode = New System.Windows.Forms.Label()
        Me.TxtTradeAccount = New DevExpress.XtraEditors.TextEdit()
        Me.lblTradeAccNo = New System.Windows.Forms.Label()
        Me.CmbCommunicationMethod = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblComMethod = New System.Windows.Forms.Label()
        Me.CmbCPType = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCPGroup = New FendarenControls.FendarenLookUpEdit()
        Me.TxtIdentifierCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankIDCode = New System.Windows.Forms.Label()
        Me.lblRatingAgency = New System.Windows.Forms.Label()
        Me.lblCPType = New System.Windows.Forms.Label()
        Me.lblCPGrp = New System.Windows.Forms.Label()
        Me.TxtCPName = New DevExpress.XtraEditors.TextEdit()
        Me.lblCPName = New System.Windows.Forms.Label()
        Me.TxtCPCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblCounterPartyCode = New System.Windows.Forms.Label()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PageContactDetail = New DevExpress.XtraWizard.WizardPage()
        Me.GrpContacts = New DevExpress.XtraEditors.GroupControl()
        Me.TxtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDealer = New System.Windows.Forms.Label()
        Me.lblBankAcc = New System.Windows.Forms.Label()
        Me.txtDealer = New DevExpress.XtraEditors.TextEdit()
        Me.txtBankAdd = New DevExpress.XtraEditors.TextEdit()
        Me.txtBankAcc = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankAddress = New System.Windows.Forms.Label()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.txtBankName = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCity = New FendarenControls.FendarenLookUpEdit()
        Me.CmbState = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCountry = New FendarenControls.FendarenLookUpEdit()
        Me.TxtWebsite = New DevExpress.XtraEditors.TextEdit()
        Me.lblWebsite = New System.Windows.Forms.Label()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.TxtFax = New DevExpress.XtraEditors.TextEdit()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.TxtTel = New DevExpress.XtraEditors.TextEdit()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.TxtPostalCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblPostalCode = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.TxtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.PageCash = New DevExpress.XtraWizard.WizardPage()
        Me.GrpCashCP = New DevExpress.XtraEditors.GroupControl()
        Me.TxtCashCP = New DevExpress.XtraEditors.TextEdit()
        Me.lblCashCPType = New System.Windows.Forms.Label()
        Me.CmbCashCPType = New FendarenControls.FendarenLookUpEdit()
        Me.CmbIssuerCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbRating = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblIssuerCode = New System.Windows.Forms.Label()
        Me.lblRating = New System.Windows.Forms.Label()
        Me.lblCashCP = New System.Windows.Forms.Label()
        Me.TxtBankAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankNegaraAccNo = New System.Windows.Forms.Label()
        Me.PageCounterPartyType = New DevExpress.XtraWizard.WizardPage()
        Me.GrpSelection = New DevExpress.XtraEditors.GroupControl()
        Me.RadioGrpMode = New DevExpress.XtraEditors.RadioGroup()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.GrpStep1 = New DevExpress.XtraEditors.GroupControl()
        Me.RadioGrpStep1 = New DevExpress.XtraEditors.RadioGroup()
        Me.PageDuplicate = New DevExpress.XtraWizard.WizardPage()
        Me.gcDupNew = New DevExpress.XtraEditors.GroupControl()
        Me.lblDupNewCodeStatus = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDupNewCashCP = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDupNewName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDupNewCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblDupNewCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblDupNewCashCP = New DevExpress.XtraEditors.LabelControl()
        Me.LblDupNewName = New DevExpress.XtraEditors.LabelControl()
        Me.gcDupOrigin = New DevExpress.XtraEditors.GroupControl()
        Me.TxtDupOriCashCP = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDupOriName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDupOriCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblDupOriCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblDupOriCashCP = New DevExpress.XtraEditors.LabelControl()
        Me.LblDupOriName = New DevExpress.XtraEditors.LabelControl()
        Me.PageFundHouse = New DevExpress.XtraWizard.WizardPage()
        Me.GrpFHDetails = New DevExpress.XtraEditors.GroupControl()
        Me.cmbFHCommCalcBasis = New FendarenControls.FendarenLookUpEdit()
        Me.lblFHCommCalcBasis = New System.Windows.Forms.Label()
        Me.cmbFHPaymentType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblFHPaymentType = New System.Windows.Forms.Label()
        Me.lblFHCommRatio = New System.Windows.Forms.Label()
        Me.calcFHCommRatio = New DevExpress.XtraEditors.CalcEdit()
        Me.DxVPageBasic = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxVPageCash = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpType = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDuplicate = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDuplicateCashCP = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxVPageFundHouse = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbFHUpfrontTaxCalcMethod = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblFHUpfrontTaxCalcMethod = New System.Windows.Forms.Label()
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wizard.SuspendLayout()
        Me.PageBasicInformation.SuspendLayout()
        CType(Me.GrpCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCP.SuspendLayout()
        CType(Me.txtAgentRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPGSTNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDecla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgDecla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPRatingAgency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSwiftBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSwiftCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTradeAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCommunicationMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIdentifierCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageContactDetail.SuspendLayout()
        CType(Me.GrpContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContacts.SuspendLayout()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDealer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPostalCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageCash.SuspendLayout()
        CType(Me.GrpCashCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCashCP.SuspendLayout()
        CType(Me.TxtCashCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCashCPType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbIssuerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageCounterPartyType.SuspendLayout()
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSelection.SuspendLayout()
        CType(Me.RadioGrpMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpStep1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStep1.SuspendLayout()
        CType(Me.RadioGrpStep1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageDuplicate.SuspendLayout()
        CType(Me.gcDupNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcDupNew.SuspendLayout()
        CType(Me.TxtDupNewCashCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDupNewName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDupNewCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDupOrigin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcDupOrigin.SuspendLayout()
        CType(Me.TxtDupOriCashCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDupOriName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDupOriCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageFundHouse.SuspendLayout()
        CType(Me.GrpFHDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFHDetails.SuspendLayout()
        CType(Me.cmbFHCommCalcBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFHPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFHCommRatio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxVPageBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxVPageCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDuplicate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDuplicateCashCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxVPageFundHouse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFHUpfrontTaxCalcMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Wizard
        '
        Me.Wizard.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard.Appearance.PageTitle.Options.UseFont = True
        Me.Wizard.Controls.Add(Me.PageBasicInformation)
        Me.Wizard.Controls.Add(Me.CompletionWizardPage1)
        Me.Wizard.Controls.Add(Me.PageContactDetail)
        Me.Wizard.Controls.Add(Me.PageCash)
        Me.Wizard.Controls.Add(Me.PageCounterPartyType)
        Me.Wizard.Controls.Add(Me.PageDuplicate)
        Me.Wizard.Controls.Add(Me.PageFundHouse)
        Me.Wizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard.HeaderImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.Wizard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Wizard.MinimumSize = New System.Drawing.Size(117, 123)
        Me.Wizard.Name = "Wizard"
        Me.Wizard.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.PageCounterPartyType, Me.PageBasicInformation, Me.PageContactDetail, Me.PageCash, Me.PageDuplicate, Me.PageFundHouse, Me.CompletionWizardPage1})
        Me.Wizard.Size = New System.Drawing.Size(856, 580)
        Me.Wizard.UseAcceptButton = False
        '
        'PageBasicInformation
        '
        Me.PageBasicInformation.Controls.Add(Me.GrpCP)
        Me.PageBasicInformation.DescriptionText = ""
        Me.PageBasicInformation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PageBasicInformation.Name = "PageBasicInformation"
        Me.PageBasicInformation.Size = New System.Drawing.Size(816, 402)
        Me.PageBasicInformation.Text = "PageBasicInformation"
        '
        'GrpCP
        '
        Me.GrpCP.Controls.Add(Me.txtAgentRate)
        Me.GrpCP.Controls.Add(Me.lblCPGSTNo)
        Me.GrpCP.Controls.Add(Me.txtCPGSTNo)
        Me.GrpCP.Controls.Add(Me.lblCodeCheck)
        Me.GrpCP.Controls.Add(Me.lblActive)
        Me.GrpCP.Controls.Add(Me.picDecla)
        Me.GrpCP.Controls.Add(Me.RgDecla)
        Me.GrpCP.Controls.Add(Me.CmbCPRatingAgency)
        Me.GrpCP.Controls.Add(Me.lblCPRank)
        Me.GrpCP.Controls.Add(Me.CmbCPRating)
        Me.GrpCP.Controls.Add(Me.txtSwiftBankAccNo)
        Me.GrpCP.Controls.Add(Me.lblSwiftBankAccNo)
        Me.GrpCP.Controls.Add(Me.txtSwiftCode)
        Me.GrpCP.Controls.Add(Me.lblSwiftCode)
        Me.GrpCP.Controls.Add(Me.TxtTradeAccount)
        Me.GrpCP.Controls.Add(Me.lblTradeAccNo)
        Me.GrpCP.Controls.Add(Me.CmbCommunicationMethod)
        Me.GrpCP.Controls.Add(Me.lblComMethod)
        Me.GrpCP.Controls.Add(Me.CmbCPType)
        Me.GrpCP.Controls.Add(Me.CmbCPGroup)
        Me.GrpCP.Controls.Add(Me.TxtIdentifierCode)
        Me.GrpCP.Controls.Add(Me.lblBankIDCode)
        Me.GrpCP.Controls.Add(Me.lblRatingAgency)
        Me.GrpCP.Controls.Add(Me.lblCPType)
        Me.GrpCP.Controls.Add(Me.lblCPGrp)
        Me.GrpCP.Controls.Add(Me.TxtCPName)
        Me.GrpCP.Controls.Add(Me.lblCPName)
        Me.GrpCP.Controls.Add(Me.TxtCPCode)
        Me.GrpCP.Controls.Add(Me.lblCounterPartyCode)
        Me.GrpCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCP.Location = New System.Drawing.Point(0, 0)
        Me.GrpCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpCP.Name = "GrpCP"
        Me.GrpCP.Size = New System.Drawing.Size(816, 402)
        Me.GrpCP.TabIndex = 0
        Me.GrpCP.Text = "GrpCP"
        '
        'txtAgentRate
        '
        Me.txtAgentRate.Location = New System.Drawing.Point(196, 204)
        Me.txtAgentRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAgentRate.Name = "txtAgentRate"
        Me.txtAgentRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAgentRate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAgentRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAgentRate.Properties.MaskSettings.Set("isAutoComplete", False)
        Me.txtAgentRate.Properties.MaskSettings.Set("isOptimistic", False)
        Me.txtAgentRate.Size = New System.Drawing.Size(175, 22)
        Me.txtAgentRate.TabIndex = 6
        Me.txtAgentRate.Visible = False
        '
        'lblCPGSTNo
        '
        Me.lblCPGSTNo.AutoSize = True
        Me.lblCPGSTNo.Location = New System.Drawing.Point(429, 304)
        Me.lblCPGSTNo.Name = "lblCPGSTNo"
        Me.lblCPGSTNo.Size = New System.Drawing.Size(74, 16)
        Me.lblCPGSTNo.TabIndex = 1028
        Me.lblCPGSTNo.Text = "lblCPGSTNo"
        '
        'txtCPGSTNo
        '
        Me.txtCPGSTNo.Location = New System.Drawing.Point(594, 300)
        Me.txtCPGSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCPGSTNo.Name = "txtCPGSTNo"
        Me.txtCPGSTNo.Size = New System.Drawing.Size(175, 22)
        Me.txtCPGSTNo.TabIndex = 12
        '
        'lblCodeCheck
        '
        Me.lblCodeCheck.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCodeCheck.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
        Me.lblCodeCheck.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCodeCheck.Appearance.Options.UseForeColor = True
        Me.lblCodeCheck.Appearance.Options.UseImage = True
        Me.lblCodeCheck.Appearance.Options.UseImageAlign = True
        Me.lblCodeCheck.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblCodeCheck.Location = New System.Drawing.Point(378, 48)
        Me.lblCodeCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCodeCheck.Name = "lblCodeCheck"
        Me.lblCodeCheck.Size = New System.Drawing.Size(23, 16)
        Me.lblCodeCheck.TabIndex = 1026
        Me.lblCodeCheck.Text = "-"
        Me.lblCodeCheck.Visible = False
        '
        'lblActive
        '
        Me.lblActive.AutoSize = True
        Me.lblActive.Location = New System.Drawing.Point(429, 176)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Size = New System.Drawing.Size(54, 16)
        Me.lblActive.TabIndex = 62
        Me.lblActive.Text = "lblActive"
        '
        'picDecla
        '
        Me.picDecla.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDecla.EditValue = My.Resources.Resources.Fendaren_Char_Active
        Me.picDecla.Location = New System.Drawing.Point(594, 121)
        Me.picDecla.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picDecla.Name = "picDecla"
        Me.picDecla.Size = New System.Drawing.Size(175, 43)
        Me.picDecla.TabIndex = 0
        '
        'RgDecla
        '
        Me.RgDecla.Location = New System.Drawing.Point(594, 171)
        Me.RgDecla.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RgDecla.Name = "RgDecla"
        Me.RgDecla.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RgDecla.Properties.Appearance.Options.UseBackColor = True
        Me.RgDecla.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Active", "fActive"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Inactive", "fInactive")})
        Me.RgDecla.Size = New System.Drawing.Size(175, 58)
        Me.RgDecla.TabIndex = 13
        '
        'CmbCPRatingAgency
        '
        Me.CmbCPRatingAgency.Location = New System.Drawing.Point(196, 172)
        Me.CmbCPRatingAgency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCPRatingAgency.Name = "CmbCPRatingAgency"
        Me.CmbCPRatingAgency.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCPRatingAgency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPRatingAgency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbCPRatingAgency.Properties.DropDownRows = 8
        Me.CmbCPRatingAgency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPRatingAgency.Properties.HotTrackItems = False
        Me.CmbCPRatingAgency.Properties.NullText = ""
        Me.CmbCPRatingAgency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPRatingAgency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCPRatingAgency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPRatingAgency.Size = New System.Drawing.Size(175, 22)
        Me.CmbCPRatingAgency.TabIndex = 5
        '
        'lblCPRank
        '
        Me.lblCPRank.AutoSize = True
        Me.lblCPRank.Location = New System.Drawing.Point(47, 208)
        Me.lblCPRank.Name = "lblCPRank"
        Me.lblCPRank.Size = New System.Drawing.Size(63, 16)
        Me.lblCPRank.TabIndex = 61
        Me.lblCPRank.Text = "lblCPRank"
        '
        'CmbCPRating
        '
        Me.CmbCPRating.Location = New System.Drawing.Point(196, 204)
        Me.CmbCPRating.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCPRating.Name = "CmbCPRating"
        Me.CmbCPRating.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCPRating.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPRating.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbCPRating.Properties.DropDownRows = 8
        Me.CmbCPRating.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPRating.Properties.HotTrackItems = False
        Me.CmbCPRating.Properties.NullText = ""
        Me.CmbCPRating.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPRating.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCPRating.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPRating.Size = New System.Drawing.Size(175, 22)
        Me.CmbCPRating.TabIndex = 6
        '
        'txtSwiftBankAccNo
        '
        Me.txtSwiftBankAccNo.Location = New System.Drawing.Point(594, 268)
        Me.txtSwiftBankAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSwiftBankAccNo.Name = "txtSwiftBankAccNo"
        Me.txtSwiftBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSwiftBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSwiftBankAccNo.Size = New System.Drawing.Size(175, 22)
        Me.txtSwiftBankAccNo.TabIndex = 11
        '
        'lblSwiftBankAccNo
        '
        Me.lblSwiftBankAccNo.AutoSize = True
        Me.lblSwiftBankAccNo.Location = New System.Drawing.Point(429, 272)
        Me.lblSwiftBankAccNo.Name = "lblSwiftBankAccNo"
        Me.lblSwiftBankAccNo.Size = New System.Drawing.Size(111, 16)
        Me.lblSwiftBankAccNo.TabIndex = 44
        Me.lblSwiftBankAccNo.Text = "lblSwiftBankAccNo"
        '
        'txtSwiftCode
        '
        Me.txtSwiftCode.Location = New System.Drawing.Point(594, 236)
        Me.txtSwiftCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSwiftCode.Name = "txtSwiftCode"
        Me.txtSwiftCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSwiftCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtSwiftCode.Size = New System.Drawing.Size(175, 22)
        Me.txtSwiftCode.TabIndex = 10
        '
        'lblSwiftCode
        '
        Me.lblSwiftCode.AutoSize = True
        Me.lblSwiftCode.Location = New System.Drawing.Point(429, 240)
        Me.lblSwiftCode.Name = "lblSwiftCode"
        Me.lblSwiftCode.Size = New System.Drawing.Size(78, 16)
        Me.lblSwiftCode.TabIndex = 42
        Me.lblSwiftCode.Text = "lblSwiftCode"
        '
        'TxtTradeAccount
        '
        Me.TxtTradeAccount.Location = New System.Drawing.Point(196, 300)
        Me.TxtTradeAccount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTradeAccount.Name = "TxtTradeAccount"
        Me.TxtTradeAccount.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTradeAccount.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTradeAccount.Size = New System.Drawing.Size(175, 22)
        Me.TxtTradeAccount.TabIndex = 9
        '
        'lblTradeAccNo
        '
        Me.lblTradeAccNo.AutoSize = True
        Me.lblTradeAccNo.Location = New System.Drawing.Point(47, 304)
        Me.lblTradeAccNo.Name = "lblTradeAccNo"
        Me.lblTradeAccNo.Size = New System.Drawing.Size(89, 16)
        Me.lblTradeAccNo.TabIndex = 40
        Me.lblTradeAccNo.Text = "lblTradeAccNo"
        '
        'CmbCommunicationMethod
        '
        Me.CmbCommunicationMethod.Location = New System.Drawing.Point(196, 268)
        Me.CmbCommunicationMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCommunicationMethod.Name = "CmbCommunicationMethod"
        Me.CmbCommunicationMethod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCommunicationMethod.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCommunicationMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCommunicationMethod.Properties.Items.AddRange(New Object() {"Manual", "CTM", "PHM", "CTM - LIVE ORDERING"})
        Me.CmbCommunicationMethod.Size = New System.Drawing.Size(175, 22)
        Me.CmbCommunicationMethod.TabIndex = 8
        '
        'lblComMethod
        '
        Me.lblComMethod.AutoSize = True
        Me.lblComMethod.Location = New System.Drawing.Point(47, 272)
        Me.lblComMethod.Name = "lblComMethod"
        Me.lblComMethod.Size = New System.Drawing.Size(88, 16)
        Me.lblComMethod.TabIndex = 39
        Me.lblComMethod.Text = "lblComMethod"
        '
        'CmbCPType
        '
        Me.CmbCPType.Location = New System.Drawing.Point(196, 108)
        Me.CmbCPType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCPType.Name = "CmbCPType"
        Me.CmbCPType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCPType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPType.Properties.DropDownRows = 8
        Me.CmbCPType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPType.Properties.HotTrackItems = False
        Me.CmbCPType.Properties.NullText = ""
        Me.CmbCPType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCPType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPType.Size = New System.Drawing.Size(175, 22)
        Me.CmbCPType.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxVPageBasic.SetValidationRule(Me.CmbCPType, ConditionValidationRule1)
        '
        'CmbCPGroup
        '
        Me.CmbCPGroup.Location = New System.Drawing.Point(196, 140)
        Me.CmbCPGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCPGroup.Name = "CmbCPGroup"
        Me.CmbCPGroup.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCPGroup.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbCPGroup.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CmbCPGroup.Properties.DropDownRows = 8
        Me.CmbCPGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPGroup.Properties.HotTrackItems = False
        Me.CmbCPGroup.Properties.NullText = ""
        Me.CmbCPGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCPGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPGroup.Size = New System.Drawing.Size(175, 22)
        Me.CmbCPGroup.TabIndex = 4
        '
        'TxtIdentifierCode
        '
        Me.TxtIdentifierCode.Location = New System.Drawing.Point(196, 236)
        Me.TxtIdentifierCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIdentifierCode.Name = "TxtIdentifierCode"
        Me.TxtIdentifierCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtIdentifierCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtIdentifierCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtIdentifierCode.TabIndex = 7
        '
        'lblBankIDCode
        '
        Me.lblBankIDCode.AutoSize = True
        Me.lblBankIDCode.Location = New System.Drawing.Point(47, 240)
        Me.lblBankIDCode.Name = "lblBankIDCode"
        Me.lblBankIDCode.Size = New System.Drawing.Size(88, 16)
        Me.lblBankIDCode.TabIndex = 0
        Me.lblBankIDCode.Text = "lblBankIDCode"
        '
        'lblRatingAgency
        '
        Me.lblRatingAgency.AutoSize = True
        Me.lblRatingAgency.Location = New System.Drawing.Point(47, 176)
        Me.lblRatingAgency.Name = "lblRatingAgency"
        Me.lblRatingAgency.Size = New System.Drawing.Size(97, 16)
        Me.lblRatingAgency.TabIndex = 0
        Me.lblRatingAgency.Text = "lblRatingAgency"
        '
        'lblCPType
        '
        Me.lblCPType.AutoSize = True
        Me.lblCPType.Location = New System.Drawing.Point(47, 112)
        Me.lblCPType.Name = "lblCPType"
        Me.lblCPType.Size = New System.Drawing.Size(63, 16)
        Me.lblCPType.TabIndex = 0
        Me.lblCPType.Text = "lblCPType"
        '
        'lblCPGrp
        '
        Me.lblCPGrp.AutoSize = True
        Me.lblCPGrp.Location = New System.Drawing.Point(47, 144)
        Me.lblCPGrp.Name = "lblCPGrp"
        Me.lblCPGrp.Size = New System.Drawing.Size(55, 16)
        Me.lblCPGrp.TabIndex = 0
        Me.lblCPGrp.Text = "lblCPGrp"
        '
        'TxtCPName
        '
        Me.TxtCPName.Location = New System.Drawing.Point(196, 76)
        Me.TxtCPName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCPName.Name = "TxtCPName"
        Me.TxtCPName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCPName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCPName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCPName.Size = New System.Drawing.Size(350, 22)
        Me.TxtCPName.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "You should enter Counter Party Name."
        ConditionValidationRule2.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        ConditionValidationRule2.Value1 = ""
        Me.DxVPageBasic.SetValidationRule(Me.TxtCPName, ConditionValidationRule2)
        '
        'lblCPName
        '
        Me.lblCPName.AutoSize = True
        Me.lblCPName.Location = New System.Drawing.Point(47, 80)
        Me.lblCPName.Name = "lblCPName"
        Me.lblCPName.Size = New System.Drawing.Size(68, 16)
        Me.lblCPName.TabIndex = 0
        Me.lblCPName.Text = "lblCPName"
        '
        'TxtCPCode
        '
        Me.TxtCPCode.Location = New System.Drawing.Point(196, 44)
        Me.TxtCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCPCode.Name = "TxtCPCode"
        Me.TxtCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCPCode.Properties.MaxLength = 20
        Me.TxtCPCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtCPCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "You should enter the Counter Party Code"
        ConditionValidationRule3.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        ConditionValidationRule3.Value1 = ""
        Me.DxVPageBasic.SetValidationRule(Me.TxtCPCode, ConditionValidationRule3)
        '
        'lblCounterPartyCode
        '
        Me.lblCounterPartyCode.AutoSize = True
        Me.lblCounterPartyCode.Location = New System.Drawing.Point(47, 48)
        Me.lblCounterPartyCode.Name = "lblCounterPartyCode"
        Me.lblCounterPartyCode.Size = New System.Drawing.Size(123, 16)
        Me.lblCounterPartyCode.TabIndex = 0
        Me.lblCounterPartyCode.Text = "lblCounterPartyCode"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = "strYou have successfully completed the Counter Party Wizard"
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "strTo save the changes, click Finish"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(631, 416)
        Me.CompletionWizardPage1.Text = "strCompleting the wizard"
        '
        'PageContactDetail
        '
        Me.PageContactDetail.Controls.Add(Me.GrpContacts)
        Me.PageContactDetail.DescriptionText = ""
        Me.PageContactDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PageContactDetail.Name = "PageContactDetail"
        Me.PageContactDetail.Size = New System.Drawing.Size(816, 402)
        Me.PageContactDetail.Text = "PageContactDetail"
        '
        'GrpContacts
        '
        Me.GrpContacts.Controls.Add(Me.TxtAddress)
        Me.GrpContacts.Controls.Add(Me.lblDealer)
        Me.GrpContacts.Controls.Add(Me.lblBankAcc)
        Me.GrpContacts.Controls.Add(Me.txtDealer)
        Me.GrpContacts.Controls.Add(Me.txtBankAdd)
        Me.GrpContacts.Controls.Add(Me.txtBankAcc)
        Me.GrpContacts.Controls.Add(Me.lblBankAddress)
        Me.GrpContacts.Controls.Add(Me.lblBank)
        Me.GrpContacts.Controls.Add(Me.txtBankName)
        Me.GrpContacts.Controls.Add(Me.CmbCity)
        Me.GrpContacts.Controls.Add(Me.CmbState)
        Me.GrpContacts.Controls.Add(Me.CmbCountry)
        Me.GrpContacts.Controls.Add(Me.TxtWebsite)
        Me.GrpContacts.Controls.Add(Me.lblWebsite)
        Me.GrpContacts.Controls.Add(Me.TxtEmail)
        Me.GrpContacts.Controls.Add(Me.lblEmail)
        Me.GrpContacts.Controls.Add(Me.TxtFax)
        Me.GrpContacts.Controls.Add(Me.lblFax)
        Me.GrpContacts.Controls.Add(Me.TxtTel)
        Me.GrpContacts.Controls.Add(Me.lblTel)
        Me.GrpContacts.Controls.Add(Me.TxtPostalCode)
        Me.GrpContacts.Controls.Add(Me.lblPostalCode)
        Me.GrpContacts.Controls.Add(Me.lblCity)
        Me.GrpContacts.Controls.Add(Me.lblState)
        Me.GrpContacts.Controls.Add(Me.lblCountry)
        Me.GrpContacts.Controls.Add(Me.lblAddress)
        Me.GrpContacts.Controls.Add(Me.TxtContactPerson)
        Me.GrpContacts.Controls.Add(Me.lblContactPerson)
        Me.GrpContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContacts.Location = New System.Drawing.Point(0, 0)
        Me.GrpContacts.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpContacts.Name = "GrpContacts"
        Me.GrpContacts.Size = New System.Drawing.Size(816, 402)
        Me.GrpContacts.TabIndex = 0
        Me.GrpContacts.Text = "GrpContacts"
        '
        'TxtAddress
        '
        Me.TxtAddress.Location = New System.Drawing.Point(191, 84)
        Me.TxtAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Properties.MaxLength = 150
        Me.TxtAddress.Size = New System.Drawing.Size(523, 73)
        Me.TxtAddress.TabIndex = 1
        '
        'lblDealer
        '
        Me.lblDealer.AutoSize = True
        Me.lblDealer.Location = New System.Drawing.Point(406, 263)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(57, 16)
        Me.lblDealer.TabIndex = 17
        Me.lblDealer.Text = "lblDealer"
        '
        'lblBankAcc
        '
        Me.lblBankAcc.AutoSize = True
        Me.lblBankAcc.Location = New System.Drawing.Point(406, 199)
        Me.lblBankAcc.Name = "lblBankAcc"
        Me.lblBankAcc.Size = New System.Drawing.Size(67, 16)
        Me.lblBankAcc.TabIndex = 16
        Me.lblBankAcc.Text = "lblBankAcc"
        '
        'txtDealer
        '
        Me.txtDealer.Location = New System.Drawing.Point(539, 260)
        Me.txtDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDealer.Name = "txtDealer"
        Me.txtDealer.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDealer.Properties.Appearance.Options.UseBackColor = True
        Me.txtDealer.Size = New System.Drawing.Size(175, 22)
        Me.txtDealer.TabIndex = 11
        '
        'txtBankAdd
        '
        Me.txtBankAdd.Location = New System.Drawing.Point(539, 228)
        Me.txtBankAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBankAdd.Name = "txtBankAdd"
        Me.txtBankAdd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBankAdd.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAdd.Size = New System.Drawing.Size(175, 22)
        Me.txtBankAdd.TabIndex = 10
        '
        'txtBankAcc
        '
        Me.txtBankAcc.Location = New System.Drawing.Point(539, 196)
        Me.txtBankAcc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBankAcc.Name = "txtBankAcc"
        Me.txtBankAcc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBankAcc.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAcc.Size = New System.Drawing.Size(175, 22)
        Me.txtBankAcc.TabIndex = 9
        '
        'lblBankAddress
        '
        Me.lblBankAddress.AutoSize = True
        Me.lblBankAddress.Location = New System.Drawing.Point(406, 231)
        Me.lblBankAddress.Name = "lblBankAddress"
        Me.lblBankAddress.Size = New System.Drawing.Size(93, 16)
        Me.lblBankAddress.TabIndex = 12
        Me.lblBankAddress.Text = "lblBankAddress"
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Location = New System.Drawing.Point(406, 167)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(47, 16)
        Me.lblBank.TabIndex = 11
        Me.lblBank.Text = "lblBank"
        '
        'txtBankName
        '
        Me.txtBankName.Location = New System.Drawing.Point(539, 164)
        Me.txtBankName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBankName.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankName.Size = New System.Drawing.Size(175, 22)
        Me.txtBankName.TabIndex = 8
        '
        'CmbCity
        '
        Me.CmbCity.Location = New System.Drawing.Point(192, 228)
        Me.CmbCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbCity.Properties.DropDownRows = 8
        Me.CmbCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCity.Properties.HotTrackItems = False
        Me.CmbCity.Properties.NullText = ""
        Me.CmbCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCity.Size = New System.Drawing.Size(175, 22)
        Me.CmbCity.TabIndex = 4
        '
        'CmbState
        '
        Me.CmbState.Location = New System.Drawing.Point(192, 196)
        Me.CmbState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbState.Properties.DropDownRows = 8
        Me.CmbState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbState.Properties.HotTrackItems = False
        Me.CmbState.Properties.NullText = ""
        Me.CmbState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbState.Size = New System.Drawing.Size(175, 22)
        Me.CmbState.TabIndex = 3
        '
        'CmbCountry
        '
        Me.CmbCountry.Location = New System.Drawing.Point(192, 164)
        Me.CmbCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbCountry.Properties.DropDownRows = 8
        Me.CmbCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountry.Properties.HotTrackItems = False
        Me.CmbCountry.Properties.NullText = ""
        Me.CmbCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountry.Size = New System.Drawing.Size(175, 22)
        Me.CmbCountry.TabIndex = 2
        '
        'TxtWebsite
        '
        Me.TxtWebsite.Location = New System.Drawing.Point(539, 324)
        Me.TxtWebsite.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWebsite.Name = "TxtWebsite"
        Me.TxtWebsite.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtWebsite.Properties.Appearance.Options.UseBackColor = True
        Me.TxtWebsite.Size = New System.Drawing.Size(175, 22)
        Me.TxtWebsite.TabIndex = 13
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.Location = New System.Drawing.Point(406, 327)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(66, 16)
        Me.lblWebsite.TabIndex = 2
        Me.lblWebsite.Text = "lblWebsite"
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(192, 324)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmail.Size = New System.Drawing.Size(175, 22)
        Me.TxtEmail.TabIndex = 7
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(79, 327)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(51, 16)
        Me.lblEmail.TabIndex = 2
        Me.lblEmail.Text = "lblEmail"
        '
        'TxtFax
        '
        Me.TxtFax.Location = New System.Drawing.Point(539, 292)
        Me.TxtFax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtFax.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFax.Size = New System.Drawing.Size(175, 22)
        Me.TxtFax.TabIndex = 12
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(406, 295)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(40, 16)
        Me.lblFax.TabIndex = 2
        Me.lblFax.Text = "lblFax"
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(192, 292)
        Me.TxtTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTel.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTel.Size = New System.Drawing.Size(175, 22)
        Me.TxtTel.TabIndex = 6
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(79, 295)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(38, 16)
        Me.lblTel.TabIndex = 2
        Me.lblTel.Text = "lblTel"
        '
        'TxtPostalCode
        '
        Me.TxtPostalCode.Location = New System.Drawing.Point(192, 260)
        Me.TxtPostalCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPostalCode.Name = "TxtPostalCode"
        Me.TxtPostalCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtPostalCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPostalCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtPostalCode.TabIndex = 5
        '
        'lblPostalCode
        '
        Me.lblPostalCode.AutoSize = True
        Me.lblPostalCode.Location = New System.Drawing.Point(79, 263)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Size = New System.Drawing.Size(83, 16)
        Me.lblPostalCode.TabIndex = 2
        Me.lblPostalCode.Text = "lblPostalCode"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(79, 231)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(41, 16)
        Me.lblCity.TabIndex = 2
        Me.lblCity.Text = "lblCity"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(79, 199)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(50, 16)
        Me.lblState.TabIndex = 2
        Me.lblState.Text = "lblState"
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Location = New System.Drawing.Point(79, 167)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(64, 16)
        Me.lblCountry.TabIndex = 2
        Me.lblCountry.Text = "lblCountry"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(78, 87)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(66, 16)
        Me.lblAddress.TabIndex = 2
        Me.lblAddress.Text = "lblAddress"
        '
        'TxtContactPerson
        '
        Me.TxtContactPerson.Location = New System.Drawing.Point(191, 52)
        Me.TxtContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtContactPerson.Name = "TxtContactPerson"
        Me.TxtContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.TxtContactPerson.Size = New System.Drawing.Size(292, 22)
        Me.TxtContactPerson.TabIndex = 0
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Location = New System.Drawing.Point(78, 55)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(102, 16)
        Me.lblContactPerson.TabIndex = 2
        Me.lblContactPerson.Text = "lblContactPerson"
        '
        'PageCash
        '
        Me.PageCash.Controls.Add(Me.GrpCashCP)
        Me.PageCash.DescriptionText = ""
        Me.PageCash.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PageCash.Name = "PageCash"
        Me.PageCash.Size = New System.Drawing.Size(816, 402)
        Me.PageCash.Text = "PageCash"
        '
        'GrpCashCP
        '
        Me.GrpCashCP.Controls.Add(Me.TxtCashCP)
        Me.GrpCashCP.Controls.Add(Me.lblCashCPType)
        Me.GrpCashCP.Controls.Add(Me.CmbCashCPType)
        Me.GrpCashCP.Controls.Add(Me.CmbIssuerCode)
        Me.GrpCashCP.Controls.Add(Me.CmbRating)
        Me.GrpCashCP.Controls.Add(Me.lblIssuerCode)
        Me.GrpCashCP.Controls.Add(Me.lblRating)
        Me.GrpCashCP.Controls.Add(Me.lblCashCP)
        Me.GrpCashCP.Controls.Add(Me.TxtBankAccNo)
        Me.GrpCashCP.Controls.Add(Me.lblBankNegaraAccNo)
        Me.GrpCashCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCashCP.Location = New System.Drawing.Point(0, 0)
        Me.GrpCashCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpCashCP.Name = "GrpCashCP"
        Me.GrpCashCP.Size = New System.Drawing.Size(816, 402)
        Me.GrpCashCP.TabIndex = 1
        Me.GrpCashCP.Text = "GrpCashCP"
        '
        'TxtCashCP
        '
        Me.TxtCashCP.Location = New System.Drawing.Point(379, 59)
        Me.TxtCashCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCashCP.Name = "TxtCashCP"
        Me.TxtCashCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCashCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCashCP.Size = New System.Drawing.Size(233, 22)
        Me.TxtCashCP.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "You should enter the Bank Account No"
        ConditionValidationRule4.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DxVPageCash.SetValidationRule(Me.TxtCashCP, ConditionValidationRule4)
        '
        'lblCashCPType
        '
        Me.lblCashCPType.AutoSize = True
        Me.lblCashCPType.Location = New System.Drawing.Point(201, 95)
        Me.lblCashCPType.Name = "lblCashCPType"
        Me.lblCashCPType.Size = New System.Drawing.Size(91, 16)
        Me.lblCashCPType.TabIndex = 8
        Me.lblCashCPType.Text = "lblCashCPType"
        '
        'CmbCashCPType
        '
        Me.CmbCashCPType.Location = New System.Drawing.Point(379, 91)
        Me.CmbCashCPType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCashCPType.Name = "CmbCashCPType"
        Me.CmbCashCPType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCashCPType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCashCPType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCashCPType.Properties.DropDownRows = 8
        Me.CmbCashCPType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCashCPType.Properties.HotTrackItems = False
        Me.CmbCashCPType.Properties.NullText = ""
        Me.CmbCashCPType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCashCPType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCashCPType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCashCPType.Size = New System.Drawing.Size(233, 22)
        Me.CmbCashCPType.TabIndex = 1
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DxVPageCash.SetValidationRule(Me.CmbCashCPType, ConditionValidationRule6)
        '
        'CmbIssuerCode
        '
        Me.CmbIssuerCode.Location = New System.Drawing.Point(379, 155)
        Me.CmbIssuerCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbIssuerCode.Name = "CmbIssuerCode"
        Me.CmbIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIssuerCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbIssuerCode.Properties.DropDownRows = 8
        Me.CmbIssuerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbIssuerCode.Properties.HotTrackItems = False
        Me.CmbIssuerCode.Properties.NullText = ""
        Me.CmbIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIssuerCode.Size = New System.Drawing.Size(233, 22)
        Me.CmbIssuerCode.TabIndex = 3
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.DxVPageCash.SetValidationRule(Me.CmbIssuerCode, ConditionValidationRule13)
        '
        'CmbRating
        '
        Me.CmbRating.Location = New System.Drawing.Point(379, 123)
        Me.CmbRating.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbRating.Name = "CmbRating"
        Me.CmbRating.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRating.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRating.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRating.Properties.Items.AddRange(New Object() {"1", "2", "3"})
        Me.CmbRating.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbRating.Size = New System.Drawing.Size(233, 22)
        Me.CmbRating.TabIndex = 2
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.DxVPageCash.SetValidationRule(Me.CmbRating, ConditionValidationRule14)
        '
        'lblIssuerCode
        '
        Me.lblIssuerCode.AutoSize = True
        Me.lblIssuerCode.Location = New System.Drawing.Point(201, 159)
        Me.lblIssuerCode.Name = "lblIssuerCode"
        Me.lblIssuerCode.Size = New System.Drawing.Size(84, 16)
        Me.lblIssuerCode.TabIndex = 6
        Me.lblIssuerCode.Text = "lblIssuerCode"
        '
        'lblRating
        '
        Me.lblRating.AutoSize = True
        Me.lblRating.Location = New System.Drawing.Point(201, 127)
        Me.lblRating.Name = "lblRating"
        Me.lblRating.Size = New System.Drawing.Size(56, 16)
        Me.lblRating.TabIndex = 6
        Me.lblRating.Text = "lblRating"
        '
        'lblCashCP
        '
        Me.lblCashCP.AutoSize = True
        Me.lblCashCP.Location = New System.Drawing.Point(201, 63)
        Me.lblCashCP.Name = "lblCashCP"
        Me.lblCashCP.Size = New System.Drawing.Size(63, 16)
        Me.lblCashCP.TabIndex = 6
        Me.lblCashCP.Text = "lblCashCP"
        '
        'TxtBankAccNo
        '
        Me.TxtBankAccNo.Location = New System.Drawing.Point(379, 187)
        Me.TxtBankAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBankAccNo.Name = "TxtBankAccNo"
        Me.TxtBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtBankAccNo.Size = New System.Drawing.Size(233, 22)
        Me.TxtBankAccNo.TabIndex = 4
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "You should enter the Bank Account No"
        ConditionValidationRule15.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DxVPageCash.SetValidationRule(Me.TxtBankAccNo, ConditionValidationRule15)
        '
        'lblBankNegaraAccNo
        '
        Me.lblBankNegaraAccNo.AutoSize = True
        Me.lblBankNegaraAccNo.Location = New System.Drawing.Point(201, 191)
        Me.lblBankNegaraAccNo.Name = "lblBankNegaraAccNo"
        Me.lblBankNegaraAccNo.Size = New System.Drawing.Size(123, 16)
        Me.lblBankNegaraAccNo.TabIndex = 5
        Me.lblBankNegaraAccNo.Text = "lblBankNegaraAccNo"
        '
        'PageCounterPartyType
        '
        Me.PageCounterPartyType.Controls.Add(Me.GrpSelection)
        Me.PageCounterPartyType.Controls.Add(Me.GrpStep1)
        Me.PageCounterPartyType.DescriptionText = ""
        Me.PageCounterPartyType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PageCounterPartyType.Name = "PageCounterPartyType"
        Me.PageCounterPartyType.Size = New System.Drawing.Size(816, 402)
        Me.PageCounterPartyType.Text = "CounterPartyTypeText"
        '
        'GrpSelection
        '
        Me.GrpSelection.Controls.Add(Me.RadioGrpMode)
        Me.GrpSelection.Controls.Add(Me.CmbCPCode)
        Me.GrpSelection.Controls.Add(Me.LblCPCode)
        Me.GrpSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpSelection.Location = New System.Drawing.Point(262, 0)
        Me.GrpSelection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpSelection.Name = "GrpSelection"
        Me.GrpSelection.Size = New System.Drawing.Size(554, 402)
        Me.GrpSelection.TabIndex = 6
        Me.GrpSelection.Text = "GrpSelection"
        '
        'RadioGrpMode
        '
        Me.RadioGrpMode.Location = New System.Drawing.Point(27, 38)
        Me.RadioGrpMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioGrpMode.Name = "RadioGrpMode"
        Me.RadioGrpMode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpMode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpMode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGrpMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "New"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Edit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Duplicate")})
        Me.RadioGrpMode.Size = New System.Drawing.Size(434, 46)
        Me.RadioGrpMode.TabIndex = 2
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(31, 127)
        Me.CmbCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(233, 22)
        Me.CmbCPCode.TabIndex = 3
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpType.SetValidationRule(Me.CmbCPCode, ConditionValidationRule16)
        Me.CmbCPCode.Visible = False
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(31, 103)
        Me.LblCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(60, 16)
        Me.LblCPCode.TabIndex = 9
        Me.LblCPCode.Text = "LblCPCode"
        Me.LblCPCode.Visible = False
        '
        'GrpStep1
        '
        Me.GrpStep1.Controls.Add(Me.RadioGrpStep1)
        Me.GrpStep1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpStep1.Location = New System.Drawing.Point(0, 0)
        Me.GrpStep1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpStep1.Name = "GrpStep1"
        Me.GrpStep1.Size = New System.Drawing.Size(262, 402)
        Me.GrpStep1.TabIndex = 7
        Me.GrpStep1.Text = "GrpStep1"
        '
        'RadioGrpStep1
        '
        Me.RadioGrpStep1.Location = New System.Drawing.Point(26, 38)
        Me.RadioGrpStep1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioGrpStep1.Name = "RadioGrpStep1"
        Me.RadioGrpStep1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpStep1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpStep1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGrpStep1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Broker"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Financial Institution"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Broker | Financial Institution"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Custodian | Trustee"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Central Lending Agency"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Fund House"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "All")})
        Me.RadioGrpStep1.Size = New System.Drawing.Size(196, 286)
        Me.RadioGrpStep1.TabIndex = 1
        '
        'PageDuplicate
        '
        Me.PageDuplicate.Controls.Add(Me.gcDupNew)
        Me.PageDuplicate.Controls.Add(Me.gcDupOrigin)
        Me.PageDuplicate.DescriptionText = ""
        Me.PageDuplicate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PageDuplicate.Name = "PageDuplicate"
        Me.PageDuplicate.Size = New System.Drawing.Size(816, 402)
        Me.PageDuplicate.Text = "PageDuplicate"
        '
        'gcDupNew
        '
        Me.gcDupNew.Controls.Add(Me.lblDupNewCodeStatus)
        Me.gcDupNew.Controls.Add(Me.TxtDupNewCashCP)
        Me.gcDupNew.Controls.Add(Me.TxtDupNewName)
        Me.gcDupNew.Controls.Add(Me.TxtDupNewCode)
        Me.gcDupNew.Controls.Add(Me.LblDupNewCode)
        Me.gcDupNew.Controls.Add(Me.LblDupNewCashCP)
        Me.gcDupNew.Controls.Add(Me.LblDupNewName)
        Me.gcDupNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDupNew.Location = New System.Drawing.Point(404, 0)
        Me.gcDupNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDupNew.Name = "gcDupNew"
        Me.gcDupNew.Size = New System.Drawing.Size(412, 402)
        Me.gcDupNew.TabIndex = 3
        Me.gcDupNew.Text = "gcDupTarget"
        '
        'lblDupNewCodeStatus
        '
        Me.lblDupNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
        Me.lblDupNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDupNewCodeStatus.Appearance.Options.UseForeColor = True
        Me.lblDupNewCodeStatus.Appearance.Options.UseImage = True
        Me.lblDupNewCodeStatus.Appearance.Options.UseImageAlign = True
        Me.lblDupNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblDupNewCodeStatus.Location = New System.Drawing.Point(163, 90)
        Me.lblDupNewCodeStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDupNewCodeStatus.Name = "lblDupNewCodeStatus"
        Me.lblDupNewCodeStatus.Size = New System.Drawing.Size(23, 16)
        Me.lblDupNewCodeStatus.TabIndex = 1025
        Me.lblDupNewCodeStatus.Text = "-"
        Me.lblDupNewCodeStatus.Visible = False
        '
        'TxtDupNewCashCP
        '
        Me.TxtDupNewCashCP.Location = New System.Drawing.Point(163, 149)
        Me.TxtDupNewCashCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupNewCashCP.Name = "TxtDupNewCashCP"
        Me.TxtDupNewCashCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDupNewCashCP.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDupNewCashCP.Properties.MaxLength = 15
        Me.TxtDupNewCashCP.Size = New System.Drawing.Size(175, 22)
        Me.TxtDupNewCashCP.TabIndex = 2
        '
        'TxtDupNewName
        '
        Me.TxtDupNewName.Location = New System.Drawing.Point(163, 117)
        Me.TxtDupNewName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupNewName.Name = "TxtDupNewName"
        Me.TxtDupNewName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDupNewName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDupNewName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDupNewName.Size = New System.Drawing.Size(233, 22)
        Me.TxtDupNewName.TabIndex = 1
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpDuplicate.SetValidationRule(Me.TxtDupNewName, ConditionValidationRule17)
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpDuplicateCashCP.SetValidationRule(Me.TxtDupNewName, ConditionValidationRule18)
        '
        'TxtDupNewCode
        '
        Me.TxtDupNewCode.Location = New System.Drawing.Point(163, 58)
        Me.TxtDupNewCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupNewCode.Name = "TxtDupNewCode"
        Me.TxtDupNewCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDupNewCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDupNewCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtDupNewCode.TabIndex = 0
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpDuplicate.SetValidationRule(Me.TxtDupNewCode, ConditionValidationRule19)
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpDuplicateCashCP.SetValidationRule(Me.TxtDupNewCode, ConditionValidationRule20)
        '
        'LblDupNewCode
        '
        Me.LblDupNewCode.Location = New System.Drawing.Point(16, 62)
        Me.LblDupNewCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupNewCode.Name = "LblDupNewCode"
        Me.LblDupNewCode.Size = New System.Drawing.Size(92, 16)
        Me.LblDupNewCode.TabIndex = 1024
        Me.LblDupNewCode.Text = "LblDupNewCode"
        '
        'LblDupNewCashCP
        '
        Me.LblDupNewCashCP.Location = New System.Drawing.Point(16, 153)
        Me.LblDupNewCashCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupNewCashCP.Name = "LblDupNewCashCP"
        Me.LblDupNewCashCP.Size = New System.Drawing.Size(106, 16)
        Me.LblDupNewCashCP.TabIndex = 1023
        Me.LblDupNewCashCP.Text = "LblDupNewCashCP"
        '
        'LblDupNewName
        '
        Me.LblDupNewName.Location = New System.Drawing.Point(16, 121)
        Me.LblDupNewName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupNewName.Name = "LblDupNewName"
        Me.LblDupNewName.Size = New System.Drawing.Size(96, 16)
        Me.LblDupNewName.TabIndex = 1022
        Me.LblDupNewName.Text = "LblDupNewName"
        '
        'gcDupOrigin
        '
        Me.gcDupOrigin.Controls.Add(Me.TxtDupOriCashCP)
        Me.gcDupOrigin.Controls.Add(Me.TxtDupOriName)
        Me.gcDupOrigin.Controls.Add(Me.TxtDupOriCode)
        Me.gcDupOrigin.Controls.Add(Me.LblDupOriCode)
        Me.gcDupOrigin.Controls.Add(Me.LblDupOriCashCP)
        Me.gcDupOrigin.Controls.Add(Me.LblDupOriName)
        Me.gcDupOrigin.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcDupOrigin.Location = New System.Drawing.Point(0, 0)
        Me.gcDupOrigin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDupOrigin.Name = "gcDupOrigin"
        Me.gcDupOrigin.Size = New System.Drawing.Size(404, 402)
        Me.gcDupOrigin.TabIndex = 2
        Me.gcDupOrigin.Text = "gcDupOrigin"
        '
        'TxtDupOriCashCP
        '
        Me.TxtDupOriCashCP.Location = New System.Drawing.Point(150, 149)
        Me.TxtDupOriCashCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupOriCashCP.Name = "TxtDupOriCashCP"
        Me.TxtDupOriCashCP.Properties.ReadOnly = True
        Me.TxtDupOriCashCP.Size = New System.Drawing.Size(175, 22)
        Me.TxtDupOriCashCP.TabIndex = 1027
        '
        'TxtDupOriName
        '
        Me.TxtDupOriName.Location = New System.Drawing.Point(150, 117)
        Me.TxtDupOriName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupOriName.Name = "TxtDupOriName"
        Me.TxtDupOriName.Properties.ReadOnly = True
        Me.TxtDupOriName.Size = New System.Drawing.Size(233, 22)
        Me.TxtDupOriName.TabIndex = 1026
        '
        'TxtDupOriCode
        '
        Me.TxtDupOriCode.Location = New System.Drawing.Point(150, 58)
        Me.TxtDupOriCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupOriCode.Name = "TxtDupOriCode"
        Me.TxtDupOriCode.Properties.ReadOnly = True
        Me.TxtDupOriCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtDupOriCode.TabIndex = 1025
        '
        'LblDupOriCode
        '
        Me.LblDupOriCode.Location = New System.Drawing.Point(16, 62)
        Me.LblDupOriCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupOriCode.Name = "LblDupOriCode"
        Me.LblDupOriCode.Size = New System.Drawing.Size(84, 16)
        Me.LblDupOriCode.TabIndex = 1024
        Me.LblDupOriCode.Text = "LblDupOriCode"
        '
        'LblDupOriCashCP
        '
        Me.LblDupOriCashCP.Location = New System.Drawing.Point(16, 153)
        Me.LblDupOriCashCP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupOriCashCP.Name = "LblDupOriCashCP"
        Me.LblDupOriCashCP.Size = New System.Drawing.Size(98, 16)
        Me.LblDupOriCashCP.TabIndex = 1023
        Me.LblDupOriCashCP.Text = "LblDupOriCashCP"
        '
        'LblDupOriName
        '
        Me.LblDupOriName.Location = New System.Drawing.Point(16, 121)
        Me.LblDupOriName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupOriName.Name = "LblDupOriName"
        Me.LblDupOriName.Size = New System.Drawing.Size(88, 16)
        Me.LblDupOriName.TabIndex = 1022
        Me.LblDupOriName.Text = "LblDupOriName"
        '
        'PageFundHouse
        '
        Me.PageFundHouse.Controls.Add(Me.GrpFHDetails)
        Me.PageFundHouse.DescriptionText = ""
        Me.PageFundHouse.Name = "PageFundHouse"
        Me.PageFundHouse.Size = New System.Drawing.Size(816, 402)
        Me.PageFundHouse.Text = "PageFundHouse"
        '
        'GrpFHDetails
        '
        Me.GrpFHDetails.Controls.Add(Me.lblFHUpfrontTaxCalcMethod)
        Me.GrpFHDetails.Controls.Add(Me.cmbFHUpfrontTaxCalcMethod)
        Me.GrpFHDetails.Controls.Add(Me.cmbFHCommCalcBasis)
        Me.GrpFHDetails.Controls.Add(Me.lblFHCommCalcBasis)
        Me.GrpFHDetails.Controls.Add(Me.cmbFHPaymentType)
        Me.GrpFHDetails.Controls.Add(Me.lblFHPaymentType)
        Me.GrpFHDetails.Controls.Add(Me.lblFHCommRatio)
        Me.GrpFHDetails.Controls.Add(Me.calcFHCommRatio)
        Me.GrpFHDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpFHDetails.Location = New System.Drawing.Point(0, 0)
        Me.GrpFHDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpFHDetails.Name = "GrpFHDetails"
        Me.GrpFHDetails.Size = New System.Drawing.Size(816, 402)
        Me.GrpFHDetails.TabIndex = 2
        Me.GrpFHDetails.Text = "Fund House Details"
        '
        'cmbFHCommCalcBasis
        '
        Me.cmbFHCommCalcBasis.Location = New System.Drawing.Point(385, 132)
        Me.cmbFHCommCalcBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFHCommCalcBasis.Name = "cmbFHCommCalcBasis"
        Me.cmbFHCommCalcBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFHCommCalcBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFHCommCalcBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFHCommCalcBasis.Properties.DropDownRows = 8
        Me.cmbFHCommCalcBasis.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFHCommCalcBasis.Properties.HotTrackItems = False
        Me.cmbFHCommCalcBasis.Properties.NullText = ""
        Me.cmbFHCommCalcBasis.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFHCommCalcBasis.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFHCommCalcBasis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFHCommCalcBasis.Size = New System.Drawing.Size(201, 22)
        Me.cmbFHCommCalcBasis.TabIndex = 3
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.DxVPageFundHouse.SetValidationRule(Me.cmbFHCommCalcBasis, ConditionValidationRule21)
        '
        'lblFHCommCalcBasis
        '
        Me.lblFHCommCalcBasis.AutoSize = True
        Me.lblFHCommCalcBasis.Location = New System.Drawing.Point(207, 136)
        Me.lblFHCommCalcBasis.Name = "lblFHCommCalcBasis"
        Me.lblFHCommCalcBasis.Size = New System.Drawing.Size(125, 16)
        Me.lblFHCommCalcBasis.TabIndex = 8
        Me.lblFHCommCalcBasis.Text = "lblFHCommCalcBasis"
        '
        'cmbFHPaymentType
        '
        Me.cmbFHPaymentType.Location = New System.Drawing.Point(385, 72)
        Me.cmbFHPaymentType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFHPaymentType.Name = "cmbFHPaymentType"
        Me.cmbFHPaymentType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFHPaymentType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFHPaymentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFHPaymentType.Properties.Items.AddRange(New Object() {"Gross", "Net"})
        Me.cmbFHPaymentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFHPaymentType.Size = New System.Drawing.Size(201, 22)
        Me.cmbFHPaymentType.TabIndex = 1
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.DxVPageFundHouse.SetValidationRule(Me.cmbFHPaymentType, ConditionValidationRule22)
        '
        'lblFHPaymentType
        '
        Me.lblFHPaymentType.AutoSize = True
        Me.lblFHPaymentType.Location = New System.Drawing.Point(207, 76)
        Me.lblFHPaymentType.Name = "lblFHPaymentType"
        Me.lblFHPaymentType.Size = New System.Drawing.Size(112, 16)
        Me.lblFHPaymentType.TabIndex = 6
        Me.lblFHPaymentType.Text = "lblFHPaymentType"
        '
        'lblFHCommRatio
        '
        Me.lblFHCommRatio.AutoSize = True
        Me.lblFHCommRatio.Location = New System.Drawing.Point(207, 106)
        Me.lblFHCommRatio.Name = "lblFHCommRatio"
        Me.lblFHCommRatio.Size = New System.Drawing.Size(101, 16)
        Me.lblFHCommRatio.TabIndex = 5
        Me.lblFHCommRatio.Text = "lblFHCommRatio"
        '
        'calcFHCommRatio
        '
        Me.calcFHCommRatio.Location = New System.Drawing.Point(385, 102)
        Me.calcFHCommRatio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcFHCommRatio.Name = "calcFHCommRatio"
        Me.calcFHCommRatio.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFHCommRatio.Properties.Appearance.Options.UseBackColor = True
        Me.calcFHCommRatio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcFHCommRatio.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.calcFHCommRatio.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.calcFHCommRatio.Properties.MaskSettings.Set("mask", "p")
        Me.calcFHCommRatio.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcFHCommRatio.Properties.MaskSettings.Set("autoHideDecimalSeparator", False)
        Me.calcFHCommRatio.Properties.UseMaskAsDisplayFormat = True
        Me.calcFHCommRatio.Size = New System.Drawing.Size(201, 22)
        Me.calcFHCommRatio.TabIndex = 2
        '
        'DxVPageBasic
        '
        Me.DxVPageBasic.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'DxVPageCash
        '
        Me.DxVPageCash.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpType
        '
        Me.dvpType.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDuplicate
        '
        Me.dvpDuplicate.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDuplicateCashCP
        '
        Me.dvpDuplicateCashCP.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'DxVPageFundHouse
        '
        Me.DxVPageFundHouse.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'cmbFHUpfrontTaxCalcMethod
        '
        Me.cmbFHUpfrontTaxCalcMethod.Location = New System.Drawing.Point(385, 162)
        Me.cmbFHUpfrontTaxCalcMethod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFHUpfrontTaxCalcMethod.Name = "cmbFHUpfrontTaxCalcMethod"
        Me.cmbFHUpfrontTaxCalcMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFHUpfrontTaxCalcMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFHUpfrontTaxCalcMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFHUpfrontTaxCalcMethod.Properties.Items.AddRange(New Object() {"0 - S / (1 + S) * Gross Proceed * T", "1 - ST / (1 + S + ST) ) * Gross Proceed"})
        Me.cmbFHUpfrontTaxCalcMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFHUpfrontTaxCalcMethod.Size = New System.Drawing.Size(272, 22)
        Me.cmbFHUpfrontTaxCalcMethod.TabIndex = 4
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "This value is not valid"
        Me.DxVPageFundHouse.SetValidationRule(Me.cmbFHUpfrontTaxCalcMethod, ConditionValidationRule24)
        '
        'lblFHUpfrontTaxCalcMethod
        '
        Me.lblFHUpfrontTaxCalcMethod.AutoSize = True
        Me.lblFHUpfrontTaxCalcMethod.Location = New System.Drawing.Point(207, 165)
        Me.lblFHUpfrontTaxCalcMethod.Name = "lblFHUpfrontTaxCalcMethod"
        Me.lblFHUpfrontTaxCalcMethod.Size = New System.Drawing.Size(164, 16)
        Me.lblFHUpfrontTaxCalcMethod.TabIndex = 11
        Me.lblFHUpfrontTaxCalcMethod.Text = "lblFHUpfrontTaxCalcMethod"
        '
        'FormCounterParty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 580)
        Me.Controls.Add(Me.Wizard)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCounterParty.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormCounterParty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCounterParty"
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard.ResumeLayout(False)
        Me.PageBasicInformation.ResumeLayout(False)
        CType(Me.GrpCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCP.ResumeLayout(False)
        Me.GrpCP.PerformLayout()
        CType(Me.txtAgentRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPGSTNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDecla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgDecla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPRatingAgency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSwiftBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSwiftCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTradeAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCommunicationMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIdentifierCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageContactDetail.ResumeLayout(False)
        CType(Me.GrpContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContacts.ResumeLayout(False)
        Me.GrpContacts.PerformLayout()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDealer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPostalCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageCash.ResumeLayout(False)
        CType(Me.GrpCashCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCashCP.ResumeLayout(False)
        Me.GrpCashCP.PerformLayout()
        CType(Me.TxtCashCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCashCPType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbIssuerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageCounterPartyType.ResumeLayout(False)
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSelection.ResumeLayout(False)
        Me.GrpSelection.PerformLayout()
        CType(Me.RadioGrpMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpStep1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStep1.ResumeLayout(False)
        CType(Me.RadioGrpStep1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageDuplicate.ResumeLayout(False)
        CType(Me.gcDupNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDupNew.ResumeLayout(False)
        Me.gcDupNew.PerformLayout()
        CType(Me.TxtDupNewCashCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDupNewName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDupNewCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDupOrigin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDupOrigin.ResumeLayout(False)
        Me.gcDupOrigin.PerformLayout()
        CType(Me.TxtDupOriCashCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDupOriName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDupOriCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageFundHouse.ResumeLayout(False)
        CType(Me.GrpFHDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFHDetails.ResumeLayout(False)
        Me.GrpFHDetails.PerformLayout()
        CType(Me.cmbFHCommCalcBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFHPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFHCommRatio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxVPageBasic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxVPageCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDuplicate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDuplicateCashCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxVPageFundHouse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFHUpfrontTaxCalcMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
