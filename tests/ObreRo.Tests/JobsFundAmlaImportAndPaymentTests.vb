Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' Server stand-in operations that answered the same whatever they were asked,
' each through a screen that shows their answer.
Public Class JobsFundAmlaImportAndPaymentTests

    ' Types text into a look-up editor and leaves it (a value its list lacks goes to ProcessNewValue).
    Private Shared Sub TypeInto(ByVal editor As LookUpEdit, ByVal text As String)
        editor.Controls.OfType(Of ComboBox)().First().Text = text
        GetType(LookUpEditBase).GetMethod("CommitText", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(editor, Nothing)
    End Sub

    Private Shared Function Listed(ByVal editor As LookUpEdit, ByVal column As String) As String()
        Return CType(editor.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) Convert.ToString(r(column))).ToArray()
    End Function

    ' PORTFOLIO > Setting > General SDF Wizard > Currency, New: the country look-up (a look-up field of its
    ' own choices) offers the choices stored for that field.
    <Fact>
    Public Sub CurrencyRecordOffersTheCountryChoicesOfItsField()
        SignIn()
        Dim oUC As New UC_SDF
        Dim countries As String() = Nothing
        OpenTab(oUC, "General SDF Wizard",
                Sub()
                    Dim tree As TreeView = Find(Of TreeView)(oUC, "TreeSDF")
                    Dim currency As TreeNode = tree.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Currency")
                    GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(currency, MouseButtons.Left, 2, 0, 0)})
                    Dim wizard As SDFGrid = AllControls(oUC).OfType(Of SDFGrid).Single()
                    WhenShown(Of FormRecord)(Sub(record) countries = Listed(Find(Of LookUpEdit)(record, "Ctrl_qCountryID"), "AWO_Value"))
                    wizard.BtnNew.PerformClick()
                End Sub)
        Assert.Equal({"MY", "SG", "US", "GB", "DE", "JP"}, countries)
    End Sub

    ' General SDF Wizard's Fund AMLA node, opened on the screen: its grid of records.
    Private Shared Function OpenFundAmla(ByVal oUC As UC_SDF) As SDFGrid
        Dim tree As TreeView = Find(Of TreeView)(oUC, "TreeSDF")
        DoubleClickNode(tree, tree.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Fund AMLA"))
        Return AllControls(oUC).OfType(Of SDFGrid).Single()
    End Function

    Private Shared Sub Enter(ByVal f As FormFundAMLA, ByVal entries As Dictionary(Of String, Object))
        For Each entry In entries
            CObj(Find(Of Control)(f, entry.Key)).EditValue = entry.Value
        Next
    End Sub

    ' Fund AMLA's wizard: Next up to that page, each Next moving on.
    Private Shared Sub NextTo(ByVal f As FormFundAMLA, ByVal last As Integer)
        Dim steps As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl1")
        Do While steps.SelectedPageIndex < last
            Dim page As Integer = steps.SelectedPageIndex
            WizardButton(steps, steps.NextText).PerformClick()
            Assert.True(steps.SelectedPageIndex > page, "stopped on " & steps.SelectedPage.Name & " " & String.Join(" | ", Messages))
        Loop
    End Sub

    Private Shared Sub FinishAmla(ByVal f As FormFundAMLA)
        NextTo(f, 6)
        Dim steps As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl1")
        WizardButton(steps, steps.FinishText).PerformClick()
    End Sub

    ' Presses the tax grid's Search (with none named, the Insert key on the grid), picks a country from the
    ' list of the country cell of the row it lists last, and types a TIN there.
    Private Shared Sub TypeTaxRow(ByVal f As FormFundAMLA, ByVal search As String, ByVal grid As String, ByVal country As String, ByVal tin As String)
        Dim view As GridView = ViewOf(f, grid)
        Dim table As DataGridView = view.GridControl.Controls.OfType(Of DataGridView)().First()
        If search Is Nothing Then
            GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(table, {New KeyEventArgs(Keys.Insert)})
        Else
            Press(f, search)
        End If
        Application.DoEvents()
        Dim column As DataGridViewColumn = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = "qCountryID")
        table.CurrentCell = table(column.Index, view.RowCount - 1)
        table.BeginEdit(True)
        Application.DoEvents()
        Dim list As ComboBox = table.Controls.OfType(Of ComboBox)().Single()
        list.SelectedIndex = list.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToList().IndexOf(country)
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
        view.SetRowCellValue(view.RowCount - 1, "TIN", tin)
    End Sub

    ' The tax payer rows stored for the client, as country|TIN|control person.
    Private Shared Function TaxRowsOf(ByVal client As String) As String()
        Return AppServer.Store.Table("aaAAATaxPayerSdf").Select("qClientCode = '" & client & "'").Select(Function(r) String.Join("|", r("qCountryID"), r("TIN"), r("qControlPersonCode"))).ToArray()
    End Function

    ' PORTFOLIO > Setting > General SDF Wizard > Fund AMLA: New offers the funds with no AMLA record and adds
    ' one for the fund chosen; Edit of it shows the stored tax declarations selected, with the tax grid of one
    ' with other countries on, and saves a change, keeping them; Edit of the shipped record opens it whole,
    ' and its Cancel stores nothing.
    <Fact>
    Public Sub FundAmlaWizardAddsAndChangesARecord()
        SignIn()
        Dim oUC As New UC_SDF
        Dim offered As String() = Nothing, added As List(Of String) = Nothing, changed As List(Of String) = Nothing, shown As String = Nothing
        Dim declared As Object() = Nothing, storedNew As String = Nothing, typedClient As String = Nothing
        Dim taxNew As String() = Nothing, taxShown As List(Of String) = Nothing
        ' What the user enters on New after the client: the individual's details and tax declaration.
        Dim entries As New Dictionary(Of String, Object) From {{"CmbClientType", "Individual"}, {"CmbSalutation", "Ms"}, {"TxtSurName", "Lee"},
            {"TxtFirstName", "Mei"}, {"TxtOtherName", "N/A"}, {"CmbGender", "Female"}, {"CmbMaritalStatus", "Single"}, {"CmbRace", "Chinese"}, {"CMBNationality", "Others"},
            {"dtDOB", New Date(1990, 5, 1)}, {"CmbReligion", "Buddhist"}, {"CmbAnnualIncome", "Up to RM50,000"}, {"cmbSourceIncome", "Savings"}, {"TxtICNumber", "900501-10-1234"},
            {"CboOccupation", "Clerical"}, {"TxtTel", "03-1"}, {"TxtMobile", "012-1"}, {"TxtEmail", "mei@localhost"}, {"TxtAddress", "2 Jalan"}, {"TxtPostCode", "40000"},
            {"CmbCountry", "MY"}, {"TxtState", "SGR"}, {"TxtCity", "SHA"}, {"TxtMailingAddress", "2 Jalan"}, {"TxtMailPostcode", "40000"}, {"CMBMailCountry", "MY"},
            {"TxtMailState", "SGR"}, {"TxtMailCity", "SHA"}, {"TxtIncomeTax", "IG1"}, {"CmbRisk", "Low"}, {"CmbBirthCountry", "MY"}, {"CmbBirthTown", "SHA"},
            {"CmbTaxDeclare", "Tax resident of Malaysia and have tax residency with other countries"}}
        Try
            OpenTab(oUC, "General SDF Wizard",
                    Sub()
                        Dim wizard As SDFGrid = OpenFundAmla(oUC)
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       PickFromList(f, "CmbFundCode", "FUND01", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                       offered = Listed(Find(Of LookUpEdit)(f, "CmbFundCode"), "qFundCode")
                                                       Answers.Enqueue(DialogResult.Yes)
                                                       TypeInto(Find(Of LookUpEdit)(f, "CmbClientCode"), "P0002")
                                                       typedClient = Find(Of LookUpEdit)(f, "CmbClientCode").Text
                                                       Enter(f, entries)
                                                       NextTo(f, 2)
                                                       TypeTaxRow(f, "BtnSearch", "GridControl1", "SG", "S1234567A")
                                                       FinishAmla(f)
                                                   End Sub)
                        wizard.BtnNew.PerformClick()
                        added = ListedIn(wizard.GridMain, "qFundCode")
                        storedNew = Convert.ToString(AppServer.Store.Table("aaAAAAMLAsdf").Select("qFundCode = 'FUND01'")(0)("TaxDeclareCP"))
                        taxNew = TaxRowsOf("P0002")
                        wizard.BandedGridView1.FocusedRowHandle = added.IndexOf("FUND01")
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       declared = {Find(Of ComboBoxEdit)(f, "CmbTaxDeclare").SelectedIndex, Find(Of ComboBoxEdit)(f, "CmbTaxDeclareCP").SelectedIndex,
                                                                   Find(Of ComboBoxEdit)(f, "CmbTaxDeclareCPR").SelectedIndex, Find(Of GridControl)(f, "GridControl1").Enabled}
                                                       taxShown = ListedIn(Find(Of GridControl)(f, "GridControl1"), "TIN")
                                                       Find(Of TextEdit)(f, "TxtSurName").EditValue = "Leong"
                                                       FinishAmla(f)
                                                   End Sub)
                        DoubleClickGrid(wizard.GridMain)
                        changed = ListedIn(wizard.GridMain, "Surname")
                        wizard.BandedGridView1.FocusedRowHandle = ListedIn(wizard.GridMain, "qFundCode").IndexOf("FUND03")
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       shown = Find(Of TextEdit)(f, "TxtSurName").Text & "|" & Convert.ToString(Find(Of Control)(f, "CmbRisk").Text)
                                                       Find(Of TextEdit)(f, "TxtSurName").EditValue = "Other"
                                                       Dim steps As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl1")
                                                       WizardButton(steps, steps.CancelText).PerformClick()
                                                   End Sub)
                        DoubleClickGrid(wizard.GridMain)
                    End Sub)
            Assert.Contains("FUND01", offered)
            Assert.DoesNotContain("FUND03", offered)
            Assert.Contains("New Fund AMLA Added.", Messages)
            Assert.Contains("FUND01", added)
            Assert.Contains("Leong", changed)
            ' New stores the code of the sentence picked; Edit selects the sentence of each stored code
            ' (MT, MT, and MNT on TaxDeclare) and its save keeps them.
            Assert.Equal("MT", storedNew)
            Assert.Equal(New Object() {1, 1, 0, True}, declared)
            Dim stored As DataRow = AppServer.Store.Table("aaAAAAMLAsdf").Select("qFundCode = 'FUND01'")(0)
            Assert.Equal("MT|MNT", stored("TaxDeclareCP") & "|" & stored("TaxDeclare"))
            Assert.Equal("Tan|Low", shown)
            Assert.Equal("Tan", AppServer.Store.Table("aaAAAAMLAsdf").Select("qFundCode = 'FUND03'")(0)("Surname"))
            ' The client typed new is taken; the individual's tax row typed after Search is stored under it,
            ' shown again on Edit, and kept once by the Edit's save.
            Assert.Equal("P0002", typedClient)
            Assert.Equal({"SG|S1234567A|N/A"}, taxNew)
            Assert.Equal({"S1234567A"}, taxShown)
            Assert.Equal({"SG|S1234567A|N/A"}, TaxRowsOf("P0002"))
        Finally
            AppServer.Store.Delete("aaAAAAMLAsdf", "qFundCode", "FUND01")
            AppServer.Store.Delete("aaAAATaxPayerSdf", "qClientCode", "P0002")
        End Try
    End Sub

    ' What the user enters on the control person's two pages, its tax declaration the first sentence.
    Private Shared ReadOnly ControlPersonEntries As New Dictionary(Of String, Object) From {{"CmbSalutationCP", "Mr"}, {"TxtSurnameCP", "Wong"}, {"TxtFirstnameCP", "Kit"},
        {"TxtOthernameCP", "N/A"}, {"CmbGenderCP", "Male"}, {"CmbMaritalStatusCP", "Married"}, {"CmbRaceCP", "Chinese"}, {"CmbNationalityCP", "Others"}, {"dtDobCP", New Date(1970, 3, 3)},
        {"CmbReligionCP", "Others"}, {"CmbAnnualIncomeCP", "Above RM300,000"}, {"CmbSourceIncomeCP", "Business"}, {"TxtICNumberCP", "700303-10-3333"}, {"CmbOccupationCP", "Director"},
        {"TxtTelCP", "03-3"}, {"TxtMobileCP", "012-3"}, {"TxtEmailCP", "kit@localhost"}, {"TxtAddressCP", "3 Jalan"}, {"TxtPostcodeCP", "50000"}, {"CmbCountryCP", "MY"},
        {"CmbStateCP", "KUL"}, {"CmbCityCP", "KL"}, {"TxtMailAddressCP", "3 Jalan"}, {"TxtMailPostcodeCP", "50000"}, {"CmbMailCountryCP", "MY"}, {"CmbMailStateCP", "KUL"},
        {"CmbMailCityCP", "KL"}, {"TxtIncomeTaxCP", "IG3"}, {"CmbRiskCP", "Medium"}, {"CmbBirthCountryCP", "MY"}, {"CmbBirthTownCP", "KL"}, {"CmbPLPCP", "Control by ownership"},
        {"CmbPTCP", "Other"}, {"CmbPLACP", "Other - equivalent"}, {"TxtLegalNameCP", "Wong Kit"},
        {"CmbTaxDeclareCP", "Tax resident of Malaysia and do not have tax residency with other countries"}}

    ' Fund AMLA, New of a corporate client alone (an Active NFE): the tax row typed on the corporate page after
    ' its Search is stored under the client; a row its Edit adds by the Insert key before Search is stored
    ' beside it, Edit's Search there shows both, and a row added after that Search is stored once. The
    ' Edits' saves keep the record's control person declaration (N/A: it has none).
    <Fact>
    Public Sub FundAmlaStoresACorporateClientsTaxRow()
        SignIn()
        Dim oUC As New UC_SDF
        Dim stored As String() = Nothing, inserted As String() = Nothing, shown As List(Of String) = Nothing
        Dim corporate As New Dictionary(Of String, Object) From {{"CmbClientType", "Corporate"}, {"TxtCompanyRegNo", "201901000002"}, {"TxtCorporateName", "Niaga Sdn Bhd"},
            {"TxtDepartment", "Finance"}, {"CmbEntityType", "Active NFE"}, {"DtpInceptionDate", New Date(2019, 2, 2)}, {"CmbCorpStatus", "Listed"}, {"CmbCorpIncomeSource", "Business"},
            {"CmbTaxDeclareCPR", "Tax resident of Malaysia and have tax residency with other countries"}}
        Try
            OpenTab(oUC, "General SDF Wizard",
                    Sub()
                        Dim wizard As SDFGrid = OpenFundAmla(oUC)
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       PickFromList(f, "CmbFundCode", "FUND01", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                       Answers.Enqueue(DialogResult.Yes)
                                                       TypeInto(Find(Of LookUpEdit)(f, "CmbClientCode"), "C0002")
                                                       Enter(f, corporate)
                                                       NextTo(f, 3)
                                                       TypeTaxRow(f, "BtnSearchCPR", "GridControl3", "JP", "J7")
                                                       FinishAmla(f)
                                                   End Sub)
                        wizard.BtnNew.PerformClick()
                        stored = TaxRowsOf("C0002")
                        wizard.BandedGridView1.FocusedRowHandle = ListedIn(wizard.GridMain, "qFundCode").IndexOf("FUND01")
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       NextTo(f, 3)
                                                       TypeTaxRow(f, Nothing, "GridControl3", "DE", "D1")
                                                       FinishAmla(f)
                                                   End Sub)
                        DoubleClickGrid(wizard.GridMain)
                        inserted = TaxRowsOf("C0002")
                        wizard.BandedGridView1.FocusedRowHandle = ListedIn(wizard.GridMain, "qFundCode").IndexOf("FUND01")
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       NextTo(f, 3)
                                                       Press(f, "BtnSearchCPR")
                                                       shown = ListedIn(Find(Of GridControl)(f, "GridControl3"), "TIN")
                                                       TypeTaxRow(f, Nothing, "GridControl3", "GB", "G2")
                                                       FinishAmla(f)
                                                   End Sub)
                        DoubleClickGrid(wizard.GridMain)
                    End Sub)
            Assert.Contains("New Fund AMLA Added.", Messages)
            Assert.Equal({"JP|J7|N/A"}, stored)
            Assert.Equal({"JP|J7|N/A", "DE|D1|N/A"}, inserted)
            Assert.Equal({"J7", "D1"}, shown)
            Assert.Equal({"JP|J7|N/A", "DE|D1|N/A", "GB|G2|N/A"}, TaxRowsOf("C0002"))
            Assert.Equal("N/A", AppServer.Store.Table("aaAAAAMLAsdf").Select("qFundCode = 'FUND01'")(0)("TaxDeclareCP"))
        Finally
            AppServer.Store.Delete("aaAAAAMLAsdf", "qFundCode", "FUND01")
            AppServer.Store.Delete("aaAAATaxPayerSdf", "qClientCode", "C0002")
        End Try
    End Sub

    ' Fund AMLA, New of a corporate client with a control person (a Passive NFE): saved with no tax grid's
    ' Search pressed, with the control person's details; its Edit saves a change of the mobile, and a tax
    ' row typed on the control person's page after its Search is stored once; a later Edit's row added by
    ' the Insert key on the corporate page before Search is stored once beside it.
    <Fact>
    Public Sub FundAmlaSavesACorporateClientWithAControlPerson()
        SignIn()
        Dim oUC As New UC_SDF
        Dim saved As String = Nothing, changed As String = Nothing, typed As String() = Nothing
        Dim corporate As New Dictionary(Of String, Object) From {{"CmbClientType", "Corporate"}, {"TxtCompanyRegNo", "201901000001"}, {"TxtCorporateName", "Contoh Sdn Bhd"},
            {"TxtDepartment", "Finance"}, {"CmbEntityType", "Passive NFE"}, {"DtpInceptionDate", New Date(2019, 1, 1)}, {"CmbCorpStatus", "Unlisted"}, {"CmbCorpIncomeSource", "Business"},
            {"CmbTaxDeclareCPR", "Tax resident of Malaysia and do not have tax residency with other countries"}}
        Dim amla As Func(Of String) = Function()
                                          Dim row As DataRow = AppServer.Store.Table("aaAAAAMLAsdf").Select("qFundCode = 'FUND02'")(0)
                                          Return String.Join("|", row("qClientCode"), row("CorporateName"), row("EntityType"), row("Surname"), row("Mobile"), row("TaxDeclare"), row("TaxDeclareCP"))
                                      End Function
        Try
            OpenTab(oUC, "General SDF Wizard",
                    Sub()
                        Dim wizard As SDFGrid = OpenFundAmla(oUC)
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       PickFromList(f, "CmbFundCode", "FUND02", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                       Answers.Enqueue(DialogResult.Yes)
                                                       TypeInto(Find(Of LookUpEdit)(f, "CmbClientCode"), "C0001")
                                                       Enter(f, corporate)
                                                       Enter(f, ControlPersonEntries)
                                                       FinishAmla(f)
                                                   End Sub)
                        wizard.BtnNew.PerformClick()
                        saved = amla()
                        wizard.BandedGridView1.FocusedRowHandle = ListedIn(wizard.GridMain, "qFundCode").IndexOf("FUND02")
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       Find(Of TextEdit)(f, "TxtMobileCP").EditValue = "012-9"
                                                       Find(Of ComboBoxEdit)(f, "CmbTaxDeclareCP").SelectedIndex = 3
                                                       NextTo(f, 5)
                                                       TypeTaxRow(f, "BtnSearchCP", "GridControl2", "SG", "T9")
                                                       FinishAmla(f)
                                                   End Sub)
                        DoubleClickGrid(wizard.GridMain)
                        changed = amla()
                        typed = TaxRowsOf("C0001")
                        wizard.BandedGridView1.FocusedRowHandle = ListedIn(wizard.GridMain, "qFundCode").IndexOf("FUND02")
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       Find(Of ComboBoxEdit)(f, "CmbTaxDeclareCPR").SelectedIndex = 1
                                                       NextTo(f, 3)
                                                       TypeTaxRow(f, Nothing, "GridControl3", "DE", "D1")
                                                       FinishAmla(f)
                                                   End Sub)
                        DoubleClickGrid(wizard.GridMain)
                    End Sub)
            Assert.Contains("New Fund AMLA Added.", Messages)
            Assert.Equal("C0001|Contoh Sdn Bhd|Passive NFE|Wong|012-3|MNT|MNT", saved)
            Assert.Contains("AMLA's Changes Saved.", Messages)
            Assert.Equal("C0001|Contoh Sdn Bhd|Passive NFE|Wong|012-9|MNT|NMT", changed)
            Assert.Equal({"SG|T9|N/A"}, typed)
            Assert.Equal({"SG|T9|N/A", "DE|D1|N/A"}, TaxRowsOf("C0001"))
        Finally
            AppServer.Store.Delete("aaAAAAMLAsdf", "qFundCode", "FUND02")
            AppServer.Store.Delete("aaAAATaxPayerSdf", "qClientCode", "C0001")
        End Try
    End Sub

    ' Fund AMLA, New of a Controlling Person: a control person code typed new is taken once the user agrees to
    ' create it, the wizard moves on, and the record and the control person's tax row are stored under that
    ' code, which a later New offers.
    <Fact>
    Public Sub FundAmlaAddsAControllingPersonOfANewCode()
        SignIn()
        Dim oUC As New UC_SDF
        Dim offered As String() = Nothing
        Try
            OpenTab(oUC, "General SDF Wizard",
                    Sub()
                        Dim wizard As SDFGrid = OpenFundAmla(oUC)
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       PickFromList(f, "CmbFundCode", "FUND05", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                       PickFromList(f, "CmbClientCode", "P0001", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                       Find(Of ComboBoxEdit)(f, "CmbClientType").EditValue = "Controlling Person"
                                                       Answers.Enqueue(DialogResult.Yes)
                                                       TypeInto(Find(Of LookUpEdit)(f, "CmbControlPersonCode"), "CP0005")
                                                       Assert.Equal("CP0005", Find(Of LookUpEdit)(f, "CmbControlPersonCode").EditValue)
                                                       Enter(f, ControlPersonEntries)
                                                       Find(Of ComboBoxEdit)(f, "CmbTaxDeclareCP").SelectedIndex = 1
                                                       NextTo(f, 5)
                                                       TypeTaxRow(f, "BtnSearchCP", "GridControl2", "GB", "G1")
                                                       FinishAmla(f)
                                                   End Sub)
                        wizard.BtnNew.PerformClick()
                        WhenShown(Of FormFundAMLA)(Sub(f)
                                                       PickFromList(f, "CmbControlPersonCode", Nothing, DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                       offered = Listed(Find(Of LookUpEdit)(f, "CmbControlPersonCode"), "qControlPersonCode")
                                                   End Sub)
                        wizard.BtnNew.PerformClick()
                    End Sub)
            Assert.Contains("New Fund AMLA Added.", Messages)
            Dim stored As DataRow = AppServer.Store.Table("aaAAAAMLAsdf").Select("qFundCode = 'FUND05'")(0)
            Assert.Equal("P0001|Controlling Person|CP0005|Wong", String.Join("|", stored("qClientCode"), stored("ClientType"), stored("qControlPersonCode"), stored("Surname")))
            Assert.Equal({"GB|G1|CP0005"}, TaxRowsOf("P0001"))
            Assert.Contains("CP0005", offered)
        Finally
            AppServer.Store.Delete("aaAAAAMLAsdf", "qFundCode", "FUND05")
            AppServer.Store.Delete("aaAAATaxPayerSdf", "qClientCode", "P0001")
        End Try
    End Sub

    ' PORTFOLIO > Integration: Bloomberg AIM, Import Report: the trades uploaded on the business date chosen.
    <Fact>
    Public Sub BloombergAimImportReportListsTheTradesUploadedOnTheDate()
        SignIn()
        Dim report As New FormBloombergAIMReport
        Dim onDay As List(Of String) = Nothing, dayBefore As List(Of String) = Nothing
        OpenDialog(report, Sub()
                               Dim bizDate As DateEdit = Find(Of DateEdit)(report, "DtBizDate")
                               Dim grid As GridControl = Find(Of GridControl)(report, "GridData")
                               bizDate.DateTime = New Date(2026, 12, 15)
                               Leave(bizDate)
                               onDay = ListedIn(grid, "TransactionNumber")
                               bizDate.DateTime = New Date(2026, 12, 14)
                               Leave(bizDate)
                               dayBefore = ListedIn(grid, "TransactionNumber")
                           End Sub)
        Assert.Equal({"AIM1001", "AIM1002"}, onDay.ToArray())
        Assert.Equal({"AIM0991"}, dayBefore.ToArray())
    End Sub

    ' PORTFOLIO > Integration: Bloomberg AIM (company KB's screen): the count of imported trades left as
    ' exceptions.
    <Fact>
    Public Sub BloombergAimFennodexCountsTheImportExceptions()
        SignIn()
        Dim frmTemp As New FormBloombergAIM_FENNODEX
        Dim shown As String = Nothing
        OpenDialog(frmTemp, Sub() shown = Find(Of Control)(frmTemp, "LblMMException").Text)
        Assert.Equal("No of exception:  2 Transaction(s)", shown)
    End Sub

    ' Daily Cycle Processes (SOD/EOD screen): the custodian import's last run is the one of the business date;
    ' a run of the day before shows none.
    <Fact>
    Public Sub SodEodShowsTheCustodianImportRunOfTheBusinessDate()
        SignIn()
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate()
        Dim dayBefore As String = Nothing, onDay As String = Nothing
        AppServer.Store.Insert("aaAAAAuditLog", "ActionType", "INSERT", "Module", "CYBERBOS", "U_ID", "admin", "ActionDate", bizDate.AddHours(-6))
        Try
            Dim first As New UCRPSODEODScr("SODEOD")
            OpenTab(first, "SOD/EOD", Sub() dayBefore = Find(Of Control)(first, "LblCustLastRunTime").Text)
            AppServer.Store.Insert("aaAAAAuditLog", "ActionType", "INSERT", "Module", "CYBERBOS", "U_ID", "admin", "ActionDate", bizDate.AddHours(9.25))
            Dim again As New UCRPSODEODScr("SODEOD")
            OpenTab(again, "SOD/EOD", Sub() onDay = Find(Of Control)(again, "LblCustLastRunTime").Text)
        Finally
            AppServer.Store.Delete("aaAAAAuditLog", "Module", "CYBERBOS")
        End Try
        Assert.Equal("-", dayBefore)
        Assert.Equal(CStr(bizDate.AddHours(9.25)), onDay)
    End Sub

    ' BOND > Order, Instruction: the instruction ticked in the list (INSE61002, FUND02's 500,000 BORD2031)
    ' is the one loaded, not the first stored.
    <Fact>
    Public Sub BondOrderLoadsTheInstructionTicked()
        SignIn()
        Dim UC As New ObreRo.UCRBBondOrder
        Dim loaded As String = Nothing
        OpenTab(UC, "Bond Order Screen", Sub()
                                             WhenShown(Of FormInstructionList)(Sub(list)
                                                                                   Dim instructions As DataTable = CType(Find(Of GridControl)(list, "Grid_Data").DataSource, DataTable)
                                                                                   instructions.Select("qInstructionID = 'INSE61002'")(0)("Select") = True
                                                                                   Press(list, "BtnOK")
                                                                               End Sub)
                                             Press(UC, "btnInstruction")
                                             Dim view As GridView = ViewOf(UC, "gcBondPurchase")
                                             loaded = String.Join("|", view.GetRowCellValue(0, "InstructionID"), view.GetRowCellValue(0, "qFundCode"), CDbl(view.GetRowCellValue(0, "AllocateUnit")), view.GetRowCellValue(1, "InstructionID"))
                                         End Sub)
        Assert.Equal("INSE61002|FUND02|500000|", loaded)
    End Sub

    ' PORTFOLIO > GST Service Payment, List (on the auto upload page, which the screen keeps hidden): each
    ' fund's GST (the payment type's GST GL) and service amount (its service GL, 6100-100 and 6100-200) on
    ' November's last trial balance.
    <Fact>
    Public Sub GstServicePaymentListsEachFundsAmountsOfTheMonth()
        SignIn()
        Dim uc As New UcRPGSTServicePayment
        Dim listed As List(Of String) = Nothing
        OpenTab(uc, "GST Service Payment", Sub()
                                               uc.dtMainMonth.EditValue = New Date(2026, 11, 16)
                                               uc.cmbMainPmtType.SetMyValue("MGTFEE")
                                               uc.btnMainList.PerformClick()
                                               listed = Enumerable.Range(0, uc.GvMainGST.RowCount).Select(Function(i) String.Join("|", uc.GvMainGST.GetRowCellValue(i, "qFundCode"), CDate(uc.GvMainGST.GetRowCellValue(i, "TBDate")).ToString("yyyy-MM-dd"), CDbl(uc.GvMainGST.GetRowCellValue(i, "GST")), CDbl(uc.GvMainGST.GetRowCellValue(i, "Serv")))).ToList()
                                           End Sub)
        Assert.Empty(Messages)
        Assert.Equal({"FUND01|2026-11-30|1800|30000", "FUND02|2026-11-30|720|12000"}, listed.OrderBy(Function(s) s).ToArray())
    End Sub

    ' PORTFOLIO > Investor Event: the group ID typed lists that group only, and leaving it shows that group's
    ' events (Tenaga's AGM of EVG0002), not every group's.
    <Fact>
    Public Sub InvestorEventShowsTheGroupTyped()
        SignIn()
        Dim uc As New UCRPInvEvent
        Dim offered As String() = Nothing, events As List(Of String) = Nothing, groupName As String = Nothing
        OpenTab(uc, "Investor Event", Sub()
                                          Dim group As LookUpEdit = Find(Of LookUpEdit)(uc, "cmbEvtGrpID")
                                          TypeInto(group, "EVG0002")
                                          offered = Listed(group, "qEventGroupID")
                                          group.EditValue = "EVG0002"
                                          Leave(group)
                                          events = ListedIn(Find(Of GridControl)(uc, "gcPrice"), "qEventMainID")
                                          groupName = Find(Of TextEdit)(uc, "txtEventGrpName").Text
                                      End Sub)
        Assert.Empty(Messages)
        Assert.Equal({"EVG0002"}, offered)
        Assert.Equal({"EVM0003"}, events.ToArray())
        Assert.Equal("Tenaga general meetings", groupName)
    End Sub

    ' PORTFOLIO > Investor Event: a row added to a new group with only its exercise date and name filled is
    ' saved, numbered 0, its empty cells left empty.
    <Fact>
    Public Sub InvestorEventSavesARowAddedWithEmptyCells()
        SignIn()
        Dim uc As New UCRPInvEvent
        OpenTab(uc, "Investor Event", Sub()
                                          Find(Of LookUpEdit)(uc, "cmbEvtGrpID").EditValue = "EVG0T4"
                                          Find(Of TextEdit)(uc, "txtEventGrpName").Text = "Sime Darby book closure"
                                          Press(uc, "btnAdd")
                                          Dim view = ViewOf(uc, "gcPrice")
                                          view.SetRowCellValue(0, "DateEx", New Date(2026, 12, 21))
                                          view.SetRowCellValue(0, "EventName", "Book closure")
                                          Press(uc, "btnSave")
                                      End Sub)
        Dim saved = AppServer.Store.Table("BoAAAInvEventTrn").Select("qEventGroupID = 'EVG0T4'")
        Assert.Equal({"1 record(s) saved."}, Messages.ToArray())
        Assert.Equal({"0|Book closure|2026-12-21|True"}, saved.Select(Function(r) CStr(r("qEventMainID")) & "|" & CStr(r("EventName")) & "|" & CDate(r("DateEx")).ToString("yyyy-MM-dd") & "|" & IsDBNull(r("ExpiryDate")).ToString()).ToArray())
    End Sub

    ' PORTFOLIO > Investor Event: a group ID no group has yet stays in the box when the box is left, so the new
    ' group's row is saved under it.
    <Fact>
    Public Sub InvestorEventKeepsANewGroupIdWhenTheBoxIsLeft()
        SignIn()
        Dim uc As New UCRPInvEvent
        Dim groupID As String = "EVGN" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
        OpenTab(uc, "Investor Event", Sub()
                                          Dim group As LookUpEdit = Find(Of LookUpEdit)(uc, "cmbEvtGrpID")
                                          group.EditValue = groupID
                                          Leave(group)
                                          Press(uc, "btnAdd")
                                          ViewOf(uc, "gcPrice").SetRowCellValue(0, "EventName", "Rights issue")
                                          Press(uc, "btnSave")
                                      End Sub)
        Assert.Equal({"Rights issue"}, AppServer.Store.Table("BoAAAInvEventTrn").Select("qEventGroupID = '" & groupID & "'").Select(Function(r) CStr(r("EventName"))).ToArray())
    End Sub

    ' The GL code screen: the trade debtor code typed is checked against the codes of its map code (200), and
    ' the trade creditor list offers those of 300 (but 300400).
    <Fact>
    Public Sub GLCodeScreenOffersTheCodesOfEachMapCode()
        SignIn()
        Dim uc As New UcRPGLCodeSdf
        Dim refused As System.Drawing.Color, accepted As System.Drawing.Color, creditors As String() = Nothing
        OpenTab(uc, "GL Code", Sub()
                                   Dim debtor As TextEdit = Find(Of TextEdit)(uc, "txtTrDebt")
                                   debtor.Text = "300100"
                                   refused = debtor.Properties.Appearance.BackColor
                                   debtor.Text = "200200"
                                   accepted = debtor.Properties.Appearance.BackColor
                                   PickFromList(uc, "cmbTrCred", Nothing, DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                   creditors = Listed(Find(Of LookUpEdit)(uc, "cmbTrCred"), "qGLCode")
                               End Sub)
        Assert.Equal(System.Drawing.Color.OrangeRed, refused)
        Assert.NotEqual(System.Drawing.Color.OrangeRed, accepted)
        Assert.Equal({"300100"}, creditors)
    End Sub

    ' PORTFOLIO > Settlement: the payment mode typed lists the modes it starts.
    <Fact>
    Public Sub SettlementPaymentModeTypedListsThatMode()
        SignIn()
        Dim oUC As New UcRPSimpleSettlement
        Dim modes As String() = Nothing
        OpenTab(oUC, "Settlement", Sub()
                                       Dim payMode As LookUpEdit = Find(Of LookUpEdit)(oUC, "cmbPayMode")
                                       TypeInto(payMode, "PAYMEN02")
                                       modes = Listed(payMode, "qPaymentModeID")
                                   End Sub)
        Assert.Equal({"PAYMEN02"}, modes)
    End Sub

End Class
