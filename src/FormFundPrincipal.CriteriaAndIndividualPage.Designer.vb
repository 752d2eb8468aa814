Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        CType(TxtNatureOfBusiness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCompanyRegNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorporateName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        PgCorporate2.SuspendLayout()
        XtraScrollableControl3.SuspendLayout()
        CType(GroupControlCorpSecDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControlCorpSecDetails.SuspendLayout()
        CType(TxtCorpTSecEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTSecMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTSecTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTSecICNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTSecDesignation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTSecContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControlCorporateTax, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControlCorporateTax.SuspendLayout()
        CType(GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbReasonCPLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbTaxDeclareCorporate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControlCorpMainDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControlCorpMainDetails.SuspendLayout()
        CType(TxtCorpTEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTICNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTDesignation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorpTContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControlCorporateAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControlCorporateAdd.SuspendLayout()
        CType(CmbCorporateCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbCorporateState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbCorporateCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorporatePostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorporateAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControlCorporateMailingAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControlCorporateMailingAdd.SuspendLayout()
        CType(CmbCorporateMailCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbCorporateMailState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbCorporateMailCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorporateMailPostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtCorporateMailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckEditSameAddCorporate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        PgIndividual4.SuspendLayout()
        CType(GroupControlJointApplicantTax, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControlJointApplicantTax.SuspendLayout()
        CType(GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbReasonJALookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbTaxDeclareJointApplicant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadioGrpMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControlAuthorizedSign, System.ComponentModel.ISupportInitialize).BeginInit()
        PgInvestmentCriteria.SuspendLayout()
        CType(GCInvestmentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        GCInvestmentDetails.SuspendLayout()
        CType(GCInvestmentAssetClient, System.ComponentModel.ISupportInitialize).BeginInit()
        GCInvestmentAssetClient.SuspendLayout()
        CType(GCTagging, System.ComponentModel.ISupportInitialize).BeginInit()
        GCTagging.SuspendLayout()
        CType(CmbTagRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtTagControlPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtRelationship.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbBeneficialFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtOthersInvestment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkOthers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkIPO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkSyariahStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkEthicalFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkForeignSec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkUnitTrust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkBond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChkCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtInitialInvesmentAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        PgRelatedParties.SuspendLayout()
        XtraScrollableControl4.SuspendLayout()
        CType(GCSignatory, System.ComponentModel.ISupportInitialize).BeginInit()
        GCSignatory.SuspendLayout()
        CType(GridSignatoryControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        ToolStripSignatory.SuspendLayout()
        CType(GCShareHolders, System.ComponentModel.ISupportInitialize).BeginInit()
        GCShareHolders.SuspendLayout()
        CType(GridShareholderControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        ToolStripShareholder.SuspendLayout()
        CType(GCRelatedParties, System.ComponentModel.ISupportInitialize).BeginInit()
        GCRelatedParties.SuspendLayout()
        CType(GCDirector, System.ComponentModel.ISupportInitialize).BeginInit()
        GCDirector.SuspendLayout()
        CType(GridDirectorControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        ToolStripDirector.SuspendLayout()
        CType(dvpIndividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpIndividual2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpIndividual3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpIndividual4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpCorporate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpCorporate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpAmla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.PgCriteria)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.PgIndividual)
        Me.WizardControl1.Controls.Add(Me.PgIndividual2)
        Me.WizardControl1.Controls.Add(Me.PgIndividual3)
        Me.WizardControl1.Controls.Add(Me.PgCorporate)
        Me.WizardControl1.Controls.Add(Me.PgCorporate2)
        Me.WizardControl1.Controls.Add(Me.PgIndividual4)
        Me.WizardControl1.Controls.Add(Me.PgInvestmentCriteria)
        Me.WizardControl1.Controls.Add(Me.PgRelatedParties)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.PgCriteria, Me.PgIndividual, Me.PgIndividual2, Me.PgIndividual3, Me.PgIndividual4, Me.PgCorporate, Me.PgCorporate2, Me.PgRelatedParties, Me.PgInvestmentCriteria, Me.CompletionWizardPage1})
        Me.WizardControl1.Size = New System.Drawing.Size(1011, 853)
        Me.WizardControl1.UseAcceptButton = False
        Me.WizardControl1.UseCancelButton = False
        '
        'PgCriteria
        '
        Me.PgCriteria.Controls.Add(Me.GroupControlCriteria)
        Me.PgCriteria.DescriptionText = "Please Select for which Client Type"
        Me.PgCriteria.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PgCriteria.Name = "PgCriteria"
        Me.PgCriteria.Size = New System.Drawing.Size(971, 675)
        Me.PgCriteria.Text = "Fund Amla Criteria Page"
        '
        'GroupControlCriteria
        '
        Me.GroupControlCriteria.Controls.Add(Me.CmbClientType)
        Me.GroupControlCriteria.Controls.Add(Me.LblClientType)
        Me.GroupControlCriteria.Controls.Add(Me.CmbFundCode)
        Me.GroupControlCriteria.Controls.Add(Me.LblFundCode)
        Me.GroupControlCriteria.Location = New System.Drawing.Point(3, 1)
        Me.GroupControlCriteria.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlCriteria.Name = "GroupControlCriteria"
        Me.GroupControlCriteria.Size = New System.Drawing.Size(950, 721)
        Me.GroupControlCriteria.TabIndex = 0
        Me.GroupControlCriteria.Text = "GroupControlCriteria"
        '
        'CmbClientType
        '
        Me.CmbClientType.Location = New System.Drawing.Point(227, 122)
        Me.CmbClientType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbClientType.Name = "CmbClientType"
        Me.CmbClientType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbClientType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClientType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbClientType.Properties.Items.AddRange(New Object() {"Individual", "Corporate", "ControlPerson"})
        Me.CmbClientType.Size = New System.Drawing.Size(152, 22)
        Me.CmbClientType.TabIndex = 1
        '
        'LblClientType
        '
        Me.LblClientType.Location = New System.Drawing.Point(82, 124)
        Me.LblClientType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblClientType.Name = "LblClientType"
        Me.LblClientType.Size = New System.Drawing.Size(76, 16)
        Me.LblClientType.TabIndex = 102
        Me.LblClientType.Text = "LblClientType"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(227, 79)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(152, 22)
        Me.CmbFundCode.TabIndex = 0
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(82, 85)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 0
        Me.LblFundCode.Text = "LblFundCode"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(786, 689)
        '
        'PgIndividual
        '
        Me.PgIndividual.Controls.Add(Me.GroupControlIndividual)
        Me.PgIndividual.DescriptionText = "Please Fill In the Details of Individual"
        Me.PgIndividual.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PgIndividual.Name = "PgIndividual"
        Me.PgIndividual.Size = New System.Drawing.Size(971, 675)
        Me.PgIndividual.Text = ""
        '
        'GroupControlIndividual
        '
        Me.GroupControlIndividual.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControlIndividual.Location = New System.Drawing.Point(3, 1)
        Me.GroupControlIndividual.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlIndividual.Name = "GroupControlIndividual"
        Me.GroupControlIndividual.Size = New System.Drawing.Size(950, 731)
        Me.GroupControlIndividual.TabIndex = 1
        Me.GroupControlIndividual.Text = "GroupControlIndividual"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.CmbIndClientTier)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupControlIndividualRelation)
        Me.XtraScrollableControl1.Controls.Add(Me.LblIndClientTier)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtEducationLevel)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEducationLevel)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtNoOfDependent)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtMResidenceType)
        Me.XtraScrollableControl1.Controls.Add(Me.LblNoOfDependent)
        Me.XtraScrollableControl1.Controls.Add(Me.LblMResidenceType)
        Me.XtraScrollableControl1.Controls.Add(Me.txtDomesticBorrow)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl1.Controls.Add(Me.CMBNationality)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCoolingOffCount)
        Me.XtraScrollableControl1.Controls.Add(Me.CheckIndivPrincipal)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpIndivInceptionDate)
        Me.XtraScrollableControl1.Controls.Add(Me.LblIndivInceptionDate)
        Me.XtraScrollableControl1.Controls.Add(Me.LblPrincipal)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpEPFIslamicEffectiveDate)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupControlMailingAdd)
        Me.XtraScrollableControl1.Controls.Add(Me.LblOtherSourceOfIncome)
        Me.XtraScrollableControl1.Controls.Add(Me.CheckEditSameAdd)
        Me.XtraScrollableControl1.Controls.Add(Me.LblOccupation)
        Me.XtraScrollableControl1.Controls.Add(Me.LblReligion)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupControlAdd)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSourceOfIncome)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbRisk)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtOtherOccupation)
        Me.XtraScrollableControl1.Controls.Add(Me.LblOthername)
        Me.XtraScrollableControl1.Controls.Add(Me.LblNationality)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCompanyID)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtOtherSourceOfIncome)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtPrincipal)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbGender)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtSurname)
        Me.XtraScrollableControl1.Controls.Add(Me.LblTel)
        Me.XtraScrollableControl1.Controls.Add(Me.LblRelatedOrNot)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEPFIslamic)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFirstname)
        Me.XtraScrollableControl1.Controls.Add(Me.LblOtherOccupation)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEstimatedNetWorth)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbMaritalStatus)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbAnnualIncome)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbOtherNationality)
        Me.XtraScrollableControl1.Controls.Add(Me.LblGender)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbSalutation)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSecondIdentifierMaturityDT)
        Me.XtraScrollableControl1.Controls.Add(Me.LblMobile)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEstimatedNetWorth)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbAutoEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtFirstname)
        Me.XtraScrollableControl1.Controls.Add(Me.LblICPassport)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEPFIslamic)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbRace)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSurname)
        Me.XtraScrollableControl1.Controls.Add(Me.LblOtherNationality)
        Me.XtraScrollableControl1.Controls.Add(Me.dtDOB)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtIncomeTaxNumber)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbSourceIncome)
        Me.XtraScrollableControl1.Controls.Add(Me.LblKwspCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblMaritalStatus)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbClientStatus)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEPFIslamicEffectiveDate)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBirthTown)
        Me.XtraScrollableControl1.Controls.Add(Me.LblRisk)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbBirthCountry)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtOthername)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtOtherRace)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAutoEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSalutation)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtKwspCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblOtherMaritalStatus)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCompanyID)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbOccupation)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAnnualIncome)
        Me.XtraScrollableControl1.Controls.Add(Me.LblDOB)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbBirthTown)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtSecondIdentifierID)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBirthCountry)
        Me.XtraScrollableControl1.Controls.Add(Me.LblIncomeTaxNumber)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtMobile)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtICPassport)
        Me.XtraScrollableControl1.Controls.Add(Me.LblOtherRace)
        Me.XtraScrollableControl1.Controls.Add(Me.LblClientStatus)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbRelatedOrNot)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbReligion)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSecondIdentifierID)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtOtherMaritalStatus)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpSecondIdentifierMaturityDT)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.LblRace)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtTel)
        Me.XtraScrollableControl1.Controls.Add(Me.ceCoolingOffCount)
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(5, 31)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(940, 636)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'CmbIndClientTier
        '
        Me.CmbIndClientTier.Location = New System.Drawing.Point(1126, 373)
        Me.CmbIndClientTier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbIndClientTier.Name = "CmbIndClientTier"
        Me.CmbIndClientTier.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbIndClientTier.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIndClientTier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbIndClientTier.Properties.DropDownRows = 8
        Me.CmbIndClientTier.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbIndClientTier.Properties.HotTrackItems = False
        Me.CmbIndClientTier.Properties.NullText = ""
        Me.CmbIndClientTier.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbIndClientTier.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbIndClientTier.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIndClientTier.Size = New System.Drawing.Size(268, 22)
        Me.CmbIndClientTier.TabIndex = 43
        '
        'LblIndClientTier
        '
        Me.LblIndClientTier.Location = New System.Drawing.Point(935, 376)
        Me.LblIndClientTier.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblIndClientTier.Name = "LblIndClientTier"
        Me.LblIndClientTier.Size = New System.Drawing.Size(89, 16)
        Me.LblIndClientTier.TabIndex = 172
        Me.LblIndClientTier.Text = "LblIndClientTier"
        '
        'TxtEducationLevel
        '
        Me.TxtEducationLevel.Location = New System.Drawing.Point(665, 433)
        Me.TxtEducationLevel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEducationLevel.Name = "TxtEducationLevel"
        Me.TxtEducationLevel.Size = New System.Drawing.Size(234, 22)
        Me.TxtEducationLevel.TabIndex = 30
        '
        'LblEducationLevel
        '
        Me.LblEducationLevel.Location = New System.Drawing.Point(470, 436)
        Me.LblEducationLevel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEducationLevel.Name = "LblEducationLevel"
        Me.LblEducationLevel.Size = New System.Drawing.Size(100, 16)
        Me.LblEducationLevel.TabIndex = 170
        Me.LblEducationLevel.Text = "LblEducationLevel"
        '
        'TxtNoOfDependent
        '
        Me.TxtNoOfDependent.Location = New System.Drawing.Point(665, 403)
        Me.TxtNoOfDependent.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtNoOfDependent.Name = "TxtNoOfDependent"
        Me.TxtNoOfDependent.Size = New System.Drawing.Size(234, 22)
        Me.TxtNoOfDependent.TabIndex = 29
        '
        'TxtMResidenceType
        '
        Me.TxtMResidenceType.Location = New System.Drawing.Point(665, 373)
        Me.TxtMResidenceType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtMResidenceType.Name = "TxtMResidenceType"
        Me.TxtMResidenceType.Size = New System.Drawing.Size(234, 22)
        Me.TxtMResidenceType.TabIndex = 28
        '
        'LblNoOfDependent
        '
        Me.LblNoOfDependent.Location = New System.Drawing.Point(470, 406)
        Me.LblNoOfDependent.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblNoOfDependent.Name = "LblNoOfDependent"
        Me.LblNoOfDependent.Size = New System.Drawing.Size(105, 16)
        Me.LblNoOfDependent.TabIndex = 167
        Me.LblNoOfDependent.Text = "LblNoOfDependent"
        '
        'LblMResidenceType
        '
        Me.LblMResidenceType.Location = New System.Drawing.Point(470, 378)
        Me.LblMResidenceType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMResidenceType.Name = "LblMResidenceType"
        Me.LblMResidenceType.Size = New System.Drawing.Size(112, 16)
        Me.LblMResidenceType.TabIndex = 166
        Me.LblMResidenceType.Text = "LblMResidenceType"
        '
        'txtDomesticBorrow
        '
        Me.txtDomesticBorrow.Location = New System.Drawing.Point(1126, 341)
        Me.txtDomesticBorrow.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.txtDomesticBorrow.Name = "txtDomesticBorrow"
        Me.txtDomesticBorrow.Size = New System.Drawing.Size(268, 22)
        Me.txtDomesticBorrow.TabIndex = 42
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(935, 344)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(122, 16)
        Me.LabelControl3.TabIndex = 164
        Me.LabelControl3.Text = "Has Domestic Borrow"
        '
        'CMBNationality
        '
        Me.CMBNationality.Location = New System.Drawing.Point(211, 373)
        Me.CMBNationality.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CMBNationality.Name = "CMBNationality"
        Me.CMBNationality.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBNationality.Properties.Appearance.Options.UseBackColor = True
        Me.CMBNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBNationality.Properties.DropDownRows = 8
        Me.CMBNationality.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBNationality.Properties.HotTrackItems = False
        Me.CMBNationality.Properties.NullText = ""
        Me.CMBNationality.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBNationality.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBNationality.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBNationality.Size = New System.Drawing.Size(234, 22)
        Me.CMBNationality.TabIndex = 12
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpIndividual.SetValidationRule(Me.CMBNationality, ConditionValidationRule1)
        '
        'LblCoolingOffCount
        '
        Me.LblCoolingOffCount.Location = New System.Drawing.Point(935, 314)
        Me.LblCoolingOffCount.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCoolingOffCount.Name = "LblCoolingOffCount"
        Me.LblCoolingOffCount.Size = New System.Drawing.Size(108, 16)
        Me.LblCoolingOffCount.TabIndex = 162
        Me.LblCoolingOffCount.Text = "LblCoolingOffCount"
        '
        'CheckIndivPrincipal
        '
        Me.CheckIndivPrincipal.Location = New System.Drawing.Point(167, 5)
        Me.CheckIndivPrincipal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckIndivPrincipal.Name = "CheckIndivPrincipal"
        Me.CheckIndivPrincipal.Properties.Caption = ""
        Me.CheckIndivPrincipal.Size = New System.Drawing.Size(38, 21)
        ToolTipTitleItem3.Text = "Duplicate Principal Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Tick to use back source principal code with additional number prefix. For example:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Source Principal Code: ACC-00001" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Target Principal " &
    " Code (if check box is checked) will be ACC-0000101"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CheckIndivPrincipal.SuperTip = SuperToolTip3
        Me.CheckIndivPrincipal.TabIndex = 160
        '
        'dtpIndivInceptionDate
        '
        Me.dtpIndivInceptionDate.EditValue = Nothing
        Me.dtpIndivInceptionDate.Location = New System.Drawing.Point(1126, 282)
        Me.dtpIndivInceptionDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.dtpIndivInceptionDate.Name = "dtpIndivInceptionDate"
        Me.dtpIndivInceptionDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpIndivInceptionDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpIndivInceptionDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpIndivInceptionDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpIndivInceptionDate.Size = New System.Drawing.Size(268, 22)
        Me.dtpIndivInceptionDate.TabIndex = 40
        '
        'LblIndivInceptionDate
        '
        Me.LblIndivInceptionDate.Location = New System.Drawing.Point(935, 285)
        Me.LblIndivInceptionDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblIndivInceptionDate.Name = "LblIndivInceptionDate"
        Me.LblIndivInceptionDate.Size = New System.Drawing.Size(121, 16)
        Me.LblIndivInceptionDate.TabIndex = 158
        Me.LblIndivInceptionDate.Text = "LblIndivInceptionDate"
        '
        'LblPrincipal
        '
        Me.LblPrincipal.Location = New System.Drawing.Point(6, 7)
        Me.LblPrincipal.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblPrincipal.Name = "LblPrincipal"
        Me.LblPrincipal.Size = New System.Drawing.Size(64, 16)
        Me.LblPrincipal.TabIndex = 0
        Me.LblPrincipal.Text = "LblPrincipal"
        '
        'dtpEPFIslamicEffectiveDate
        '
        Me.dtpEPFIslamicEffectiveDate.EditValue = Nothing
        Me.dtpEPFIslamicEffectiveDate.Location = New System.Drawing.Point(1126, 250)
        Me.dtpEPFIslamicEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpEPFIslamicEffectiveDate.Name = "dtpEPFIslamicEffectiveDate"
        Me.dtpEPFIslamicEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpEPFIslamicEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEPFIslamicEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpEPFIslamicEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEPFIslamicEffectiveDate.Size = New System.Drawing.Size(268, 22)
        Me.dtpEPFIslamicEffectiveDate.TabIndex = 39
        '
        'GroupControlMailingAdd
        '
        Me.GroupControlMailingAdd.Controls.Add(Me.CmbMailCity)
        Me.GroupControlMailingAdd.Controls.Add(Me.CmbMailState)
        Me.GroupControlMailingAdd.Controls.Add(Me.CMBMailCountry)
        Me.GroupControlMailingAdd.Controls.Add(Me.TxtMailingPostcode)
        Me.GroupControlMailingAdd.Controls.Add(Me.TxtMailingAddress)
        Me.GroupControlMailingAdd.Controls.Add(Me.LblMailingCity)
        Me.GroupControlMailingAdd.Controls.Add(Me.LblMailingState)
        Me.GroupControlMailingAdd.Controls.Add(Me.LblMailingCountry)
        Me.GroupControlMailingAdd.Controls.Add(Me.LblMailingPostcode)
        Me.GroupControlMailingAdd.Controls.Add(Me.LblMailingAddress)
        Me.GroupControlMailingAdd.Location = New System.Drawing.Point(6, 702)
        Me.GroupControlMailingAdd.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlMailingAdd.Name = "GroupControlMailingAdd"
        Me.GroupControlMailingAdd.Size = New System.Drawing.Size(709, 244)
        Me.GroupControlMailingAdd.TabIndex = 111
        Me.GroupControlMailingAdd.Text = "GroupControlMailingAdd"
        '
        'CmbMailCity
        '
        Me.CmbMailCity.Location = New System.Drawing.Point(205, 151)
        Me.CmbMailCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMailCity.Name = "CmbMailCity"
        Me.CmbMailCity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbMailCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbMailCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMailCity.Properties.DropDownRows = 8
        Me.CmbMailCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMailCity.Properties.HotTrackItems = False
        Me.CmbMailCity.Properties.NullText = ""
        Me.CmbMailCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbMailCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbMailCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailCity.Size = New System.Drawing.Size(299, 22)
        Me.CmbMailCity.TabIndex = 52
        '
        'CmbMailState
        '
        Me.CmbMailState.Location = New System.Drawing.Point(205, 121)
        Me.CmbMailState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMailState.Name = "CmbMailState"
        Me.CmbMailState.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbMailState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbMailState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMailState.Properties.DropDownRows = 8
        Me.CmbMailState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMailState.Properties.HotTrackItems = False
        Me.CmbMailState.Properties.NullText = ""
        Me.CmbMailState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbMailState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbMailState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailState.Size = New System.Drawing.Size(299, 22)
        Me.CmbMailState.TabIndex = 51
        '
        'CMBMailCountry
        '
        Me.CMBMailCountry.Location = New System.Drawing.Point(205, 92)
        Me.CMBMailCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CMBMailCountry.Name = "CMBMailCountry"
        Me.CMBMailCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CMBMailCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CMBMailCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBMailCountry.Properties.DropDownRows = 8
        Me.CMBMailCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBMailCountry.Properties.HotTrackItems = False
        Me.CMBMailCountry.Properties.NullText = ""
        Me.CMBMailCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBMailCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBMailCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBMailCountry.Size = New System.Drawing.Size(299, 22)
        Me.CMBMailCountry.TabIndex = 50
        '
        'TxtMailingPostcode
        '
        Me.TxtMailingPostcode.Location = New System.Drawing.Point(205, 62)
        Me.TxtMailingPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtMailingPostcode.Name = "TxtMailingPostcode"
        Me.TxtMailingPostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtMailingPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailingPostcode.Size = New System.Drawing.Size(299, 22)
        Me.TxtMailingPostcode.TabIndex = 49
        '
        'TxtMailingAddress
        '
        Me.TxtMailingAddress.Location = New System.Drawing.Point(205, 30)
        Me.TxtMailingAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtMailingAddress.Name = "TxtMailingAddress"
        Me.TxtMailingAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtMailingAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailingAddress.Size = New System.Drawing.Size(299, 22)
        Me.TxtMailingAddress.TabIndex = 48
        '
        'LblMailingCity
        '
        Me.LblMailingCity.Location = New System.Drawing.Point(12, 154)
        Me.LblMailingCity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailingCity.Name = "LblMailingCity"
        Me.LblMailingCity.Size = New System.Drawing.Size(77, 16)
        Me.LblMailingCity.TabIndex = 9
        Me.LblMailingCity.Text = "LblMailingCity"
        '
        'LblMailingState
        '
        Me.LblMailingState.Location = New System.Drawing.Point(12, 124)
        Me.LblMailingState.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailingState.Name = "LblMailingState"
        Me.LblMailingState.Size = New System.Drawing.Size(86, 16)
        Me.LblMailingState.TabIndex = 8
        Me.LblMailingState.Text = "LblMailingState"
        '
        'LblMailingCountry
        '
        Me.LblMailingCountry.Location = New System.Drawing.Point(12, 95)
        Me.LblMailingCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailingCountry.Name = "LblMailingCountry"
        Me.LblMailingCountry.Size = New System.Drawing.Size(100, 16)
        Me.LblMailingCountry.TabIndex = 7
        Me.LblMailingCountry.Text = "LblMailingCountry"
        '
        'LblMailingPostcode
        '
        Me.LblMailingPostcode.Location = New System.Drawing.Point(12, 65)
        Me.LblMailingPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailingPostcode.Name = "LblMailingPostcode"
        Me.LblMailingPostcode.Size = New System.Drawing.Size(107, 16)
        Me.LblMailingPostcode.TabIndex = 6
        Me.LblMailingPostcode.Text = "LblMailingPostcode"
        '
        'LblMailingAddress
        '
        Me.LblMailingAddress.Location = New System.Drawing.Point(12, 33)
        Me.LblMailingAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailingAddress.Name = "LblMailingAddress"
        Me.LblMailingAddress.Size = New System.Drawing.Size(102, 16)
        Me.LblMailingAddress.TabIndex = 5
        Me.LblMailingAddress.Text = "LblMailingAddress"
        '
        'LblOtherSourceOfIncome
        '
        Me.LblOtherSourceOfIncome.Location = New System.Drawing.Point(470, 314)
        Me.LblOtherSourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblOtherSourceOfIncome.Name = "LblOtherSourceOfIncome"
        Me.LblOtherSourceOfIncome.Size = New System.Drawing.Size(143, 16)
        Me.LblOtherSourceOfIncome.TabIndex = 121
        Me.LblOtherSourceOfIncome.Text = "LblOtherSourceOfIncome"
        '
        'CheckEditSameAdd
        '
        Me.CheckEditSameAdd.Location = New System.Drawing.Point(665, 665)
        Me.CheckEditSameAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditSameAdd.Name = "CheckEditSameAdd"
        Me.CheckEditSameAdd.Properties.Caption = "Same as Mailing Address"
    End Sub

End Class
