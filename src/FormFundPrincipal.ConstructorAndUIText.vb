' Builds a DevExpress form that edits principal records for a fund across individual, joint
' applicant and corporate sections, backed by typed service tables for principals, tagging, tax
' payers, addresses and investment criteria. Field initializers run first, after the implicit base
' constructor, including a business-date service call. The constructor then creates the designer
' controls, replaces their captions through ApplyUIText, and routes the ButtonPressed and
' ProcessNewValue events of every lookup editor to one shared handler each. The nationality lookup
' is the only one loaded and given columns here. Because the two handlers are shared, any
' behaviour that differs per editor must depend on the sender.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.RS_SDFTran
Imports FendarenServiceRef.RS_SDFTran.DSSDFTran
Imports FendarenServiceRef
Imports FendarenMultilingual.Class_EN_US
Imports FendarenCommonLib
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Spreadsheet
Imports System.Data.OleDb

Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These public fields start as empty strings, not Nothing, so code that compares or
    ''' concatenates them works even if nothing has assigned them.
    ''' </summary>
    Public m_Code As String = ""
    Public m_PrincipalCode As String = ""
    Public m_EditMode As String = ""

    ''' <summary>
    ''' The same typed table types are repeated across sections, so individual, joint applicant,
    ''' corporate and fund rows stay in separate instances. Loaded rows and rows being prepared for
    ''' saving are also kept in different tables, so filling one does not disturb the other.
    ''' </summary>
    Dim DTAmla As New aaAAAAmlaPrincipalSdfDataTable
    Dim DTAmlaTagging As New aaAAAAmlaTaggingSdfDataTable
    Dim DTAmlaTaggingJoint As New aaAAAAmlaTaggingSdfDataTable
    Dim DTCheckTagging As New aaAAAAmlaTaggingSdfDataTable
    Dim DTIndividual As New aaAAAAmlaPrincipalSdfDataTable
    Dim DTTagging As New aaAAAAmlaPrincipalSdfDataTable
    Dim DTCorporate As New aaAAAAmlaPrincipalSdfDataTable
    Dim DTSaveIndividual As New aaAAAAmlaPrincipalSdfDataTable
    Dim DTSaveJointApplicant As New aaAAAAmlaPrincipalSdfDataTable
    Dim DTSaveCorporate As New aaAAAAmlaPrincipalSdfDataTable
    Dim DTCorporateTax As New aaAAAAmlaTaxPayerSdfDataTable
    Dim DTIndividualTax As New aaAAAAmlaTaxPayerSdfDataTable
    Dim DTJointTax As New aaAAAAmlaTaxPayerSdfDataTable
    Dim DTAddress As New aaAAAAddressSdfDataTable
    Dim DTAddressJointApplicant As New aaAAAAddressSdfDataTable
    Dim DTAddressCorporate As New aaAAAAddressSdfDataTable
    Dim DTAddressFund As New aaAAAAddressSdfDataTable
    Dim DTInvestmentCriteria As New aaAAAAmlaInvestmentCriteriaSdfDataTable
    Dim DTSaveInvestment As New aaAAAAmlaInvestmentCriteriaSdfDataTable
    ''' <summary>
    ''' This counter is a class-level field, not a local, so every method that uses it shares it and
    ''' sees whatever value the last method left.
    ''' </summary>
    Dim i As Integer = 0
    Dim bIndividual As Boolean = False
    Dim bCorporate As Boolean = False
    Dim bControlPerson As Boolean = False
    ''' <summary>
    ''' The Integer literal 1 is implicitly converted to the String "1". This only compiles with
    ''' Option Strict Off. Code that reads it gets text, so a numeric comparison on it needs a
    ''' conversion.
    ''' </summary>
    Dim sAmlaRank As String = 1
    ''' <summary>
    ''' A repository item is an editor template that a grid column can reuse for in-place editing.
    ''' Keeping one per section as a field lets a single instance serve every row of that column.
    ''' </summary>
    Dim cmbCountryIDIndividual As New RepositoryItemLookUpEdit
    Dim cmbCountryIDJoint As New RepositoryItemLookUpEdit
    Dim cmbCountryIDCP As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' A field initializer, so this service call runs on every construction before
    ''' InitializeComponent. If it throws, the form cannot be created. The returned date stays fixed
    ''' for the life of the form, even if the form stays open across a business-day change.
    ''' </summary>
    Dim dtBoBizDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' The order matters: InitializeComponent must run first, because ApplyUIText and every
    ''' AddHandler below touch designer-created controls. Until then those controls are Nothing and
    ''' would raise NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Called after InitializeComponent, so these captions overwrite whatever text the designer
        ' assigned.
        ApplyUIText()

        ' Every lookup below shares this one handler for its editor buttons, so the handler must
        ' use the sender to tell the controls apart. Adding a new lookup means adding both a
        ' ButtonPressed line here and a ProcessNewValue line below, or the new editor behaves
        ' differently from the rest.
        AddHandler CmbCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBMailCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbJointApplicantCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbJointApplicantMailCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCorporateCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCorporateMailCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbEmployerCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        ' Employer city and state use the same handler as the country lookups, so the handler's
        ' city and state handling applies to the employer address as well.
        AddHandler CmbEmployerCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbEmployerState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbMailCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbMailState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbJointApplicantCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbJointApplicantState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbJointApplicantMailCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbJointApplicantMailState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCorporateCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCorporateState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCorporateMailCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCorporateMailState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbBirthCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbBirthTown.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbOtherNationality.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCompanyID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCorpCountryOfRegistration.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBNationality.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCorpClientTier.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbIndClientTier.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' PopulateColumns builds the dropdown columns from whatever data source the editor holds
        ' at that moment, so it has to follow the load call. ForceInitialize finishes the editor's
        ' pending initialization first, so the column build sees a fully set-up lookup.
        ' Nationality is the only lookup prepared this way in the constructor.
        LoadCMBCtrl(CMBNationality, Nothing)
        CMBNationality.Properties.ForceInitialize()
        CMBNationality.Properties.PopulateColumns()

        ' In a DevExpress lookup, ProcessNewValue is raised when the user types a value that is
        ' not in the list. This list covers the same set of editors as the ButtonPressed list
        ' above, only in a different order, so every lookup with the shared button behaviour also
        ' routes typed entries through one handler.
        AddHandler CmbCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbOtherNationality.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBMailCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbJointApplicantCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbJointApplicantMailCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCorporateCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCorporateMailCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbEmployerCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbEmployerCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbEmployerState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbMailCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbMailState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbJointApplicantCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbJointApplicantState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbJointApplicantMailCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbJointApplicantMailState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCorporateCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCorporateState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCorporateMailCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCorporateMailState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbBirthCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbBirthTown.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCompanyID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCorpCountryOfRegistration.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBNationality.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCorpClientTier.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbIndClientTier.ProcessNewValue, AddressOf comboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Captions come from the language object where a key exists. The rest are fixed English
    ''' literals, so only the keyed captions change with the language in use. Controls that are not
    ''' assigned here keep their designer text.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Read once into a local, so every caption below comes from the same language object
        ' instead of fetching MYLanguage on each line.
        Dim Lang = MYLanguage

        btnTag.Text = Lang.Btn_Tagging
        LblFundCode.Text = Lang.Lbl_FundCode
        LblClientType.Text = Lang.Lbl_ClientType
        LblPrincipal.Text = Lang.Lbl_Principal
        LblSalutation.Text = Lang.Lbl_Salutation
        LblSurname.Text = Lang.Lbl_Surname
        LblFirstname.Text = Lang.Lbl_FirstName
        LblOthername.Text = Lang.Lbl_OtherName
        LblGender.Text = Lang.Lbl_Gender
        LblDOB.Text = Lang.Lbl_DOB
        LblMaritalStatus.Text = Lang.Lbl_MaritalStatus
        LblICPassport.Text = Lang.Lbl_ICPassport
        LblRace.Text = Lang.Lbl_Race
        LblNationality.Text = Lang.Lbl_Nationality
        LblBirthCountry.Text = Lang.Lbl_BirthCountry
        LblBirthTown.Text = Lang.Lbl_BirthTown
        LblReligion.Text = Lang.Lbl_Religion
        LblOccupation.Text = Lang.Lbl_Occupation
        LblAnnualIncome.Text = Lang.Lbl_AnnualInc
        LblSourceOfIncome.Text = Lang.Lbl_IncomeSource
        LblTel.Text = Lang.Lbl_Telephone
        LblMobile.Text = Lang.Lbl_Mobile
        LblEmail.Text = Lang.Lbl_Email
        LblIncomeTaxNumber.Text = Lang.Lbl_ControlIncomeTax
        ' The residential and mailing labels share the same keys for address, postcode, city,
        ' state and country. Only the group headers set at the end of this method tell the two
        ' blocks apart on screen.
        LblAddress.Text = Lang.Lbl_Address
        LblMailingAddress.Text = Lang.Lbl_Address
        LblPostcode.Text = Lang.Lbl_Postcode
        LblMailingPostcode.Text = Lang.Lbl_Postcode
        LblCity.Text = Lang.Lbl_City
        LblMailingCity.Text = Lang.Lbl_City
        LblState.Text = Lang.Lbl_State
        LblMailingState.Text = Lang.Lbl_State
        LblCountry.Text = Lang.Lbl_Country
        LblMailingCountry.Text = Lang.Lbl_Country
        LblRisk.Text = Lang.Lbl_Risk
        LblEstimatedNetWorth.Text = Lang.Lbl_EstimatedNetWorth
        LblRelatedName.Text = Lang.Lbl_RelatedName
        LblRelatedRelationship.Text = Lang.Lbl_RelatedRelationship
        LblTaxDeclareIndividual.Text = Lang.Lbl_TaxDeclare
        LblEmployerName.Text = Lang.Lbl_EmployerName
        LblEmployerNatureOfBusiness.Text = Lang.Lbl_NatureofBusiness
        LblEmployerBusinessDetails.Text = Lang.Lbl_BusinessDetails
        LblEmployerAddress.Text = Lang.Lbl_Address
        LblEmployerPostcode.Text = Lang.Lbl_Postcode
        LblEmployerCountry.Text = Lang.Lbl_Country
        LblEmployerState.Text = Lang.Lbl_State
        LblEmployerCity.Text = Lang.Lbl_City
        LblEmployerDesignation.Text = Lang.Lbl_Designation
        LblEmployerYearEmployed.Text = Lang.Lbl_YearEmployed
        LblEmployerContact.Text = Lang.Lbl_Contact
        LblEmployerFax.Text = Lang.Lbl_Fax
        ' These captions are fixed English strings, not language keys, so they do not follow a
        ' language change.
        LblOtherMaritalStatus.Text = "Other Marital Status"
        LblOtherRace.Text = "Other Race"
        LblOtherNationality.Text = Lang.Lbl_OtherNationality
        LblOtherSourceOfIncome.Text = "Other Source Of Income"
        LblOtherOccupation.Text = "Other Occupation"
        LblOtherBusinessDetails.Text = "Other Business Details"
        LblKwspCode.Text = Lang.Lbl_KWSPCode
        LblEPFIslamic.Text = Lang.Lbl_EPFIslamic
        LblEPFIslamicEffectiveDate.Text = Lang.Lbl_EPFIslamicDate
        LblCoolingOffCount.Text = Lang.Lbl_CoolingCount
        ' The corporate cooling-off label reuses the individual's key, so both tabs always show
        ' identical text.
        lblCorpCoolingOffCount.Text = Lang.Lbl_CoolingCount
        LblClientStatus.Text = Lang.Lbl_Status
        LblAutoEmail.Text = Lang.Lbl_AutoEmail
        LblSecondIdentifierID.Text = Lang.Lbl_SecondIdentifierID
        LblSecondIdentifierMaturityDT.Text = Lang.Lbl_MaturityDate
        LblRelatedOrNot.Text = Lang.Lbl_Related
        LblCompanyID.Text = Lang.Lbl_CompanyId
        ' The main and secondary contact person labels reuse generic keys such as name and
        ' telephone. The main and secondary group headers assigned later are what distinguish the
        ' two blocks.
        LblTContactPerson.Text = Lang.Lbl_Name
        LblTDesignation.Text = Lang.Lbl_Designation
        LblTICNumber.Text = Lang.Lbl_ICNumber
        LblTTel.Text = Lang.Lbl_Telephone
        LblTMobile.Text = Lang.Lbl_Mobile
        LblTEmail.Text = Lang.Lbl_Email
        LblTSecContactPerson.Text = Lang.Lbl_Name
        LblTSecDesignation.Text = Lang.Lbl_Designation
        LblTSecICNumber.Text = Lang.Lbl_ICNumber
        LblTSecTel.Text = Lang.Lbl_Telephone
        LblTSecMobile.Text = Lang.Lbl_Mobile
        LblTSecEmail.Text = Lang.Lbl_Email

        ' Labels for the tagging fields shown with the tagging group header set at the end of this
        ' method.
        LblTagControlPerson.Text = Lang.Lbl_ControlPerson
        LblTagRank.Text = Lang.Lbl_Rank
        LblBeneficialFlag.Text = Lang.Lbl_Beneficial
        LblRelationship.Text = Lang.Lbl_Relationship
        LblIndivInceptionDate.Text = Lang.Lbl_DateOfInception
        ' These four literals carry their own trailing colon as part of the text.
        LblIndClientTier.Text = "Client Tier:"
        LblMResidenceType.Text = "Residence TypeOf:"
        LblNoOfDependent.Text = "No Of Dependent:"
        LblEducationLevel.Text = "Education Level:"

        ' Joint applicant labels reuse the individual section's keys, so renaming a key's text
        ' changes both sections together.
        LblJointApplicantPrincipal.Text = Lang.Lbl_Principal
        LblJointApplicantSalutation.Text = Lang.Lbl_Salutation
        LblJointApplicantSurname.Text = Lang.Lbl_Surname
        LblJointApplicantFirstname.Text = Lang.Lbl_FirstName
        LblJointApplicantOthername.Text = Lang.Lbl_OtherName
        LblJointApplicantICPassport.Text = Lang.Lbl_ICPassport
        LblJointApplicantDOB.Text = Lang.Lbl_DOB
        LblJointApplicantGender.Text = Lang.Lbl_Gender
        LblJointApplicantOccupation.Text = Lang.Lbl_Occupation
        LblJointApplicantContact.Text = Lang.Lbl_Contact
        LblJointApplicantEmail.Text = Lang.Lbl_Email
        LblJointApplicantAnnualIncome.Text = Lang.Lbl_AnnualInc
        LblJointApplicantSourceOfIncome.Text = Lang.Lbl_IncomeSource
        LblJointApplicantRelation.Text = Lang.Lbl_Relation
        LblJointApplicantAddress.Text = Lang.Lbl_Address
        LblJointApplicantPostcode.Text = Lang.Lbl_Postcode
        LblJointApplicantCountry.Text = Lang.Lbl_Country
        LblJointApplicantState.Text = Lang.Lbl_State
        LblJointApplicantCity.Text = Lang.Lbl_City
        LblJointApplicantMailAddress.Text = Lang.Lbl_Address
        LblJointApplicantMailPostcode.Text = Lang.Lbl_Postcode
        LblJointApplicantMailCountry.Text = Lang.Lbl_Country
        LblJointApplicantMailState.Text = Lang.Lbl_State
        LblJointApplicantMailCity.Text = Lang.Lbl_City
        LblTaxDeclareJointApplicant.Text = Lang.Lbl_TaxDeclare
        LblOtherJASourceOfIncome.Text = Lang.Lbl_CorporateOthers

        ' Corporate section labels. The status caption below is a literal, so it does not follow
        ' the language object like its neighbours.
        LblCorporatePrincipal.Text = Lang.Lbl_Principal
        LblCorporateName.Text = Lang.Lbl_CorporateName
        LblCompanyRegNo.Text = Lang.Lbl_CompRegNo
        LblNatureOfBusiness.Text = Lang.Lbl_NatureofBusiness
        LblInceptionDate.Text = Lang.Lbl_DateOfInception
        LblStatus.Text = "Corp Status"
        LblCompSourceOfIncome.Text = Lang.Lbl_IncomeSource
        LblEntityType.Text = Lang.Lbl_EntityType
        LblDepartment.Text = Lang.Lbl_Department
        LblCorporateAddress.Text = Lang.Lbl_Address
        LblCorporatePostcode.Text = Lang.Lbl_Postcode
        LblCorporateCountry.Text = Lang.Lbl_Country
        LblCorporateCity.Text = Lang.Lbl_City
        LblCorporateState.Text = Lang.Lbl_State
        LblCorporateMailAddress.Text = Lang.Lbl_Address
        LblCorporateMailPostcode.Text = Lang.Lbl_Postcode
        LblCorporateMailCountry.Text = Lang.Lbl_Country
        LblCorporateMailCity.Text = Lang.Lbl_City
        LblCorporateMailState.Text = Lang.Lbl_State
        LblTaxDeclareCorporate.Text = Lang.Lbl_TaxDeclare
        ' The two designation and department labels share one key; the person labels beside them
        ' are what tell the first and second contact apart.
        LblContactPerson1.Text = Lang.Lbl_ContactPerson1
        LblContactPerson2.Text = Lang.Lbl_ContactPerson2
        LblDesignationDepartment1.Text = Lang.Lbl_DesignationDepartment
        LblDesignationDepartment2.Text = Lang.Lbl_DesignationDepartment
        LblCorporateOthers.Text = "Other Source of Income"
        LblCorporateTelephone.Text = Lang.Lbl_CorporateTelephone
        LblCorporateEmail.Text = Lang.Lbl_Email
        LblOtherStatus.Text = "Other Corp Status"
        LblCorpEPFIslamic.Text = Lang.Lbl_EPFIslamic
        LblCorpEPFIslamicEffectiveDate.Text = Lang.Lbl_EPFIslamicDate
        LblCorpClientStatus.Text = Lang.Lbl_Status
        LblCorpAutoEmail.Text = Lang.Lbl_AutoEmail
        LblCorpSecondIdentifierID.Text = Lang.Lbl_SecondIdentifierID
        LblCorpSecondIdentifierMaturityDT.Text = Lang.Lbl_MaturityDate
        LblCorpRelatedOrNot.Text = Lang.Lbl_Related
        LblCorpCompanyID.Text = Lang.Lbl_CompanyId
        LblCorpTContactPerson.Text = Lang.Lbl_Name
        LblCorpTDesignation.Text = Lang.Lbl_Designation
        LblCorpTICNumber.Text = Lang.Lbl_ICNumber
        LblCorpTTel.Text = Lang.Lbl_Telephone
        LblCorpTMobile.Text = Lang.Lbl_Mobile
        LblCorpTEmail.Text = Lang.Lbl_Email
        LblCorpTSecContactPerson.Text = Lang.Lbl_Name
        LblCorpTSecDesignation.Text = Lang.Lbl_Designation
        LblCorpTSecICNumber.Text = Lang.Lbl_ICNumber
        LblCorpTSecTel.Text = Lang.Lbl_Telephone
        LblCorpTSecMobile.Text = Lang.Lbl_Mobile
        LblCorpTSecEmail.Text = Lang.Lbl_Email
        ' Corporate capital and source-of-fund captions are literals with colons, unlike the keyed
        ' corporate labels above.
        LblSourceOfFund.Text = "Source of Fund:"
        LblAuthorizedCapital.Text = "Authorized Capital:"
        LblPaidUpCapital.Text = "Paid-Up Capital:"
        LblCorpClientTier.Text = "Client Tier:"
        LblCorpRisk.Text = Lang.Lbl_Risk

        ' The form title is a fixed literal, so it stays in English whatever language object is
        ' loaded.
        Me.Text = "Portfolio Fund AMLA"
        ' Group headers give context to the shared field labels. The same add, mailing add and tax
        ' keys are reused for each section's group, so the tab a group sits on is what separates
        ' individual, joint applicant and corporate.
        GroupControlAdd.Text = Lang.Hdr_GroupControlAdd
        GroupControlMailingAdd.Text = Lang.Hdr_GroupControlMailingAdd
        GroupControlCorporate.Text = Lang.Hdr_GroupControlCorporate
        GroupControlCriteria.Text = Lang.Hdr_GroupControlCriteria
        GroupControlIndividual.Text = Lang.Hdr_GroupControlIndividual
        GroupControlIndividualRelation.Text = Lang.Hdr_GroupControlRelation
        GroupControlTaxIndividual.Text = Lang.Hdr_GroupControlTax
        GroupControlEmployer.Text = Lang.Hdr_GroupControlEmployer
        GroupControlJointApplicant.Text = Lang.Hdr_GroupControlJointApplicant
        GroupControlJointApplicantAdd.Text = Lang.Hdr_GroupControlAdd
        GroupControlJointApplicantMailingAdd.Text = Lang.Hdr_GroupControlMailingAdd
        GroupControlJointApplicantTax.Text = Lang.Hdr_GroupControlTax
        GroupControlAuthorizedSign.Text = Lang.Hdr_GroupControlAuthorizedSign
        GroupControlCorporateAdd.Text = Lang.Hdr_GroupControlAdd
        GroupControlCorporateMailingAdd.Text = Lang.Hdr_GroupControlMailingAdd
        GroupControlCorporateTax.Text = Lang.Hdr_GroupControlTax
        GCInvestmentDetails.Text = Lang.Hdr_GCInvestmentDetails
        GCInvestmentAssetClient.Text = Lang.Hdr_GCInvestmentAssetClient
        ' The main and secondary contact headers reuse the same keys for the individual and
        ' corporate tabs.
        GroupControlMainDetails.Text = Lang.Hdr_MainContactPersonDetails
        GroupControlSecDetails.Text = Lang.Hdr_SecContactPersonDetails
        GroupControlCorpMainDetails.Text = Lang.Hdr_MainContactPersonDetails
        GroupControlCorpSecDetails.Text = Lang.Hdr_SecContactPersonDetails
        GCTagging.Text = Lang.Hdr_FundAmlaTagging
        ' The last headers are literals, or are set through Me, and so do not come from the
        ' language object.
        GroupControlIsVulnerable.Text = "Vulnerable Declaration"
        GCRelatedParties.Text = "Related Parties"
        Me.GCDirector.Text = "Particular of Directors"
        Me.GCShareHolders.Text = "Particular of Shareholders"
        Me.GCSignatory.Text = "Particular of Authorised Signatory"
    End Sub

End Class
