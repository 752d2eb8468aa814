' A partial form class for a controlling person that holds the fund code, principal and
' controlling person passed in by its caller, along with typed tables for tax and address rows.
' The constructor first builds the designer controls, then sets every caption from the shared
' language object. It then attaches one shared ButtonPressed handler and one shared
' ProcessNewValue handler to each of eight location lookup combos. The setters only store strings,
' so callers set them before the form's data is used.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Partial Public Class FormFundControlPerson
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These three fields start as empty strings, so reading them before any setter runs gives ""
    ''' rather than Nothing.
    ''' </summary>
    Dim m_Code As String = ""
    Dim m_Principal As String = ""
    Dim m_ControlPerson As String = ""
    ''' <summary>
    ''' This only stores the code, which Load shows in the locked fund picker and new tax rows take,
    ''' so it is set before the form is shown; setting it does not refresh the form by itself.
    ''' </summary>
    Public Sub SetFundCode(ByVal v_sFundCode As String)
        m_Code = v_sFundCode
    End Sub

    ''' <summary>
    ''' Like SetFundCode, this and SetControlPerson only store the value and do not refresh the
    ''' form.
    ''' </summary>
    Public Sub SetPrincipal(ByVal v_Principal As String)
        m_Principal = v_Principal
    End Sub
    Public Sub SetControlPerson(ByVal v_ControlPerson As String)
        m_ControlPerson = v_ControlPerson
    End Sub

    Dim i As Integer = 0

    Dim cmbCountryIDCP As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Both typed tables are created empty with each form instance and are not shared between
    ''' forms.
    ''' </summary>
    Dim DTTax As New RS_SDFTran.dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable
    Private DTAddress As New RS_SDFTran.dsSDFTran.aaAAAAddressSdfDataTable
    Public Sub New()

        ' InitializeComponent must run first because it creates the labels and combos. ApplyUIText
        ' and AddHandler would throw NullReferenceException on controls that are still Nothing.
        Me.InitializeComponent()
        Me.ApplyUIText()
        ' All eight combos share one ButtonPressed handler, and below one ProcessNewValue handler,
        ' so each handler must tell them apart by sender. A new location combo needs adding to
        ' both lists, and registering here attaches the handlers once per form instance.
        AddHandler Me.CmbCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.CMBMailCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.CmbCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.CmbState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.CmbMailCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.CmbMailState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.CmbBirthCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.CmbBirthTown.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler Me.CmbCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.CMBMailCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.CmbCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.CmbState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.CmbMailCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.CmbMailState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.CmbBirthCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.CmbBirthTown.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub

    Private Sub ApplyUIText()
        ' The With block evaluates MainMdl.MYLanguage once, so every caption below comes from the
        ' same language object.
        With MainMdl.MYLanguage
            Me.LblFundCode.Text = .Lbl_FundCode
            Me.LblPrincipal.Text = .Lbl_Principal
            Me.LblSalutation.Text = .Lbl_Salutation
            Me.LblSurname.Text = .Lbl_Surname
            Me.LblFirstname.Text = .Lbl_FirstName
            Me.LblOthername.Text = .Lbl_OtherName
            Me.LblGender.Text = .Lbl_Gender
            Me.LblDOB.Text = .Lbl_DOB
            Me.LblMaritalStatus.Text = .Lbl_MaritalStatus
            Me.LblICPassport.Text = .Lbl_ICPassport
            Me.LblRace.Text = .Lbl_Race
            Me.LblNationality.Text = .Lbl_Nationality
            Me.LblReligion.Text = .Lbl_Religion
            Me.LblOccupation.Text = .Lbl_Occupation
            Me.LblAnnualIncome.Text = .Lbl_AnnualInc
            Me.LblSourceOfIncome.Text = .Lbl_IncomeSource
            Me.LblTel.Text = .Lbl_Telephone
            Me.LblMobile.Text = .Lbl_Mobile
            Me.LblEmail.Text = .Lbl_Email
            Me.LblIncomeTaxNumber.Text = .Lbl_ControlIncomeTax

            ' Residential and mailing labels take the same strings, so changing one entry in
            ' MYLanguage changes both address groups.
            Me.LblAddress.Text = .Lbl_Address
            Me.LblMailingAddress.Text = .Lbl_Address
            Me.LblPostcode.Text = .Lbl_Postcode
            Me.LblMailingPostcode.Text = .Lbl_Postcode
            Me.LblCity.Text = .Lbl_City
            Me.LblMailingCity.Text = .Lbl_City
            Me.LblState.Text = .Lbl_State
            Me.LblMailingState.Text = .Lbl_State
            Me.LblCountry.Text = .Lbl_Country
            Me.LblMailingCountry.Text = .Lbl_Country

            Me.LblControlPerson.Text = .Lbl_ControlPerson
            Me.LblLegalPerson.Text = .Lbl_LegalPerson
            Me.LblControlPersonTrust.Text = .Lbl_ControlPersonTrust
            Me.LblLegalArrangement.Text = .Lbl_LegalArrangement
            Me.LblDesignation.Text = .Lbl_Designation
            Me.LblDepartment.Text = .Lbl_Department
            Me.LblTaxDeclareControlPerson.Text = .Lbl_TaxDeclare
            Me.LblRelatedName.Text = .Lbl_RelatedName
            Me.LblRelatedRelationship.Text = .Lbl_RelatedRelationship

            Me.LblLegalName.Text = .Lbl_LegalName
            Me.LblBirthCountry.Text = .Lbl_BirthCountry
            Me.LblBirthTown.Text = .Lbl_BirthTown

            ' The window title is a fixed literal and, unlike every other caption here, does not
            ' follow the language object.
            Me.Text = "Controlling Person"
            Me.GroupControlAdd.Text = .Hdr_GroupControlAdd
            Me.GroupControlMailingAdd.Text = .Hdr_GroupControlMailingAdd
            Me.GroupControl1.Text = .Hdr_GroupControlControlPerson
            Me.GroupControl2.Text = .Hdr_GroupControlTax
            Me.GroupControlIndividualRelation.Text = .Hdr_GroupControlRelation
        End With
    End Sub

End Class
