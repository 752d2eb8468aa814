Partial Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.PgCriteria = New DevExpress.XtraWizard.WizardPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.CmbClientCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbControlPersonCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControlPerson = New DevExpress.XtraEditors.LabelControl()
        Me.CmbClientType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelClientType = New DevExpress.XtraEditors.LabelControl()
        Me.LabelClientCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCode = New DevExpress.XtraEditors.LabelControl()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PgIndividual = New DevExpress.XtraWizard.WizardPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CmbBirthTown = New FendarenControls.FendarenLookUpEdit()
        Me.CmbBirthCountry = New FendarenControls.FendarenLookUpEdit()
        Me.LabelBirthCountry = New DevExpress.XtraEditors.LabelControl()
        Me.LabelBirthTown = New DevExpress.XtraEditors.LabelControl()
        Me.LabelSalutation = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSalutation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelSurName = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSurName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelFirstName = New DevExpress.XtraEditors.LabelControl()
        Me.CmbRisk = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelRisk = New DevExpress.XtraEditors.LabelControl()
        Me.LabelOtherName = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControlMailingAdd = New DevExpress.XtraEditors.GroupControl()
        Me.TxtMailState = New FendarenControls.FendarenLookUpEdit()
        Me.TxtMailCity = New FendarenControls.FendarenLookUpEdit()
        Me.CMBMailCountry = New FendarenControls.FendarenLookUpEdit()
        Me.LabelMailAddress = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMailingAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LabelMailState = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMailCountry = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMailCity = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMailPostcode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMailPostcode = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditSameAdd = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControlAdd = New DevExpress.XtraEditors.GroupControl()
        Me.TxtState = New FendarenControls.FendarenLookUpEdit()
        Me.TxtCity = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCountry = New FendarenControls.FendarenLookUpEdit()
        Me.LabelAddress = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LabelState = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCountry = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCity = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPostcode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPostCode = New DevExpress.XtraEditors.TextEdit()
        Me.TxtOtherName = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSourceIncome = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelGender = New DevExpress.XtraEditors.LabelControl()
        Me.LabelIncomeSource = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbGender = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbAnnualIncome = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtIncomeTax = New DevExpress.XtraEditors.TextEdit()
        Me.LabelMaritalStatus = New DevExpress.XtraEditors.LabelControl()
        Me.LabelAnnualInc = New DevExpress.XtraEditors.LabelControl()
        Me.Txt2ndIdentifier = New DevExpress.XtraEditors.TextEdit()
        Me.CmbMaritalStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEmail = New DevExpress.XtraEditors.LabelControl()
        Me.LabelIdentifierNumber = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControlIncomeTax = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTel = New DevExpress.XtraEditors.TextEdit()
        Me.CmbReligion = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelMobile = New DevExpress.XtraEditors.LabelControl()
        Me.CboOccupation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelDOB = New DevExpress.XtraEditors.LabelControl()
        Me.LabelTel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelReligion = New DevExpress.XtraEditors.LabelControl()
        Me.dtDOB = New DevExpress.XtraEditors.DateEdit()
        Me.CmbRace = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelICPassport = New DevExpress.XtraEditors.LabelControl()
        Me.LabelRace = New DevExpress.XtraEditors.LabelControl()
        Me.TxtICNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LblNationality = New DevExpress.XtraEditors.LabelControl()
        Me.CMBNationality = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelOccupation = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PgCorporate = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcprClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcprControlPersonCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcprCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcprTIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcprReason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbReasonCPR = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gcprReasonDetails = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnDeleteCPR = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearchCPR = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTaxDeclareCPR = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbEntityType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbCorpIncomeSource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelIncome = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCorpStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelStatus = New DevExpress.XtraEditors.LabelControl()
        Me.LabelInceptionDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtpInceptionDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelCorporateName = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCorporateName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelDepartment = New DevExpress.XtraEditors.LabelControl()
        Me.LabelNatureOfBusiness = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCompRegNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCompanyRegNo = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDepartment = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PgControlPerson = New DevExpress.XtraWizard.WizardPage()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.TxtLegalNameCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelLegalNameCP = New DevExpress.XtraEditors.LabelControl()
        Me.CmbPLACP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbPTCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbPLPCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBirthTownCP = New FendarenControls.FendarenLookUpEdit()
        Me.CmbBirthCountryCP = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSalutationCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSurnameCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbRiskCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtFirstnameCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.CmbMailStateCP = New FendarenControls.FendarenLookUpEdit()
        Me.CmbMailCityCP = New FendarenControls.FendarenLookUpEdit()
        Me.CmbMailCountryCP = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMailAddressCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMailPostcodeCP = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.CmbStateCP = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCityCP = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCountryCP = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAddressCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPostcodeCP = New DevExpress.XtraEditors.TextEdit()
        Me.TxtOthernameCP = New DevExpress.XtraEditors.TextEdit()
        Me.CmbSourceIncomeCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.DtpMaturityDateCP = New DevExpress.XtraEditors.DateEdit()
        Me.CmbGenderCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbAnnualIncomeCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtIncomeTaxCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.Txt2ndIdentifierCP = New DevExpress.XtraEditors.TextEdit()
        Me.CmbMaritalStatusCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtEmailCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMobileCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTelCP = New DevExpress.XtraEditors.TextEdit()
        Me.CmbReligionCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbOccupationCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.dtDobCP = New DevExpress.XtraEditors.DateEdit()
        Me.CmbRaceCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtICNumberCP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbNationalityCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PgIndividual2 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelTaxDeclare = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTaxDeclare = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcControlPersonCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbReasonInd = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gcReasonDetails = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbcountryid = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.PgCP2 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTaxDeclareCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BtnSearchCP = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcpClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcpControlPersonCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcpCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcpTIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcpReason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbReasonCPLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gcpReasonDetails = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbReasonCP = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemGridLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BtnDeleteCP = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpAmla = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpIndividual = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCorporate = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCP = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCriteria = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpPgInd2 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCP2 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.PgCriteria.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbControlPersonCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbClientType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgIndividual.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CmbBirthTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBirthCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSalutation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSurName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlMailingAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlMailingAdd.SuspendLayout()
        CType(Me.TxtMailState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBMailCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailingAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailPostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditSameAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAdd.SuspendLayout()
        CType(Me.TxtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSourceIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAnnualIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIncomeTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt2ndIdentifier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbReligion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboOccupation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtICNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgCorporate.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReasonCPR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTaxDeclareCPR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEntityType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCorpIncomeSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCorpStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpInceptionDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpInceptionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCorporateName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCompanyRegNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgControlPerson.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TxtLegalNameCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPLACP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPTCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPLPCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBirthTownCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBirthCountryCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSalutationCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSurnameCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRiskCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFirstnameCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.CmbMailStateCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMailCityCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMailCountryCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailAddressCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailPostcodeCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.CmbStateCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCityCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountryCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAddressCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPostcodeCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOthernameCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSourceIncomeCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpMaturityDateCP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpMaturityDateCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbGenderCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAnnualIncomeCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIncomeTaxCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt2ndIdentifierCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMaritalStatusCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmailCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMobileCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTelCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbReligionCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbOccupationCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDobCP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDobCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRaceCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtICNumberCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbNationalityCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgIndividual2.SuspendLayout()
        CType(Me.CmbTaxDeclare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReasonInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbcountryid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PgCP2.SuspendLayout()
        CType(Me.CmbTaxDeclareCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReasonCPLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReasonCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAmla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpIndividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCorporate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPgInd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1070, 976)
        Me.GroupControl1.TabIndex = 13
        Me.GroupControl1.Text = "Fund Amla Details"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.WizardControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 25)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1066, 949)
        Me.PanelControl3.TabIndex = 104
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.PgCriteria)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.PgIndividual)
        Me.WizardControl1.Controls.Add(Me.PgCorporate)
        Me.WizardControl1.Controls.Add(Me.PgControlPerson)
        Me.WizardControl1.Controls.Add(Me.PgIndividual2)
        Me.WizardControl1.Controls.Add(Me.PgCP2)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Location = New System.Drawing.Point(2, 2)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.PgCriteria, Me.PgIndividual, Me.PgIndividual2, Me.PgCorporate, Me.PgControlPerson, Me.PgCP2, Me.CompletionWizardPage1})
        Me.WizardControl1.Size = New System.Drawing.Size(1062, 945)
        '
        'PgCriteria
        '
        Me.PgCriteria.Controls.Add(Me.PanelControl4)
        Me.PgCriteria.DescriptionText = ""
        Me.PgCriteria.Name = "PgCriteria"
        Me.PgCriteria.Size = New System.Drawing.Size(1030, 771)
        Me.PgCriteria.Text = "Fund Amla Wizard"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.CmbClientCode)
        Me.PanelControl4.Controls.Add(Me.CmbControlPersonCode)
        Me.PanelControl4.Controls.Add(Me.LabelControlPerson)
        Me.PanelControl4.Controls.Add(Me.CmbClientType)
        Me.PanelControl4.Controls.Add(Me.LabelClientType)
        Me.PanelControl4.Controls.Add(Me.LabelClientCode)
        Me.PanelControl4.Controls.Add(Me.CmbFundCode)
        Me.PanelControl4.Controls.Add(Me.LblCode)
        Me.PanelControl4.Location = New System.Drawing.Point(3, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1027, 768)
        Me.PanelControl4.TabIndex = 0
        '
        'CmbClientCode
        '
        Me.CmbClientCode.Location = New System.Drawing.Point(265, 123)
        Me.CmbClientCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbClientCode.Name = "CmbClientCode"
        Me.CmbClientCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbClientCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClientCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbClientCode.Properties.DropDownRows = 8
        Me.CmbClientCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbClientCode.Properties.HotTrackItems = False
        Me.CmbClientCode.Properties.NullText = ""
        Me.CmbClientCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbClientCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbClientCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbClientCode.Size = New System.Drawing.Size(152, 22)
        Me.CmbClientCode.TabIndex = 108
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCriteria.SetValidationRule(Me.CmbClientCode, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbClientCode, ConditionValidationRule2)
        '
        'CmbControlPersonCode
        '
        Me.CmbControlPersonCode.Location = New System.Drawing.Point(265, 204)
        Me.CmbControlPersonCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbControlPersonCode.Name = "CmbControlPersonCode"
        Me.CmbControlPersonCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbControlPersonCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbControlPersonCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbControlPersonCode.Properties.DropDownRows = 8
        Me.CmbControlPersonCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbControlPersonCode.Properties.HotTrackItems = False
        Me.CmbControlPersonCode.Properties.NullText = ""
        Me.CmbControlPersonCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbControlPersonCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbControlPersonCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbControlPersonCode.Size = New System.Drawing.Size(152, 22)
        Me.CmbControlPersonCode.TabIndex = 107
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbControlPersonCode, ConditionValidationRule3)
        '
        'LabelControlPerson
        '
        Me.LabelControlPerson.Location = New System.Drawing.Point(93, 207)
        Me.LabelControlPerson.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControlPerson.Name = "LabelControlPerson"
        Me.LabelControlPerson.Size = New System.Drawing.Size(122, 16)
        Me.LabelControlPerson.TabIndex = 106
        Me.LabelControlPerson.Text = "Control Person Code:"
        '
        'CmbClientType
        '
        Me.CmbClientType.Location = New System.Drawing.Point(265, 162)
        Me.CmbClientType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbClientType.Name = "CmbClientType"
        Me.CmbClientType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbClientType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClientType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbClientType.Properties.Items.AddRange(New Object() {"Individual", "Corporate", "Controlling Person"})
        Me.CmbClientType.Size = New System.Drawing.Size(152, 22)
        Me.CmbClientType.TabIndex = 105
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbClientType, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCriteria.SetValidationRule(Me.CmbClientType, ConditionValidationRule5)
        '
        'LabelClientType
        '
        Me.LabelClientType.Location = New System.Drawing.Point(93, 168)
        Me.LabelClientType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelClientType.Name = "LabelClientType"
        Me.LabelClientType.Size = New System.Drawing.Size(69, 16)
        Me.LabelClientType.TabIndex = 104
        Me.LabelClientType.Text = "Client Type:"
        '
        'LabelClientCode
        '
        Me.LabelClientCode.Location = New System.Drawing.Point(93, 129)
        Me.LabelClientCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelClientCode.Name = "LabelClientCode"
        Me.LabelClientCode.Size = New System.Drawing.Size(70, 16)
        Me.LabelClientCode.TabIndex = 102
        Me.LabelClientCode.Text = "Client Code:"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(265, 83)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(152, 22)
        Me.CmbFundCode.TabIndex = 100
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpCriteria.SetValidationRule(Me.CmbFundCode, ConditionValidationRule8)
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbFundCode, ConditionValidationRule9)
        '
        'LblCode
        '
        Me.LblCode.Location = New System.Drawing.Point(93, 89)
        Me.LblCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(45, 16)
        Me.LblCode.TabIndex = 101
        Me.LblCode.Text = "LblCode"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(845, 795)
        '
        'PgIndividual
        '
        Me.PgIndividual.Controls.Add(Me.PanelControl1)
        Me.PgIndividual.DescriptionText = ""
        Me.PgIndividual.Name = "PgIndividual"
        Me.PgIndividual.Size = New System.Drawing.Size(1030, 771)
        Me.PgIndividual.Text = "Individual Details"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CmbBirthTown)
        Me.PanelControl1.Controls.Add(Me.CmbBirthCountry)
        Me.PanelControl1.Controls.Add(Me.LabelBirthCountry)
        Me.PanelControl1.Controls.Add(Me.LabelBirthTown)
        Me.PanelControl1.Controls.Add(Me.LabelSalutation)
        Me.PanelControl1.Controls.Add(Me.CmbSalutation)
        Me.PanelControl1.Controls.Add(Me.LabelSurName)
        Me.PanelControl1.Controls.Add(Me.TxtSurName)
        Me.PanelControl1.Controls.Add(Me.LabelFirstName)
        Me.PanelControl1.Controls.Add(Me.CmbRisk)
        Me.PanelControl1.Controls.Add(Me.TxtFirstName)
        Me.PanelControl1.Controls.Add(Me.LabelRisk)
        Me.PanelControl1.Controls.Add(Me.LabelOtherName)
        Me.PanelControl1.Controls.Add(Me.GroupControlMailingAdd)
        Me.PanelControl1.Controls.Add(Me.CheckEditSameAdd)
        Me.PanelControl1.Controls.Add(Me.GroupControlAdd)
        Me.PanelControl1.Controls.Add(Me.TxtOtherName)
        Me.PanelControl1.Controls.Add(Me.cmbSourceIncome)
        Me.PanelControl1.Controls.Add(Me.LabelGender)
        Me.PanelControl1.Controls.Add(Me.LabelIncomeSource)
        Me.PanelControl1.Controls.Add(Me.LabelMaturityDate)
        Me.PanelControl1.Controls.Add(Me.DtpMaturityDate)
        Me.PanelControl1.Controls.Add(Me.CmbGender)
        Me.PanelControl1.Controls.Add(Me.CmbAnnualIncome)
        Me.PanelControl1.Controls.Add(Me.TxtIncomeTax)
        Me.PanelControl1.Controls.Add(Me.LabelMaritalStatus)
        Me.PanelControl1.Controls.Add(Me.LabelAnnualInc)
        Me.PanelControl1.Controls.Add(Me.Txt2ndIdentifier)
        Me.PanelControl1.Controls.Add(Me.CmbMaritalStatus)
        Me.PanelControl1.Controls.Add(Me.TxtEmail)
        Me.PanelControl1.Controls.Add(Me.LabelEmail)
        Me.PanelControl1.Controls.Add(Me.LabelIdentifierNumber)
        Me.PanelControl1.Controls.Add(Me.TxtMobile)
        Me.PanelControl1.Controls.Add(Me.LabelControlIncomeTax)
        Me.PanelControl1.Controls.Add(Me.TxtTel)
        Me.PanelControl1.Controls.Add(Me.CmbReligion)
        Me.PanelControl1.Controls.Add(Me.LabelMobile)
        Me.PanelControl1.Controls.Add(Me.CboOccupation)
        Me.PanelControl1.Controls.Add(Me.LabelDOB)
        Me.PanelControl1.Controls.Add(Me.LabelTel)
        Me.PanelControl1.Controls.Add(Me.LabelReligion)
        Me.PanelControl1.Controls.Add(Me.dtDOB)
        Me.PanelControl1.Controls.Add(Me.CmbRace)
        Me.PanelControl1.Controls.Add(Me.LabelICPassport)
        Me.PanelControl1.Controls.Add(Me.LabelRace)
        Me.PanelControl1.Controls.Add(Me.TxtICNumber)
        Me.PanelControl1.Controls.Add(Me.LblNationality)
        Me.PanelControl1.Controls.Add(Me.CMBNationality)
        Me.PanelControl1.Controls.Add(Me.LabelOccupation)
        Me.PanelControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1019, 768)
        Me.PanelControl1.TabIndex = 101
        '
        'CmbBirthTown
        '
        Me.CmbBirthTown.Location = New System.Drawing.Point(451, 37)
        Me.CmbBirthTown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBirthTown.Name = "CmbBirthTown"
        Me.CmbBirthTown.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBirthTown.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBirthTown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBirthTown.Properties.DropDownRows = 8
        Me.CmbBirthTown.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBirthTown.Properties.HotTrackItems = False
        Me.CmbBirthTown.Properties.NullText = ""
        Me.CmbBirthTown.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBirthTown.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBirthTown.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBirthTown.Size = New System.Drawing.Size(176, 22)
        Me.CmbBirthTown.TabIndex = 99
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpIndividual.SetValidationRule(Me.CmbBirthTown, ConditionValidationRule10)
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpAmla.SetValidationRule(Me.CmbBirthTown, ConditionValidationRule11)
        '
        'CmbBirthCountry
        '
        Me.CmbBirthCountry.Location = New System.Drawing.Point(451, 9)
        Me.CmbBirthCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBirthCountry.Name = "CmbBirthCountry"
        Me.CmbBirthCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBirthCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBirthCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBirthCountry.Properties.DropDownRows = 8
        Me.CmbBirthCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
