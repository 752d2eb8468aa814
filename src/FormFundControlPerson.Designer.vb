Partial Class FormFundControlPerson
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
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CmbBirthCountry = New FendarenControls.FendarenLookUpEdit()
        Me.TxtPrincipal = New DevExpress.XtraEditors.TextEdit()
        Me.LblPrincipal = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDepartment = New DevExpress.XtraEditors.TextEdit()
        Me.LblDepartment = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDesignation = New DevExpress.XtraEditors.TextEdit()
        Me.LblDesignation = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLegalName = New DevExpress.XtraEditors.TextEdit()
        Me.CmbPLACP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbPTCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbPLPCP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblLegalName = New DevExpress.XtraEditors.LabelControl()
        Me.LblLegalArrangement = New DevExpress.XtraEditors.LabelControl()
        Me.LblControlPersonTrust = New DevExpress.XtraEditors.LabelControl()
        Me.LblLegalPerson = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAnnualIncome = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSourceIncome = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbOccupation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbReligion = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CMBNationality = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbBirthTown = New FendarenControls.FendarenLookUpEdit()
        Me.CmbRace = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtDob = New DevExpress.XtraEditors.DateEdit()
        Me.CmbMaritalStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbGender = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbSalutation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtIncomeTaxNumber = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTel = New DevExpress.XtraEditors.TextEdit()
        Me.TxtICPassport = New DevExpress.XtraEditors.TextEdit()
        Me.TxtOthername = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFirstname = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSurname = New DevExpress.XtraEditors.TextEdit()
        Me.TxtControlPerson = New DevExpress.XtraEditors.TextEdit()
        Me.LblIncomeTaxNumber = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.LblAnnualIncome = New DevExpress.XtraEditors.LabelControl()
        Me.LblSourceOfIncome = New DevExpress.XtraEditors.LabelControl()
        Me.LblMobile = New DevExpress.XtraEditors.LabelControl()
        Me.LblTel = New DevExpress.XtraEditors.LabelControl()
        Me.LblOccupation = New DevExpress.XtraEditors.LabelControl()
        Me.LblReligion = New DevExpress.XtraEditors.LabelControl()
        Me.LblNationality = New DevExpress.XtraEditors.LabelControl()
        Me.LblICPassport = New DevExpress.XtraEditors.LabelControl()
        Me.LblBirthTown = New DevExpress.XtraEditors.LabelControl()
        Me.LblBirthCountry = New DevExpress.XtraEditors.LabelControl()
        Me.LblRace = New DevExpress.XtraEditors.LabelControl()
        Me.LblDOB = New DevExpress.XtraEditors.LabelControl()
        Me.LblMaritalStatus = New DevExpress.XtraEditors.LabelControl()
        Me.LblGender = New DevExpress.XtraEditors.LabelControl()
        Me.LblOthername = New DevExpress.XtraEditors.LabelControl()
        Me.LblFirstname = New DevExpress.XtraEditors.LabelControl()
        Me.LblSurname = New DevExpress.XtraEditors.LabelControl()
        Me.LblSalutation = New DevExpress.XtraEditors.LabelControl()
        Me.LblControlPerson = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControlIndividualRelation = New DevExpress.XtraEditors.GroupControl()
        Me.CmbRelatedRelationship = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtRelatedName = New DevExpress.XtraEditors.TextEdit()
        Me.LblRelatedRelationship = New DevExpress.XtraEditors.LabelControl()
        Me.LblRelatedName = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControlMailingAdd = New DevExpress.XtraEditors.GroupControl()
        Me.CmbMailCity = New FendarenControls.FendarenLookUpEdit()
        Me.CmbMailState = New FendarenControls.FendarenLookUpEdit()
        Me.CMBMailCountry = New FendarenControls.FendarenLookUpEdit()
        Me.TxtMailingPostcode = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMailingAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LblMailingCity = New DevExpress.XtraEditors.LabelControl()
        Me.LblMailingState = New DevExpress.XtraEditors.LabelControl()
        Me.LblMailingCountry = New DevExpress.XtraEditors.LabelControl()
        Me.LblMailingPostcode = New DevExpress.XtraEditors.LabelControl()
        Me.LblMailingAddress = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControlAdd = New DevExpress.XtraEditors.GroupControl()
        Me.CmbCity = New FendarenControls.FendarenLookUpEdit()
        Me.CmbState = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCountry = New FendarenControls.FendarenLookUpEdit()
        Me.TxtPostcode = New DevExpress.XtraEditors.TextEdit()
        Me.TxtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LblCity = New DevExpress.XtraEditors.LabelControl()
        Me.LblState = New DevExpress.XtraEditors.LabelControl()
        Me.LblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.LblPostcode = New DevExpress.XtraEditors.LabelControl()
        Me.LblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcControlPerson = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbReasonCPLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gcReasonDetails = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbTaxDeclare = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTaxDeclareControlPerson = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEditSameAdd = New DevExpress.XtraEditors.CheckEdit()
        Me.dvpPage1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpPage2 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.TxtOtherRelation = New DevExpress.XtraEditors.TextEdit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CmbBirthCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrincipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDesignation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLegalName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPLACP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPTCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPLPCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAnnualIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSourceIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbOccupation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbReligion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBirthTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDob.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDob.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSalutation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIncomeTaxNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtICPassport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOthername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFirstname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSurname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtControlPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlIndividualRelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlIndividualRelation.SuspendLayout()
        CType(Me.CmbRelatedRelationship.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRelatedName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.GroupControlMailingAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlMailingAdd.SuspendLayout()
        CType(Me.CmbMailCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMailState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBMailCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailingPostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailingAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAdd.SuspendLayout()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbReasonCPLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTaxDeclare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditSameAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherRelation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WizardPage1, Me.WizardPage2, Me.CompletionWizardPage1})
        Me.WizardControl1.Size = New System.Drawing.Size(943, 801)
        Me.WizardControl1.UseAcceptButton = False
        Me.WizardControl1.UseCancelButton = False
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.GroupControl1)
        Me.WizardPage1.Controls.Add(Me.GroupControlIndividualRelation)
        Me.WizardPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(903, 623)
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CmbBirthCountry)
        Me.GroupControl1.Controls.Add(Me.TxtPrincipal)
        Me.GroupControl1.Controls.Add(Me.LblPrincipal)
        Me.GroupControl1.Controls.Add(Me.CmbFundCode)
        Me.GroupControl1.Controls.Add(Me.LblFundCode)
        Me.GroupControl1.Controls.Add(Me.TxtDepartment)
        Me.GroupControl1.Controls.Add(Me.LblDepartment)
        Me.GroupControl1.Controls.Add(Me.TxtDesignation)
        Me.GroupControl1.Controls.Add(Me.LblDesignation)
        Me.GroupControl1.Controls.Add(Me.TxtLegalName)
        Me.GroupControl1.Controls.Add(Me.CmbPLACP)
        Me.GroupControl1.Controls.Add(Me.CmbPTCP)
        Me.GroupControl1.Controls.Add(Me.CmbPLPCP)
        Me.GroupControl1.Controls.Add(Me.LblLegalName)
        Me.GroupControl1.Controls.Add(Me.LblLegalArrangement)
        Me.GroupControl1.Controls.Add(Me.LblControlPersonTrust)
        Me.GroupControl1.Controls.Add(Me.LblLegalPerson)
        Me.GroupControl1.Controls.Add(Me.CmbAnnualIncome)
        Me.GroupControl1.Controls.Add(Me.cmbSourceIncome)
        Me.GroupControl1.Controls.Add(Me.CmbOccupation)
        Me.GroupControl1.Controls.Add(Me.CmbReligion)
        Me.GroupControl1.Controls.Add(Me.CMBNationality)
        Me.GroupControl1.Controls.Add(Me.CmbBirthTown)
        Me.GroupControl1.Controls.Add(Me.CmbRace)
        Me.GroupControl1.Controls.Add(Me.dtDob)
        Me.GroupControl1.Controls.Add(Me.CmbMaritalStatus)
        Me.GroupControl1.Controls.Add(Me.CmbGender)
        Me.GroupControl1.Controls.Add(Me.CmbSalutation)
        Me.GroupControl1.Controls.Add(Me.TxtIncomeTaxNumber)
        Me.GroupControl1.Controls.Add(Me.TxtEmail)
        Me.GroupControl1.Controls.Add(Me.TxtMobile)
        Me.GroupControl1.Controls.Add(Me.TxtTel)
        Me.GroupControl1.Controls.Add(Me.TxtICPassport)
        Me.GroupControl1.Controls.Add(Me.TxtOthername)
        Me.GroupControl1.Controls.Add(Me.TxtFirstname)
        Me.GroupControl1.Controls.Add(Me.TxtSurname)
        Me.GroupControl1.Controls.Add(Me.TxtControlPerson)
        Me.GroupControl1.Controls.Add(Me.LblIncomeTaxNumber)
        Me.GroupControl1.Controls.Add(Me.LblEmail)
        Me.GroupControl1.Controls.Add(Me.LblAnnualIncome)
        Me.GroupControl1.Controls.Add(Me.LblSourceOfIncome)
        Me.GroupControl1.Controls.Add(Me.LblMobile)
        Me.GroupControl1.Controls.Add(Me.LblTel)
        Me.GroupControl1.Controls.Add(Me.LblOccupation)
        Me.GroupControl1.Controls.Add(Me.LblReligion)
        Me.GroupControl1.Controls.Add(Me.LblNationality)
        Me.GroupControl1.Controls.Add(Me.LblICPassport)
        Me.GroupControl1.Controls.Add(Me.LblBirthTown)
        Me.GroupControl1.Controls.Add(Me.LblBirthCountry)
        Me.GroupControl1.Controls.Add(Me.LblRace)
        Me.GroupControl1.Controls.Add(Me.LblDOB)
        Me.GroupControl1.Controls.Add(Me.LblMaritalStatus)
        Me.GroupControl1.Controls.Add(Me.LblGender)
        Me.GroupControl1.Controls.Add(Me.LblOthername)
        Me.GroupControl1.Controls.Add(Me.LblFirstname)
        Me.GroupControl1.Controls.Add(Me.LblSurname)
        Me.GroupControl1.Controls.Add(Me.LblSalutation)
        Me.GroupControl1.Controls.Add(Me.LblControlPerson)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(894, 510)
        Me.GroupControl1.TabIndex = 100
        Me.GroupControl1.Text = "GroupControl1"
        '
        'CmbBirthCountry
        '
        Me.CmbBirthCountry.Location = New System.Drawing.Point(649, 36)
        Me.CmbBirthCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBirthCountry.Name = "CmbBirthCountry"
        Me.CmbBirthCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBirthCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBirthCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBirthCountry.Properties.DropDownRows = 8
        Me.CmbBirthCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbBirthCountry.Properties.HotTrackItems = False
        Me.CmbBirthCountry.Properties.NullText = ""
        Me.CmbBirthCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBirthCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBirthCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBirthCountry.Size = New System.Drawing.Size(233, 22)
        Me.CmbBirthCountry.TabIndex = 15
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.CmbBirthCountry, ConditionValidationRule1)
        '
        'TxtPrincipal
        '
        Me.TxtPrincipal.Location = New System.Drawing.Point(145, 68)
        Me.TxtPrincipal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPrincipal.Name = "TxtPrincipal"
        Me.TxtPrincipal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrincipal.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrincipal.Size = New System.Drawing.Size(233, 22)
        Me.TxtPrincipal.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.TxtPrincipal, ConditionValidationRule2)
        '
        'LblPrincipal
        '
        Me.LblPrincipal.Location = New System.Drawing.Point(17, 71)
        Me.LblPrincipal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipal.Name = "LblPrincipal"
        Me.LblPrincipal.Size = New System.Drawing.Size(64, 16)
        Me.LblPrincipal.TabIndex = 130
        Me.LblPrincipal.Text = "LblPrincipal"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(145, 36)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(233, 22)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.CmbFundCode, ConditionValidationRule3)
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(17, 39)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 128
        Me.LblFundCode.Text = "LblFundCode"
        '
        'TxtDepartment
        '
        Me.TxtDepartment.Location = New System.Drawing.Point(649, 327)
        Me.TxtDepartment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDepartment.Name = "TxtDepartment"
        Me.TxtDepartment.Size = New System.Drawing.Size(233, 22)
        Me.TxtDepartment.TabIndex = 24
        '
        'LblDepartment
        '
        Me.LblDepartment.Location = New System.Drawing.Point(397, 331)
        Me.LblDepartment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDepartment.Name = "LblDepartment"
        Me.LblDepartment.Size = New System.Drawing.Size(83, 16)
        Me.LblDepartment.TabIndex = 126
        Me.LblDepartment.Text = "LblDepartment"
        '
        'TxtDesignation
        '
        Me.TxtDesignation.Location = New System.Drawing.Point(649, 295)
        Me.TxtDesignation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDesignation.Name = "TxtDesignation"
        Me.TxtDesignation.Size = New System.Drawing.Size(233, 22)
        Me.TxtDesignation.TabIndex = 23
        '
        'LblDesignation
        '
        Me.LblDesignation.Location = New System.Drawing.Point(397, 299)
        Me.LblDesignation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDesignation.Name = "LblDesignation"
        Me.LblDesignation.Size = New System.Drawing.Size(82, 16)
        Me.LblDesignation.TabIndex = 124
        Me.LblDesignation.Text = "LblDesignation"
        '
        'TxtLegalName
        '
        Me.TxtLegalName.Location = New System.Drawing.Point(649, 359)
        Me.TxtLegalName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLegalName.Name = "TxtLegalName"
        Me.TxtLegalName.Size = New System.Drawing.Size(233, 22)
        Me.TxtLegalName.TabIndex = 25
        '
        'CmbPLACP
        '
        Me.CmbPLACP.Location = New System.Drawing.Point(649, 455)
        Me.CmbPLACP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPLACP.Name = "CmbPLACP"
        Me.CmbPLACP.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbPLACP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPLACP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPLACP.Properties.Items.AddRange(New Object() {"Settlor - equivalent", "Trustee - equivalent", "Protector - equivalent", "Beneficiary - equivalent", "Other - equivalent"})
        Me.CmbPLACP.Size = New System.Drawing.Size(233, 22)
        Me.CmbPLACP.TabIndex = 28
        '
        'CmbPTCP
        '
        Me.CmbPTCP.Location = New System.Drawing.Point(649, 423)
        Me.CmbPTCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPTCP.Name = "CmbPTCP"
        Me.CmbPTCP.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbPTCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPTCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPTCP.Properties.Items.AddRange(New Object() {"Settlor", "Trustee", "Protector", "Beneficiary", "Other"})
        Me.CmbPTCP.Size = New System.Drawing.Size(233, 22)
        Me.CmbPTCP.TabIndex = 27
        '
        'CmbPLPCP
        '
        Me.CmbPLPCP.Location = New System.Drawing.Point(649, 391)
        Me.CmbPLPCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPLPCP.Name = "CmbPLPCP"
        Me.CmbPLPCP.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbPLPCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPLPCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPLPCP.Properties.Items.AddRange(New Object() {"Control by ownership", "Control by other means", "Senior managing official"})
        Me.CmbPLPCP.Size = New System.Drawing.Size(233, 22)
        Me.CmbPLPCP.TabIndex = 26
        '
        'LblLegalName
        '
        Me.LblLegalName.Location = New System.Drawing.Point(397, 362)
        Me.LblLegalName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLegalName.Name = "LblLegalName"
        Me.LblLegalName.Size = New System.Drawing.Size(79, 16)
        Me.LblLegalName.TabIndex = 118
        Me.LblLegalName.Text = "LblLegalName"
        '
        'LblLegalArrangement
        '
        Me.LblLegalArrangement.Location = New System.Drawing.Point(397, 458)
        Me.LblLegalArrangement.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLegalArrangement.Name = "LblLegalArrangement"
        Me.LblLegalArrangement.Size = New System.Drawing.Size(121, 16)
        Me.LblLegalArrangement.TabIndex = 117
        Me.LblLegalArrangement.Text = "LblLegalArrangement"
        '
        'LblControlPersonTrust
        '
        Me.LblControlPersonTrust.Location = New System.Drawing.Point(397, 427)
        Me.LblControlPersonTrust.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblControlPersonTrust.Name = "LblControlPersonTrust"
        Me.LblControlPersonTrust.Size = New System.Drawing.Size(126, 16)
        Me.LblControlPersonTrust.TabIndex = 116
        Me.LblControlPersonTrust.Text = "LblControlPersonTrust"
        '
        'LblLegalPerson
        '
        Me.LblLegalPerson.Location = New System.Drawing.Point(397, 394)
        Me.LblLegalPerson.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLegalPerson.Name = "LblLegalPerson"
        Me.LblLegalPerson.Size = New System.Drawing.Size(85, 16)
        Me.LblLegalPerson.TabIndex = 115
        Me.LblLegalPerson.Text = "LblLegalPerson"
        '
        'CmbAnnualIncome
        '
        Me.CmbAnnualIncome.Location = New System.Drawing.Point(649, 263)
        Me.CmbAnnualIncome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbAnnualIncome.Name = "CmbAnnualIncome"
        Me.CmbAnnualIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAnnualIncome.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAnnualIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbAnnualIncome.Properties.Items.AddRange(New Object() {"Up to RM50,000", "RM50,001 to RM100,000", "RM100,001 to RM300,000", "Above RM300,000"})
        Me.CmbAnnualIncome.Size = New System.Drawing.Size(233, 22)
        Me.CmbAnnualIncome.TabIndex = 22
        '
        'cmbSourceIncome
        '
        Me.cmbSourceIncome.Location = New System.Drawing.Point(649, 231)
        Me.cmbSourceIncome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSourceIncome.Name = "cmbSourceIncome"
        Me.cmbSourceIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbSourceIncome.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSourceIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSourceIncome.Properties.Items.AddRange(New Object() {"Business", "Investment", "Employment", "Savings", "Inheritance", "Others"})
        Me.cmbSourceIncome.Size = New System.Drawing.Size(233, 22)
        Me.cmbSourceIncome.TabIndex = 21
        '
        'CmbOccupation
        '
        Me.CmbOccupation.Location = New System.Drawing.Point(649, 101)
        Me.CmbOccupation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbOccupation.Name = "CmbOccupation"
        Me.CmbOccupation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbOccupation.Properties.Appearance.Options.UseBackColor = True
        Me.CmbOccupation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbOccupation.Properties.Items.AddRange(New Object() {"Student", "Clerical", "Executive", "Managerial", "Sr Management", "Director", "Businessman", "Housewife", "Pensioner", "Professional(Dr/Lawyers/Engineer)", "Others"})
        Me.CmbOccupation.Size = New System.Drawing.Size(233, 22)
        Me.CmbOccupation.TabIndex = 17
        '
        'CmbReligion
        '
        Me.CmbReligion.Location = New System.Drawing.Point(145, 455)
        Me.CmbReligion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbReligion.Name = "CmbReligion"
        Me.CmbReligion.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbReligion.Properties.Appearance.Options.UseBackColor = True
        Me.CmbReligion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbReligion.Properties.Items.AddRange(New Object() {"Islam", "Buddhist", "Christian", "Hindu", "Others"})
        Me.CmbReligion.Size = New System.Drawing.Size(233, 22)
        Me.CmbReligion.TabIndex = 13
        '
        'CMBNationality
        '
        Me.CMBNationality.Location = New System.Drawing.Point(145, 423)
        Me.CMBNationality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CMBNationality.Name = "CMBNationality"
        Me.CMBNationality.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CMBNationality.Properties.Appearance.Options.UseBackColor = True
        Me.CMBNationality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CMBNationality.Properties.Items.AddRange(New Object() {"Malaysia, Bumiputera", "Malaysian, Non Bumiputera", "Non Malaysian", "Others(US Citizen/Resident/Permanent Resident/Green Card Holder)"})
        Me.CMBNationality.Size = New System.Drawing.Size(233, 22)
        Me.CMBNationality.TabIndex = 12
        '
        'CmbBirthTown
        '
        Me.CmbBirthTown.Location = New System.Drawing.Point(649, 68)
        Me.CmbBirthTown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBirthTown.Name = "CmbBirthTown"
        Me.CmbBirthTown.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBirthTown.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBirthTown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBirthTown.Properties.DropDownRows = 8
        Me.CmbBirthTown.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbBirthTown.Properties.HotTrackItems = False
        Me.CmbBirthTown.Properties.NullText = ""
        Me.CmbBirthTown.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBirthTown.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBirthTown.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBirthTown.Size = New System.Drawing.Size(233, 22)
        Me.CmbBirthTown.TabIndex = 16
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.CmbBirthTown, ConditionValidationRule4)
        '
        'CmbRace
        '
        Me.CmbRace.Location = New System.Drawing.Point(145, 359)
        Me.CmbRace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbRace.Name = "CmbRace"
        Me.CmbRace.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbRace.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRace.Properties.Items.AddRange(New Object() {"Malay", "Chinese", "Indian", "Others"})
        Me.CmbRace.Size = New System.Drawing.Size(233, 22)
        Me.CmbRace.TabIndex = 10
        '
        'dtDob
        '
        Me.dtDob.EditValue = Nothing
        Me.dtDob.Location = New System.Drawing.Point(145, 295)
        Me.dtDob.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtDob.Name = "dtDob"
        Me.dtDob.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDob.Properties.Appearance.Options.UseBackColor = True
        Me.dtDob.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDob.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDob.Size = New System.Drawing.Size(233, 22)
        Me.dtDob.TabIndex = 7
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.dtDob, ConditionValidationRule5)
        '
        'CmbMaritalStatus
        '
        Me.CmbMaritalStatus.Location = New System.Drawing.Point(145, 391)
        Me.CmbMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbMaritalStatus.Name = "CmbMaritalStatus"
        Me.CmbMaritalStatus.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbMaritalStatus.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMaritalStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbMaritalStatus.Properties.Items.AddRange(New Object() {"Single", "Married", "Others"})
        Me.CmbMaritalStatus.Size = New System.Drawing.Size(233, 22)
        Me.CmbMaritalStatus.TabIndex = 11
        '
        'CmbGender
        '
        Me.CmbGender.Location = New System.Drawing.Point(145, 327)
        Me.CmbGender.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbGender.Name = "CmbGender"
        Me.CmbGender.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbGender.Properties.Appearance.Options.UseBackColor = True
        Me.CmbGender.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbGender.Properties.Items.AddRange(New Object() {"Male", "Female"})
        Me.CmbGender.Size = New System.Drawing.Size(233, 22)
        Me.CmbGender.TabIndex = 9
        '
        'CmbSalutation
        '
        Me.CmbSalutation.Location = New System.Drawing.Point(145, 135)
        Me.CmbSalutation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSalutation.Name = "CmbSalutation"
        Me.CmbSalutation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbSalutation.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSalutation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSalutation.Properties.Items.AddRange(New Object() {"Mrs", "Ms", "Mr", "Sir", "Dr", "Dato", "Datin", "Datuk", "Dato’"})
        Me.CmbSalutation.Size = New System.Drawing.Size(233, 22)
        Me.CmbSalutation.TabIndex = 3
        '
        'TxtIncomeTaxNumber
        '
        Me.TxtIncomeTaxNumber.Location = New System.Drawing.Point(145, 484)
        Me.TxtIncomeTaxNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtIncomeTaxNumber.Name = "TxtIncomeTaxNumber"
        Me.TxtIncomeTaxNumber.Size = New System.Drawing.Size(233, 22)
        Me.TxtIncomeTaxNumber.TabIndex = 14
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(649, 199)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(233, 22)
        Me.TxtEmail.TabIndex = 20
        '
        'TxtMobile
        '
        Me.TxtMobile.Location = New System.Drawing.Point(649, 167)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Size = New System.Drawing.Size(233, 22)
        Me.TxtMobile.TabIndex = 19
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(649, 135)
        Me.TxtTel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(233, 22)
        Me.TxtTel.TabIndex = 18
        '
        'TxtICPassport
        '
        Me.TxtICPassport.Location = New System.Drawing.Point(145, 263)
        Me.TxtICPassport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtICPassport.Name = "TxtICPassport"
        Me.TxtICPassport.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtICPassport.Properties.Appearance.Options.UseBackColor = True
        Me.TxtICPassport.Size = New System.Drawing.Size(233, 22)
        Me.TxtICPassport.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.TxtICPassport, ConditionValidationRule6)
        '
        'TxtOthername
        '
        Me.TxtOthername.Location = New System.Drawing.Point(145, 231)
        Me.TxtOthername.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOthername.Name = "TxtOthername"
        Me.TxtOthername.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOthername.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOthername.Size = New System.Drawing.Size(233, 22)
        Me.TxtOthername.TabIndex = 6
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.TxtOthername, ConditionValidationRule7)
        '
        'TxtFirstname
        '
        Me.TxtFirstname.Location = New System.Drawing.Point(145, 199)
        Me.TxtFirstname.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFirstname.Name = "TxtFirstname"
        Me.TxtFirstname.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFirstname.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFirstname.Size = New System.Drawing.Size(233, 22)
        Me.TxtFirstname.TabIndex = 5
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.TxtFirstname, ConditionValidationRule8)
        '
        'TxtSurname
        '
        Me.TxtSurname.Location = New System.Drawing.Point(145, 167)
        Me.TxtSurname.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSurname.Name = "TxtSurname"
        Me.TxtSurname.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSurname.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSurname.Size = New System.Drawing.Size(233, 22)
        Me.TxtSurname.TabIndex = 4
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.TxtSurname, ConditionValidationRule9)
        '
        'TxtControlPerson
        '
        Me.TxtControlPerson.Location = New System.Drawing.Point(145, 101)
        Me.TxtControlPerson.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtControlPerson.Name = "TxtControlPerson"
        Me.TxtControlPerson.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtControlPerson.Properties.Appearance.Options.UseBackColor = True
        Me.TxtControlPerson.Properties.MaxLength = 15
        Me.TxtControlPerson.Size = New System.Drawing.Size(233, 22)
        Me.TxtControlPerson.TabIndex = 2
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpPage1.SetValidationRule(Me.TxtControlPerson, ConditionValidationRule10)
        '
        'LblIncomeTaxNumber
        '
        Me.LblIncomeTaxNumber.Location = New System.Drawing.Point(17, 487)
        Me.LblIncomeTaxNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblIncomeTaxNumber.Name = "LblIncomeTaxNumber"
        Me.LblIncomeTaxNumber.Size = New System.Drawing.Size(124, 16)
        Me.LblIncomeTaxNumber.TabIndex = 22
        Me.LblIncomeTaxNumber.Text = "LblIncomeTaxNumber"
        '
        'LblEmail
        '
        Me.LblEmail.Location = New System.Drawing.Point(397, 202)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(47, 16)
        Me.LblEmail.TabIndex = 19
        Me.LblEmail.Text = "LblEmail"
        '
        'LblAnnualIncome
        '
        Me.LblAnnualIncome.Location = New System.Drawing.Point(397, 267)
        Me.LblAnnualIncome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAnnualIncome.Name = "LblAnnualIncome"
        Me.LblAnnualIncome.Size = New System.Drawing.Size(97, 16)
        Me.LblAnnualIncome.TabIndex = 18
        Me.LblAnnualIncome.Text = "LblAnnualIncome"
        '
        'LblSourceOfIncome
        '
        Me.LblSourceOfIncome.Location = New System.Drawing.Point(397, 235)
        Me.LblSourceOfIncome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSourceOfIncome.Name = "LblSourceOfIncome"
        Me.LblSourceOfIncome.Size = New System.Drawing.Size(111, 16)
        Me.LblSourceOfIncome.TabIndex = 17
        Me.LblSourceOfIncome.Text = "LblSourceOfIncome"
        '
        'LblMobile
        '
        Me.LblMobile.Location = New System.Drawing.Point(397, 171)
        Me.LblMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMobile.Name = "LblMobile"
        Me.LblMobile.Size = New System.Drawing.Size(53, 16)
        Me.LblMobile.TabIndex = 16
        Me.LblMobile.Text = "LblMobile"
        '
        'LblTel
        '
        Me.LblTel.Location = New System.Drawing.Point(397, 138)
        Me.LblTel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(34, 16)
        Me.LblTel.TabIndex = 15
        Me.LblTel.Text = "LblTel"
        '
        'LblOccupation
        '
        Me.LblOccupation.Location = New System.Drawing.Point(397, 103)
        Me.LblOccupation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblOccupation.Name = "LblOccupation"
        Me.LblOccupation.Size = New System.Drawing.Size(79, 16)
        Me.LblOccupation.TabIndex = 14
        Me.LblOccupation.Text = "LblOccupation"
        '
        'LblReligion
        '
        Me.LblReligion.Location = New System.Drawing.Point(17, 458)
        Me.LblReligion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblReligion.Name = "LblReligion"
        Me.LblReligion.Size = New System.Drawing.Size(61, 16)
        Me.LblReligion.TabIndex = 13
        Me.LblReligion.Text = "LblReligion"
        '
        'LblNationality
        '
        Me.LblNationality.Location = New System.Drawing.Point(17, 427)
        Me.LblNationality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblNationality.Name = "LblNationality"
        Me.LblNationality.Size = New System.Drawing.Size(75, 16)
        Me.LblNationality.TabIndex = 12
        Me.LblNationality.Text = "LblNationality"
        '
        'LblICPassport
        '
        Me.LblICPassport.Location = New System.Drawing.Point(17, 266)
        Me.LblICPassport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblICPassport.Name = "LblICPassport"
        Me.LblICPassport.Size = New System.Drawing.Size(77, 16)
        Me.LblICPassport.TabIndex = 11
        Me.LblICPassport.Text = "LblICPassport"
        '
        'LblBirthTown
        '
        Me.LblBirthTown.Location = New System.Drawing.Point(397, 71)
        Me.LblBirthTown.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblBirthTown.Name = "LblBirthTown"
        Me.LblBirthTown.Size = New System.Drawing.Size(74, 16)
        Me.LblBirthTown.TabIndex = 10
        Me.LblBirthTown.Text = "LblBirthTown"
        '
        'LblBirthCountry
        '
        Me.LblBirthCountry.Location = New System.Drawing.Point(397, 39)
        Me.LblBirthCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblBirthCountry.Name = "LblBirthCountry"
        Me.LblBirthCountry.Size = New System.Drawing.Size(86, 16)
        Me.LblBirthCountry.TabIndex = 9
        Me.LblBirthCountry.Text = "LblBirthCountry"
        '
        'LblRace
        '
        Me.LblRace.Location = New System.Drawing.Point(17, 362)
        Me.LblRace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblRace.Name = "LblRace"
        Me.LblRace.Size = New System.Drawing.Size(44, 16)
        Me.LblRace.TabIndex = 8
        Me.LblRace.Text = "LblRace"
        '
        'LblDOB
        '
        Me.LblDOB.Location = New System.Drawing.Point(17, 298)
        Me.LblDOB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDOB.Name = "LblDOB"
        Me.LblDOB.Size = New System.Drawing.Size(40, 16)
        Me.LblDOB.TabIndex = 7
        Me.LblDOB.Text = "LblDOB"
        '
        'LblMaritalStatus
        '
        Me.LblMaritalStatus.Location = New System.Drawing.Point(17, 394)
        Me.LblMaritalStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMaritalStatus.Name = "LblMaritalStatus"
        Me.LblMaritalStatus.Size = New System.Drawing.Size(91, 16)
        Me.LblMaritalStatus.TabIndex = 6
        Me.LblMaritalStatus.Text = "LblMaritalStatus"
        '
        'LblGender
        '
        Me.LblGender.Location = New System.Drawing.Point(17, 331)
        Me.LblGender.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblGender.Name = "LblGender"
        Me.LblGender.Size = New System.Drawing.Size(57, 16)
        Me.LblGender.TabIndex = 5
        Me.LblGender.Text = "LblGender"
        '
        'LblOthername
        '
        Me.LblOthername.Location = New System.Drawing.Point(17, 235)
        Me.LblOthername.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblOthername.Name = "LblOthername"
        Me.LblOthername.Size = New System.Drawing.Size(80, 16)
        Me.LblOthername.TabIndex = 4
        Me.LblOthername.Text = "LblOthername"
        '
        'LblFirstname
        '
        Me.LblFirstname.Location = New System.Drawing.Point(17, 202)
        Me.LblFirstname.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFirstname.Name = "LblFirstname"
        Me.LblFirstname.Size = New System.Drawing.Size(73, 16)
        Me.LblFirstname.TabIndex = 3
        Me.LblFirstname.Text = "LblFirstname"
        '
        'LblSurname
        '
        Me.LblSurname.Location = New System.Drawing.Point(17, 171)
        Me.LblSurname.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSurname.Name = "LblSurname"
        Me.LblSurname.Size = New System.Drawing.Size(68, 16)
        Me.LblSurname.TabIndex = 2
        Me.LblSurname.Text = "LblSurname"
        '
        'LblSalutation
        '
        Me.LblSalutation.Location = New System.Drawing.Point(17, 138)
        Me.LblSalutation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSalutation.Name = "LblSalutation"
        Me.LblSalutation.Size = New System.Drawing.Size(73, 16)
        Me.LblSalutation.TabIndex = 1
        Me.LblSalutation.Text = "LblSalutation"
        '
        'LblControlPerson
        '
        Me.LblControlPerson.Location = New System.Drawing.Point(17, 103)
        Me.LblControlPerson.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblControlPerson.Name = "LblControlPerson"
        Me.LblControlPerson.Size = New System.Drawing.Size(96, 16)
        Me.LblControlPerson.TabIndex = 0
        Me.LblControlPerson.Text = "LblControlPerson"
        '
        'GroupControlIndividualRelation
        '
        Me.GroupControlIndividualRelation.Controls.Add(Me.TxtOtherRelation)
        Me.GroupControlIndividualRelation.Controls.Add(Me.CmbRelatedRelationship)
        Me.GroupControlIndividualRelation.Controls.Add(Me.TxtRelatedName)
        Me.GroupControlIndividualRelation.Controls.Add(Me.LblRelatedRelationship)
        Me.GroupControlIndividualRelation.Controls.Add(Me.LblRelatedName)
        Me.GroupControlIndividualRelation.Controls.Add(Me.TextBox1)
        Me.GroupControlIndividualRelation.Controls.Add(Me.RadioGroup1)
        Me.GroupControlIndividualRelation.Location = New System.Drawing.Point(1, 514)
        Me.GroupControlIndividualRelation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControlIndividualRelation.Name = "GroupControlIndividualRelation"
        Me.GroupControlIndividualRelation.Size = New System.Drawing.Size(892, 110)
        Me.GroupControlIndividualRelation.TabIndex = 123
        Me.GroupControlIndividualRelation.Text = "GroupControlIndividualRelation"
        '
        'CmbRelatedRelationship
        '
        Me.CmbRelatedRelationship.Location = New System.Drawing.Point(143, 81)
        Me.CmbRelatedRelationship.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbRelatedRelationship.Name = "CmbRelatedRelationship"
        Me.CmbRelatedRelationship.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbRelatedRelationship.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRelatedRelationship.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRelatedRelationship.Properties.Items.AddRange(New Object() {"Spouse", "Parent", "Friend", "Other"})
        Me.CmbRelatedRelationship.Size = New System.Drawing.Size(233, 22)
        Me.CmbRelatedRelationship.TabIndex = 32
        '
        'TxtRelatedName
        '
        Me.TxtRelatedName.Location = New System.Drawing.Point(143, 50)
        Me.TxtRelatedName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtRelatedName.Name = "TxtRelatedName"
        Me.TxtRelatedName.Size = New System.Drawing.Size(233, 22)
        Me.TxtRelatedName.TabIndex = 31
        '
        'LblRelatedRelationship
        '
        Me.LblRelatedRelationship.Location = New System.Drawing.Point(16, 84)
        Me.LblRelatedRelationship.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblRelatedRelationship.Name = "LblRelatedRelationship"
        Me.LblRelatedRelationship.Size = New System.Drawing.Size(128, 16)
        Me.LblRelatedRelationship.TabIndex = 3
        Me.LblRelatedRelationship.Text = "LblRelatedRelationship"
        '
        'LblRelatedName
        '
        Me.LblRelatedName.Location = New System.Drawing.Point(16, 54)
        Me.LblRelatedName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblRelatedName.Name = "LblRelatedName"
        Me.LblRelatedName.Size = New System.Drawing.Size(92, 16)
        Me.LblRelatedName.TabIndex = 2
        Me.LblRelatedName.Text = "LblRelatedName"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(16, 30)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(593, 16)
        Me.TextBox1.TabIndex = 29
        Me.TextBox1.Text = "Are you related to any director, employee or fund manager of the company?"
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(615, 25)
        Me.RadioGroup1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.RadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Yes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "No")})
        Me.RadioGroup1.Size = New System.Drawing.Size(164, 30)
        Me.RadioGroup1.TabIndex = 30
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(718, 637)
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.GroupControlMailingAdd)
        Me.WizardPage2.Controls.Add(Me.GroupControlAdd)
        Me.WizardPage2.Controls.Add(Me.GroupControl2)
        Me.WizardPage2.Controls.Add(Me.CheckEditSameAdd)
        Me.WizardPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(903, 623)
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
        Me.GroupControlMailingAdd.Location = New System.Drawing.Point(3, 36)
        Me.GroupControlMailingAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControlMailingAdd.Name = "GroupControlMailingAdd"
        Me.GroupControlMailingAdd.Size = New System.Drawing.Size(465, 199)
        Me.GroupControlMailingAdd.TabIndex = 121
        Me.GroupControlMailingAdd.Text = "GroupControlMailingAdd"
        '
        'CmbMailCity
        '
        Me.CmbMailCity.Location = New System.Drawing.Point(133, 159)
        Me.CmbMailCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMailCity.Name = "CmbMailCity"
        Me.CmbMailCity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMailCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMailCity.Properties.DropDownRows = 8
        Me.CmbMailCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbMailCity.Properties.HotTrackItems = False
        Me.CmbMailCity.Properties.NullText = ""
        Me.CmbMailCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMailCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbMailCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailCity.Size = New System.Drawing.Size(318, 22)
        Me.CmbMailCity.TabIndex = 5
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.CmbMailCity, ConditionValidationRule11)
        '
        'CmbMailState
        '
        Me.CmbMailState.Location = New System.Drawing.Point(133, 130)
        Me.CmbMailState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMailState.Name = "CmbMailState"
        Me.CmbMailState.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMailState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMailState.Properties.DropDownRows = 8
        Me.CmbMailState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbMailState.Properties.HotTrackItems = False
        Me.CmbMailState.Properties.NullText = ""
        Me.CmbMailState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMailState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbMailState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailState.Size = New System.Drawing.Size(318, 22)
        Me.CmbMailState.TabIndex = 4
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.CmbMailState, ConditionValidationRule12)
        '
        'CMBMailCountry
        '
        Me.CMBMailCountry.Location = New System.Drawing.Point(133, 101)
        Me.CMBMailCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CMBMailCountry.Name = "CMBMailCountry"
        Me.CMBMailCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBMailCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CMBMailCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBMailCountry.Properties.DropDownRows = 8
        Me.CMBMailCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBMailCountry.Properties.HotTrackItems = False
        Me.CMBMailCountry.Properties.NullText = ""
        Me.CMBMailCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBMailCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBMailCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBMailCountry.Size = New System.Drawing.Size(318, 22)
        Me.CMBMailCountry.TabIndex = 3
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.CMBMailCountry, ConditionValidationRule13)
        '
        'TxtMailingPostcode
        '
        Me.TxtMailingPostcode.Location = New System.Drawing.Point(133, 70)
        Me.TxtMailingPostcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMailingPostcode.Name = "TxtMailingPostcode"
        Me.TxtMailingPostcode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMailingPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailingPostcode.Size = New System.Drawing.Size(318, 22)
        Me.TxtMailingPostcode.TabIndex = 2
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.TxtMailingPostcode, ConditionValidationRule14)
        '
        'TxtMailingAddress
        '
        Me.TxtMailingAddress.Location = New System.Drawing.Point(133, 39)
        Me.TxtMailingAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMailingAddress.Name = "TxtMailingAddress"
        Me.TxtMailingAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMailingAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailingAddress.Size = New System.Drawing.Size(318, 22)
        Me.TxtMailingAddress.TabIndex = 1
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.TxtMailingAddress, ConditionValidationRule15)
        '
        'LblMailingCity
        '
        Me.LblMailingCity.Location = New System.Drawing.Point(12, 162)
        Me.LblMailingCity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMailingCity.Name = "LblMailingCity"
        Me.LblMailingCity.Size = New System.Drawing.Size(77, 16)
        Me.LblMailingCity.TabIndex = 9
        Me.LblMailingCity.Text = "LblMailingCity"
        '
        'LblMailingState
        '
        Me.LblMailingState.Location = New System.Drawing.Point(12, 133)
        Me.LblMailingState.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMailingState.Name = "LblMailingState"
        Me.LblMailingState.Size = New System.Drawing.Size(86, 16)
        Me.LblMailingState.TabIndex = 8
        Me.LblMailingState.Text = "LblMailingState"
        '
        'LblMailingCountry
        '
        Me.LblMailingCountry.Location = New System.Drawing.Point(12, 103)
        Me.LblMailingCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMailingCountry.Name = "LblMailingCountry"
        Me.LblMailingCountry.Size = New System.Drawing.Size(100, 16)
        Me.LblMailingCountry.TabIndex = 7
        Me.LblMailingCountry.Text = "LblMailingCountry"
        '
        'LblMailingPostcode
        '
        Me.LblMailingPostcode.Location = New System.Drawing.Point(12, 73)
        Me.LblMailingPostcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMailingPostcode.Name = "LblMailingPostcode"
        Me.LblMailingPostcode.Size = New System.Drawing.Size(107, 16)
        Me.LblMailingPostcode.TabIndex = 6
        Me.LblMailingPostcode.Text = "LblMailingPostcode"
        '
        'LblMailingAddress
        '
        Me.LblMailingAddress.Location = New System.Drawing.Point(12, 42)
        Me.LblMailingAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMailingAddress.Name = "LblMailingAddress"
        Me.LblMailingAddress.Size = New System.Drawing.Size(102, 16)
        Me.LblMailingAddress.TabIndex = 5
        Me.LblMailingAddress.Text = "LblMailingAddress"
        '
        'GroupControlAdd
        '
        Me.GroupControlAdd.Controls.Add(Me.CmbCity)
        Me.GroupControlAdd.Controls.Add(Me.CmbState)
        Me.GroupControlAdd.Controls.Add(Me.CmbCountry)
        Me.GroupControlAdd.Controls.Add(Me.TxtPostcode)
        Me.GroupControlAdd.Controls.Add(Me.TxtAddress)
        Me.GroupControlAdd.Controls.Add(Me.LblCity)
        Me.GroupControlAdd.Controls.Add(Me.LblState)
        Me.GroupControlAdd.Controls.Add(Me.LblCountry)
        Me.GroupControlAdd.Controls.Add(Me.LblPostcode)
        Me.GroupControlAdd.Controls.Add(Me.LblAddress)
        Me.GroupControlAdd.Location = New System.Drawing.Point(475, 36)
        Me.GroupControlAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControlAdd.Name = "GroupControlAdd"
        Me.GroupControlAdd.Size = New System.Drawing.Size(420, 199)
        Me.GroupControlAdd.TabIndex = 120
        Me.GroupControlAdd.Text = "GroupControlAdd"
        '
        'CmbCity
        '
        Me.CmbCity.Location = New System.Drawing.Point(96, 159)
        Me.CmbCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCity.Properties.DropDownRows = 8
        Me.CmbCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCity.Properties.HotTrackItems = False
        Me.CmbCity.Properties.NullText = ""
        Me.CmbCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCity.Size = New System.Drawing.Size(318, 22)
        Me.CmbCity.TabIndex = 10
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.CmbCity, ConditionValidationRule16)
        '
        'CmbState
        '
        Me.CmbState.Location = New System.Drawing.Point(96, 130)
        Me.CmbState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbState.Properties.DropDownRows = 8
        Me.CmbState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbState.Properties.HotTrackItems = False
        Me.CmbState.Properties.NullText = ""
        Me.CmbState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbState.Size = New System.Drawing.Size(318, 22)
        Me.CmbState.TabIndex = 9
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.CmbState, ConditionValidationRule17)
        '
        'CmbCountry
        '
        Me.CmbCountry.Location = New System.Drawing.Point(96, 101)
        Me.CmbCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCountry.Properties.DropDownRows = 8
        Me.CmbCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCountry.Properties.HotTrackItems = False
        Me.CmbCountry.Properties.NullText = ""
        Me.CmbCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountry.Size = New System.Drawing.Size(318, 22)
        Me.CmbCountry.TabIndex = 8
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.CmbCountry, ConditionValidationRule18)
        '
        'TxtPostcode
        '
        Me.TxtPostcode.Location = New System.Drawing.Point(96, 70)
        Me.TxtPostcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPostcode.Name = "TxtPostcode"
        Me.TxtPostcode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPostcode.Size = New System.Drawing.Size(318, 22)
        Me.TxtPostcode.TabIndex = 7
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.TxtPostcode, ConditionValidationRule19)
        '
        'TxtAddress
        '
        Me.TxtAddress.Location = New System.Drawing.Point(96, 39)
        Me.TxtAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAddress.Size = New System.Drawing.Size(318, 22)
        Me.TxtAddress.TabIndex = 6
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.TxtAddress, ConditionValidationRule20)
        '
        'LblCity
        '
        Me.LblCity.Location = New System.Drawing.Point(12, 162)
        Me.LblCity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(37, 16)
        Me.LblCity.TabIndex = 4
        Me.LblCity.Text = "LblCity"
        '
        'LblState
        '
        Me.LblState.Location = New System.Drawing.Point(12, 133)
        Me.LblState.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(46, 16)
        Me.LblState.TabIndex = 3
        Me.LblState.Text = "LblState"
        '
        'LblCountry
        '
        Me.LblCountry.Location = New System.Drawing.Point(12, 103)
        Me.LblCountry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCountry.Name = "LblCountry"
        Me.LblCountry.Size = New System.Drawing.Size(60, 16)
        Me.LblCountry.TabIndex = 2
        Me.LblCountry.Text = "LblCountry"
        '
        'LblPostcode
        '
        Me.LblPostcode.Location = New System.Drawing.Point(12, 73)
        Me.LblPostcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPostcode.Name = "LblPostcode"
        Me.LblPostcode.Size = New System.Drawing.Size(67, 16)
        Me.LblPostcode.TabIndex = 1
        Me.LblPostcode.Text = "LblPostcode"
        '
        'LblAddress
        '
        Me.LblAddress.Location = New System.Drawing.Point(12, 42)
        Me.LblAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(62, 16)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "LblAddress"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.TextBox2)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Controls.Add(Me.CmbTaxDeclare)
        Me.GroupControl2.Controls.Add(Me.LblTaxDeclareControlPerson)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 241)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(892, 367)
        Me.GroupControl2.TabIndex = 13
        Me.GroupControl2.Text = "GroupControl2"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(12, 73)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(654, 16)
        Me.TextBox2.TabIndex = 119
        Me.TextBox2.Text = "Please complete the following table if you choose the 2nd or 4th option from Tax " &
    "Declaration list above."
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Location = New System.Drawing.Point(3, 95)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CmbReasonCPLookup})
        Me.GridControl1.Size = New System.Drawing.Size(883, 267)
        Me.GridControl1.TabIndex = 12
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcFundCode, Me.gcPrincipal, Me.gcControlPerson, Me.gcCountry, Me.gcTIN, Me.gcReason, Me.gcReasonDetails})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "FundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 24
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 0
        Me.gcFundCode.Width = 94
        '
        'gcPrincipal
        '
        Me.gcPrincipal.Caption = "Principal"
        Me.gcPrincipal.FieldName = "Principal"
        Me.gcPrincipal.MinWidth = 24
        Me.gcPrincipal.Name = "gcPrincipal"
        Me.gcPrincipal.Visible = True
        Me.gcPrincipal.VisibleIndex = 1
        Me.gcPrincipal.Width = 94
        '
        'gcControlPerson
        '
        Me.gcControlPerson.Caption = "ControlPerson"
        Me.gcControlPerson.FieldName = "ControlPerson"
        Me.gcControlPerson.MinWidth = 24
        Me.gcControlPerson.Name = "gcControlPerson"
        Me.gcControlPerson.Visible = True
        Me.gcControlPerson.VisibleIndex = 2
        Me.gcControlPerson.Width = 94
        '
        'gcCountry
        '
        Me.gcCountry.Caption = "Country"
        Me.gcCountry.FieldName = "qCountryID"
        Me.gcCountry.MinWidth = 24
        Me.gcCountry.Name = "gcCountry"
        Me.gcCountry.Visible = True
        Me.gcCountry.VisibleIndex = 3
        Me.gcCountry.Width = 94
        '
        'gcTIN
        '
        Me.gcTIN.Caption = "TIN"
        Me.gcTIN.FieldName = "TIN"
        Me.gcTIN.MinWidth = 24
        Me.gcTIN.Name = "gcTIN"
        Me.gcTIN.Visible = True
        Me.gcTIN.VisibleIndex = 4
        Me.gcTIN.Width = 94
        '
        'gcReason
        '
        Me.gcReason.Caption = "Reason"
        Me.gcReason.ColumnEdit = Me.CmbReasonCPLookup
        Me.gcReason.FieldName = "Reason"
        Me.gcReason.MinWidth = 24
        Me.gcReason.Name = "gcReason"
        Me.gcReason.Visible = True
        Me.gcReason.VisibleIndex = 5
        Me.gcReason.Width = 94
        '
        'CmbReasonCPLookup
        '
        Me.CmbReasonCPLookup.AutoHeight = False
        Me.CmbReasonCPLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbReasonCPLookup.Name = "CmbReasonCPLookup"
        '
        'gcReasonDetails
        '
        Me.gcReasonDetails.Caption = "ReasonDetails"
        Me.gcReasonDetails.FieldName = "ReasonDetails"
        Me.gcReasonDetails.MinWidth = 24
        Me.gcReasonDetails.Name = "gcReasonDetails"
        Me.gcReasonDetails.Visible = True
        Me.gcReasonDetails.VisibleIndex = 6
        Me.gcReasonDetails.Width = 94
        '
        'CmbTaxDeclare
        '
        Me.CmbTaxDeclare.Location = New System.Drawing.Point(199, 38)
        Me.CmbTaxDeclare.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTaxDeclare.Name = "CmbTaxDeclare"
        Me.CmbTaxDeclare.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTaxDeclare.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTaxDeclare.Properties.Items.AddRange(New Object() {"Tax resident of Malaysia and do not have tax residency with other countries", "Tax resident of Malaysia and have tax residency with other countries", "Not tax resident of Malaysia and do not have tax residency with other countries", "Not tax resident of Malaysia and have tax residency with other countries"})
        Me.CmbTaxDeclare.Size = New System.Drawing.Size(686, 22)
        Me.CmbTaxDeclare.TabIndex = 11
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpPage2.SetValidationRule(Me.CmbTaxDeclare, ConditionValidationRule21)
        '
        'LblTaxDeclareControlPerson
        '
        Me.LblTaxDeclareControlPerson.Location = New System.Drawing.Point(12, 41)
        Me.LblTaxDeclareControlPerson.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTaxDeclareControlPerson.Name = "LblTaxDeclareControlPerson"
        Me.LblTaxDeclareControlPerson.Size = New System.Drawing.Size(160, 16)
        Me.LblTaxDeclareControlPerson.TabIndex = 0
        Me.LblTaxDeclareControlPerson.Text = "LblTaxDeclareControlPerson"
        '
        'CheckEditSameAdd
        '
        Me.CheckEditSameAdd.Location = New System.Drawing.Point(475, 9)
        Me.CheckEditSameAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditSameAdd.Name = "CheckEditSameAdd"
        Me.CheckEditSameAdd.Properties.Caption = "Same as Mailing Address"
        Me.CheckEditSameAdd.Size = New System.Drawing.Size(230, 21)
        Me.CheckEditSameAdd.TabIndex = 0
        '
        'dvpPage1
        '
        Me.dvpPage1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'TxtOtherRelation
        '
        Me.TxtOtherRelation.Location = New System.Drawing.Point(396, 81)
        Me.TxtOtherRelation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOtherRelation.Name = "TxtOtherRelation"
        Me.TxtOtherRelation.Size = New System.Drawing.Size(180, 22)
        Me.TxtOtherRelation.TabIndex = 33
        '
        'FormFundControlPerson
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(943, 801)
        Me.Controls.Add(Me.WizardControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FormFundControlPerson"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormFundControlPerson"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CmbBirthCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDepartment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDesignation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLegalName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPLACP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPTCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPLPCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAnnualIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSourceIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbOccupation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbReligion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBirthTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDob.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDob.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSalutation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIncomeTaxNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtICPassport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOthername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFirstname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSurname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtControlPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlIndividualRelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlIndividualRelation.ResumeLayout(False)
        Me.GroupControlIndividualRelation.PerformLayout()
        CType(Me.CmbRelatedRelationship.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRelatedName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        CType(Me.GroupControlMailingAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlMailingAdd.ResumeLayout(False)
        Me.GroupControlMailingAdd.PerformLayout()
        CType(Me.CmbMailCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMailState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBMailCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMailingPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMailingAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlAdd.ResumeLayout(False)
        Me.GroupControlAdd.PerformLayout()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbReasonCPLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTaxDeclare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditSameAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherRelation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
