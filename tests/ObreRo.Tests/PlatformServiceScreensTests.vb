' Opens administrative and portfolio screens the way their ribbon handlers or parent screens
' create them, drives their buttons and dialogs, and then checks what the screens show and the
' rows left in AppServer.Store. The shared helpers are Unique, which stamps test keys from the
' clock, StoreRows, which filters a store table by column and value pairs, and the two tree
' helpers, which flatten and search permission trees. A dialog that a screen opens is met by a
' WhenShown handler registered before the press that opens it. Any Yes a question needs is queued
' in Answers first. Rows inserted for one test are removed in Finally where other screens could
' meet them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObreRo

' The platform services (SettingService, SecurityService, CALSAVOSystemService, CALSAVOTranService,
' UtilityService's settings look-ups) through a screen of each that lists rows and saves one, each
' screen created as the ribbon handler (or the screen that opens it) creates it.
Public Class PlatformServiceScreensTests

    ''' <summary>
    ''' The key is built from the clock's ticks with the first nine digits dropped, so the suffix
    ''' changes from run to run. For ticks 638712345678901234 and prefix "R", the result is
    ''' "R678901234".
    ''' </summary>
    Private Shared Function Unique(ByVal prefix As String) As String
        Return prefix & DateTime.Now.Ticks.ToString().Substring(9)
    End Function

    ''' <summary>
    ''' The columnValues argument holds pairs: column name, then expected value. A row matches only
    ''' if every pair matches, compared as text and ignoring case.
    ''' </summary>
    Private Shared Function StoreRows(ByVal table As String, ByVal ParamArray columnValues() As String) As DataRow()
        Return AppServer.Store.Table(table).Rows.Cast(Of DataRow).Where(
            Function(r)
                ' The loop steps by two over the pairs. A trailing unpaired value is never read,
                ' and an empty list matches every row.
                For i As Integer = 0 To columnValues.Length - 2 Step 2
                    ' Convert.ToString turns DBNull into an empty string and a Boolean into "True"
                    ' or "False", which is why callers pass "True" and "False" for IsAllowed.
                    If Not String.Equals(Convert.ToString(r(columnValues(i))), columnValues(i + 1), StringComparison.OrdinalIgnoreCase) Then Return False
                Next
                Return True
            End Function).ToArray()
    End Function

    Private Shared Function AllNodes(ByVal nodes As TreeListNodes) As IEnumerable(Of TreeListNode)
        ' The nodes are flattened depth first, each node before its children, so checked nodes at
        ' any depth of a permission tree are reached.
        Return nodes.Cast(Of TreeListNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    Private Shared Function Node(ByVal tree As TreeList, ByVal field As String, ByVal text As String) As TreeListNode
        ' First throws when no node's field text equals the given text exactly, so a renamed page
        ' or report fails at the tick rather than later.
        Return AllNodes(tree.Nodes).First(Function(n) Convert.ToString(n(field)) = text)
    End Function

    ' PORTFOLIO > Setting > Administrative Tools > Role Management: New opens the role form, which
    ' needs a role ID and description and refuses one that exists; the role saved with its ticked
    ' pages (SettingService) and reports (SecurityService) is listed, and Edit shows them ticked again.
    <Fact>
    Public Sub RoleManagementAddsARoleWithItsPagesAndReportsThatTheListShows()
        SignIn()
        Dim oUC As New UCRoleList
        Dim role As String = Unique("R")
        Dim newRoleMessages As String() = Nothing
        Dim ticked As String() = Nothing
        Dim reportsTicked As String() = Nothing
        OpenTab(oUC, "Role Management", Sub()
                                            ' The role list's GridUC is found before the handlers
                                            ' run, because its toolbar both opens the role form
                                            ' and edits the focused row.
                                            Dim grid As GridUC = Find(Of GridUC)(oUC, "GridUC1")
                                            ' This handler runs when New opens the role form. It
                                            ' saves three times: empty, then with an ID that
                                            ' already exists, then with the new role and its
                                            ' ticks, and it snapshots Messages only after the last
                                            ' save.
                                            WhenShown(Of FormRole)(Sub(frm)
                                                                       Press(frm, "BtnSave")
                                                                       Find(Of TextEdit)(frm, "TxtRole").Text = "ADMIN"
                                                                       Find(Of TextEdit)(frm, "TxtDescription").Text = "Fund accountants"
                                                                       Press(frm, "BtnSave")
                                                                       Find(Of TextEdit)(frm, "TxtRole").Text = role
                                                                       Dim pages As TreeList = Find(Of TreeList)(frm, "treelistPagePermission")
                                                                       Node(pages, "ItemName", "PORTFOLIO - Bank Accounts").Checked = True
                                                                       Node(pages, "ItemName", "Change Password").Checked = True
                                                                       Dim reports As TreeList = Find(Of TreeList)(frm, "treeListReportPermission")
                                                                       Node(reports, "RepDesc", "Fund Holding").Checked = True
                                                                       Node(reports, "RepDesc", "Fund Valuation Sheet").Checked = True
                                                                       ' The ticks become rows in two tables. Ticked pages
                                                                       ' are stored by item ID, and every report in the
                                                                       ' tree is stored with IsAllowed, so an unticked
                                                                       ' report is stored as not allowed rather than left
                                                                       ' out.
                                                                       Press(frm, "BtnSave")
                                                                       newRoleMessages = Messages.ToArray()
                                                                   End Sub)
                                            grid._ToolBar.Items("BtnNew1").PerformClick()
                                            Dim roles As List(Of String) = ListedIn(grid._Grid, "qRoleID")
                                            Assert.Contains(role, roles)
                                            ' The focused row is set by the role's index in the
                                            ' listed IDs, so that Edit opens this role and not
                                            ' another.
                                            grid._GridView.FocusedRowHandle = roles.IndexOf(role)
                                            ' The second handler reads the reopened form's ticked
                                            ' pages and reports, to show that the saved
                                            ' permissions load back as ticks.
                                            WhenShown(Of FormRole)(Sub(frm)
                                                                       Assert.Equal("Fund accountants", Find(Of TextEdit)(frm, "TxtDescription").Text)
                                                                       ticked = AllNodes(Find(Of TreeList)(frm, "treelistPagePermission").Nodes).Where(Function(n) n.Checked).Select(Function(n) CStr(n("ItemName"))).ToArray()
                                                                       reportsTicked = AllNodes(Find(Of TreeList)(frm, "treeListReportPermission").Nodes).Where(Function(n) n.Checked).Select(Function(n) CStr(n("RepDesc"))).ToArray()
                                                                   End Sub)
                                            grid._ToolBar.Items("ToolStripButton3").PerformClick()
                                        End Sub)
        Assert.Equal({"Role ID ADMIN" & MYLanguage.Str_AlreadyExist, MYLanguage.Str_SuccessfullySaved}, newRoleMessages)
        Assert.Single(StoreRows("_UserRole", "qRoleID", role))
        Assert.Equal({"BtnBankAcc", "BtnChangePassword"}, StoreRows("_User_RolePermission", "qRoleID", role).Select(Function(r) CStr(r("qItemID"))).OrderBy(Function(s) s).ToArray())
        ' Reports are matched by their stored IDs. The test expects two IDs for the two ticked
        ' report names, and a third report, untouched, stored with IsAllowed False.
        Assert.Equal({"101", "201"}, StoreRows("_User_Role_ReportPermission", "qRoleID", role, "IsAllowed", "True").Select(Function(r) CStr(r("qRepID"))).OrderBy(Function(s) s).ToArray())
        Assert.Single(StoreRows("_User_Role_ReportPermission", "qRoleID", role, "qRepID", "102", "IsAllowed", "False"))
        Assert.Equal({"Change Password", "PORTFOLIO - Bank Accounts"}, ticked.OrderBy(Function(s) s).ToArray())
        Assert.Equal({"Fund Holding", "Fund Valuation Sheet"}, reportsTicked.OrderBy(Function(s) s).ToArray())
    End Sub

    ' Role Management's Delete answered Yes removes the role with its users' links and page
    ' permissions, and the list no longer shows it.
    <Fact>
    Public Sub RoleDeleteAnsweredYesRemovesTheRoleAndItsLinks()
        SignIn()
        Dim role As String = Unique("D")
        ' The role, its user link and its page permission are seeded straight into the store, so
        ' the delete has rows in all three tables to remove.
        AppServer.Store.Insert("_UserRole", "qRoleID", role, "Description", "Role to delete")
        AppServer.Store.Insert("_User_UserRole", "U_ID", "dealer1", "qRoleID", role)
        AppServer.Store.Insert("_User_RolePermission", "qRoleID", role, "qFormName", "FormOnePortFolioMain", "qItemID", "BtnLogOut")
        Dim oUC As New UCRoleList
        Dim after As List(Of String) = Nothing
        OpenTab(oUC, "Role Management", Sub()
                                            Dim grid As GridUC = Find(Of GridUC)(oUC, "GridUC1")
                                            grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qRoleID").IndexOf(role)
                                            ' The Yes is queued ahead of the Delete click that
                                            ' asks for it. The question's text is checked below as
                                            ' the delete-request prompt followed by the role and
                                            ' "?".
                                            Answers.Enqueue(DialogResult.Yes)
                                            grid._ToolBar.Items("ToolStripButton4").PerformClick()
                                            after = ListedIn(grid._Grid, "qRoleID")
                                        End Sub)
        Assert.Contains(MYLanguage.Str_DeleteRequest & role & "?", Messages)
        Assert.DoesNotContain(role, after)
        ' ADMIN is still listed, which shows that Delete removed only the focused role.
        Assert.Contains("ADMIN", after)
        Assert.Empty(StoreRows("_UserRole", "qRoleID", role))
        Assert.Empty(StoreRows("_User_UserRole", "qRoleID", role))
        Assert.Empty(StoreRows("_User_RolePermission", "qRoleID", role))
    End Sub

    ' AGENCY > SDF > Global Setting: the rate and calculation method saved are what the form shows
    ' the next time it opens (SettingService saves them, UtilityService's GetDesc reads them back).
    <Fact>
    Public Sub AgencyGlobalSettingShowsTheSavedRateAndMethodWhenOpenedAgain()
        SignIn()
        ' The rate is built from the clock to differ between runs. Ticks Mod 997 gives 0 to 996,
        ' so the rate runs from 0.01 to 0.1096. A remainder of 250, for example, gives 0.025 +
        ' 0.01 = 0.035.
        Dim rate As Decimal = CDec(DateTime.Now.Ticks Mod 997) / 10000D + 0.01D
        Dim method As Integer = -1
        Dim frmTemp As New FormRAGGlobalSetting
        OpenDialog(frmTemp, Sub()
                                Dim methods As ComboBoxEdit = Find(Of ComboBoxEdit)(frmTemp, "cmbSalesChrgCalcMethod")
                                ' The method flips between the first two entries: a shown index of
                                ' 0, or -1 when nothing is chosen, gives 1, and a shown index of 1
                                ' gives 0. The value saved therefore differs from the one the form
                                ' opened with.
                                method = 1 - Math.Max(methods.SelectedIndex, 0)
                                methods.SelectedIndex = method
                                Find(Of CalcEdit)(frmTemp, "CalcWTHTaxRate").EditValue = rate
                                Press(frmTemp, "btnSave")
                            End Sub)
        Assert.Contains("Record Saved", Messages)
        Dim again As New FormRAGGlobalSetting
        OpenDialog(again, Sub()
                              ' The value is read from a new instance of the form, so it comes
                              ' from the stored setting and not from the first form's editors.
                              Assert.Equal(rate, CDec(Find(Of CalcEdit)(again, "CalcWTHTaxRate").EditValue))
                              Assert.Equal(method, Find(Of ComboBoxEdit)(again, "cmbSalesChrgCalcMethod").SelectedIndex)
                          End Sub)
    End Sub

    ' PORTFOLIO > Diminution Percentage: Add New opens the entry, which needs its agency; the entry
    ' saved (CALSAVOSystemService) is listed, and an entry for the same date, agency, stage, secured
    ' and rank changes that row's rates instead of adding another. Search lists the rates of the date
    ' chosen (3 Jan 2026: rank 2's).
    <Fact>
    Public Sub DiminutionPercentageEntryIsListedAndTheSameKeysUpdateItsRates()
        SignIn()
        Dim agency As String = Unique("AG")
        Dim refused As Boolean = False
        Dim listed As DataTable = Nothing, ofJanuary3 As DataTable = Nothing
        Dim frmDiminution As FormDiminutionPct = New FormDiminutionPct()
        OpenDialog(frmDiminution, Sub()
                                      ' The handler is registered before BtnAddNew is pressed. It
                                      ' saves once without an agency or rank and records whether
                                      ' the entry stayed open, then fills both and saves again.
                                      WhenShown(Of FormDiminutionPctEntry)(Sub(entry)
                                                                               Find(Of TextEdit)(entry, "TxtStage").Text = "2"
                                                                               Find(Of TextEdit)(entry, "TxtSecured").Text = "1"
                                                                               Find(Of CalcEdit)(entry, "cePDRate").Value = 4.5D
                                                                               Find(Of CalcEdit)(entry, "ceLGDRate").Value = 40D
                                                                               Press(entry, "BtnSave")
                                                                               ' The entry form is still visible after that save,
                                                                               ' which is taken to mean it refused to close without
                                                                               ' its agency.
                                                                               refused = entry.Visible
                                                                               Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CmbAgency").SetMyValue(agency)
                                                                               Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CmbRank").SetMyValue("1")
                                                                               Press(entry, "BtnSave")
                                                                           End Sub)
                                      Press(frmDiminution, "BtnAddNew")
                                      ' The second entry repeats the same stage, secured flag,
                                      ' agency and rank with new rates (5.25 and 45). The
                                      ' assertions below expect one listed row holding these
                                      ' rates, not a second row.
                                      WhenShown(Of FormDiminutionPctEntry)(Sub(entry)
                                                                               Find(Of TextEdit)(entry, "TxtStage").Text = "2"
                                                                               Find(Of TextEdit)(entry, "TxtSecured").Text = "1"
                                                                               Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CmbAgency").SetMyValue(agency)
                                                                               Find(Of FendarenControls.FendarenLookUpEdit)(entry, "CmbRank").SetMyValue("1")
                                                                               Find(Of CalcEdit)(entry, "cePDRate").Value = 5.25D
                                                                               Find(Of CalcEdit)(entry, "ceLGDRate").Value = 45D
                                                                               Press(entry, "BtnSave")
                                                                           End Sub)
                                      Press(frmDiminution, "BtnAddNew")
                                      ' The grid's DataTable is captured right after the second
                                      ' entry, before the date search replaces the grid's source.
                                      listed = CType(Find(Of GridControl)(frmDiminution, "GridData").DataSource, DataTable)
                                      Find(Of DateEdit)(frmDiminution, "DtDate").DateTime = New Date(2026, 1, 3)
                                      Press(frmDiminution, "BtnSearch")
                                      ofJanuary3 = CType(Find(Of GridControl)(frmDiminution, "GridData").DataSource, DataTable)
                                  End Sub)
        Assert.True(refused)
        Dim mine As DataRow() = listed.Rows.Cast(Of DataRow).Where(Function(r) Convert.ToString(r("Agency")) = agency).ToArray()
        Assert.Single(mine)
        Assert.Equal(5.25D, CDec(mine(0)("PDRate")))
        Assert.Equal(45D, CDec(mine(0)("LGDRate")))
        Dim stored As DataRow = StoreRows("BoAAADiminutionPctTrn", "Agency", agency).Single()
        Assert.Equal("2", Convert.ToString(stored("Stage")))
        Assert.Equal("admin", Convert.ToString(stored("KeyInBy")))
        ' The date search must list exactly one row, of rank "2". The row just entered carries
        ' rank "1" and is not among them.
        Assert.Equal({"2"}, ofJanuary3.Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qRank"))).ToArray())
    End Sub

    ' The corporate principal's New Director (FormFundPrincipal's btnNewDirector): a director needs a
    ' full name and NRIC; the one saved (CALSAVOTranService) is found again by Edit Director, whose
    ' change updates that row rather than adding another.
    <Fact>
    Public Sub RelatedPartyDirectorIsSavedThenFoundAndChangedByEdit()
        SignIn()
        Dim fullName As String = Unique("Director ")
        Dim refused As Boolean = False
        ' The constructor arguments used here are principal, party type, name and a flag. An empty
        ' name with True opens the form for a new director, and the edit below passes the saved
        ' name with False.
        Dim frmNew As New FormAmlaRelatedParties("P0001", "director", "", True)
        OpenDialog(frmNew, Sub()
                               Find(Of TextEdit)(frmNew, "TxtNRIC").Text = "800808-08-8080"
                               Press(frmNew, "BtnSave")
                               ' The form is still visible after a save without a full name, which
                               ' is taken as the refusal.
                               refused = frmNew.Visible
                               Find(Of TextEdit)(frmNew, "TxtFullname").Text = fullName
                               Find(Of TextEdit)(frmNew, "txtDesignation").Text = "Director"
                               Find(Of DateEdit)(frmNew, "dtEffectiveDate").EditValue = New Date(2026, 3, 2)
                               Press(frmNew, "BtnSave")
                           End Sub)
        Assert.True(refused)
        ' Messages must hold only the success message, so the refused first save raised no message
        ' box.
        Assert.Equal({"Record saved successfully."}, Messages.ToArray())
        Dim shownDesignation As String = Nothing
        Dim frmEdit As New FormAmlaRelatedParties("P0001", "director", fullName, False)
        OpenDialog(frmEdit, Sub()
                                shownDesignation = Find(Of TextEdit)(frmEdit, "txtDesignation").Text
                                ' The NRIC loaded on edit is the one typed in the first dialog,
                                ' which shows the row was found by the full name passed to the
                                ' constructor.
                                Assert.Equal("800808-08-8080", Find(Of TextEdit)(frmEdit, "TxtNRIC").Text)
                                Find(Of TextEdit)(frmEdit, "txtDesignation").Text = "Chairman"
                                Press(frmEdit, "BtnSave")
                            End Sub)
        Assert.Equal("Director", shownDesignation)
        ' Single, looked up by the unique full name, proves the edit changed the existing row
        ' instead of adding one.
        Dim stored As DataRow = StoreRows("aaAAAAmlaRelatedParties", "Fullname", fullName).Single()
        Assert.Equal("Chairman", CStr(stored("Designation")))
        Assert.Equal("P0001", CStr(stored("Principal")))
        Assert.Equal("director", CStr(stored("RpType")))
    End Sub

    ' Edit Director for a name no longer stored (FormFundPrincipal's Edit opens the form as here): the
    ' form says the record is not found and closes itself, and nothing is stored.
    <Fact>
    Public Sub RelatedPartyEditOfANameNotStoredSaysSoAndCloses()
        SignIn()
        Dim fullName As String = Unique("Gone ")
        Dim saidOnOpening As String() = Nothing
        Dim host As New Form
        ' A plain host form is run as a dialog, so the edit form is constructed while a message
        ' loop is already running, as it would be under its parent screen.
        OpenDialog(host, Sub()
                             Dim frmEdit As New FormAmlaRelatedParties("P0001", "director", fullName, False)
                             ' Messages is copied right after the constructor, so the "not found"
                             ' message is known to come from construction, before the form is
                             ' shown.
                             saidOnOpening = Messages.ToArray()
                             ' the caller goes on to show it (a form closed before it has a window is disposed)
                             Assert.False(frmEdit.IsDisposed)
                             ' The form is then run modally with an empty step. The test passes if
                             ' it closes on its own and nothing reaches the store.
                             RunModal(frmEdit, Sub()
                                               End Sub)
                         End Sub)
        Assert.Equal({"Record not found."}, saidOnOpening)
        Assert.Empty(StoreRows("aaAAAAmlaRelatedParties", "Fullname", fullName))
    End Sub

    ' The collate screen's mail group (FormCollateParam.ComboAdd opens FormRRMailList): a group needs its
    ' name and description; the group saved with its addresses (RadarReportService) opens again for
    ' editing with them, and saved under a new name it replaces the old one; a group entered next in the
    ' same dialog is saved as a new group, the edited one kept.
    <Fact>
    Public Sub MailGroupIsSavedThenOpenedForEditingAndRenamed()
        SignIn()
        Dim group As String = Unique("MG")
        Dim newMessages As String() = Nothing
        Dim frmMail As New FormRRMailList
        ' Passing False with two Nothing values opens the dialog for a new group. The edit below
        ' passes True with the group name and "Edit".
        frmMail.init(False, Nothing, Nothing)
        OpenDialog(frmMail, Sub()
                                Find(Of TextBox)(frmMail, "txtMailGroup").Text = group
                                ' The first save has only the group name. The two expected
                                ' messages are the fill-in message for this save and the saved
                                ' message for the full one.
                                Press(frmMail, "btnSave")
                                Find(Of TextBox)(frmMail, "txtDescription").Text = "Month end pack"
                                Find(Of ComboBox)(frmMail, "CmbType").Text = "EXCEL"
                                Dim emails As DataTable = CType(Find(Of GridControl)(frmMail, "grd").DataSource, DataTable)
                                ' Addresses are added straight to the grid's DataTable, one row
                                ' per address, and are stored as a single semicolon-joined value.
                                emails.Rows.Add("fa@localhost")
                                emails.Rows.Add("trustee@localhost")
                                Press(frmMail, "btnSave")
                                newMessages = Messages.ToArray()
                                ' After a successful save the name box is empty again, which
                                ' readies the dialog for another group.
                                Assert.Equal("", Find(Of TextBox)(frmMail, "txtMailGroup").Text)
                            End Sub)
        Assert.Equal({MYLanguage.Str_FillInMailGroupNDescription, MYLanguage.Str_MailGroupSaved}, newMessages)
        Dim shown As String() = Nothing
        Dim frmEdit As New FormRRMailList
        frmEdit.init(True, group, "Edit")
        OpenDialog(frmEdit, Sub()
                                Assert.Equal("Month end pack", Find(Of TextBox)(frmEdit, "txtDescription").Text)
                                Assert.Equal("EXCEL", Find(Of ComboBox)(frmEdit, "CmbType").Text)
                                shown = CType(Find(Of GridControl)(frmEdit, "grd").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Email"))).ToArray()
                                ' Saving under the name plus "R" renames the group. The old name's
                                ' row must be gone and the renamed row must keep both addresses.
                                Find(Of TextBox)(frmEdit, "txtMailGroup").Text = group & "R"
                                Press(frmEdit, "btnSave")
                                ' The group typed next in the same dialog, with the name plus "N",
                                ' must be saved as a new group. It is expected to hold only the
                                ' address added here.
                                Find(Of TextBox)(frmEdit, "txtMailGroup").Text = group & "N"
                                Find(Of TextBox)(frmEdit, "txtDescription").Text = "Quarter end pack"
                                CType(Find(Of GridControl)(frmEdit, "grd").DataSource, DataTable).Rows.Add("audit@localhost")
                                Press(frmEdit, "btnSave")
                            End Sub)
        Assert.Equal({"fa@localhost", "trustee@localhost"}, shown)
        Assert.Equal({MYLanguage.Str_SuccessEditMailGroup, MYLanguage.Str_MailGroupSaved}, Messages.ToArray())
        Assert.Empty(StoreRows("_RptMailList", "MailGroup", group))
        Assert.Equal("fa@localhost;trustee@localhost", CStr(StoreRows("_RptMailList", "MailGroup", group & "R").Single()("Email")))
        Assert.Equal("audit@localhost", CStr(StoreRows("_RptMailList", "MailGroup", group & "N").Single()("Email")))
    End Sub

    ' The mail group dialog: with the addresses sorted by the user (descending), Delete removes the
    ' focused address and keeps the others.
    <Fact>
    Public Sub MailGroupDeleteInASortedGridRemovesTheFocusedAddress()
        SignIn()
        Dim left As String() = Nothing
        Dim frmMail As New FormRRMailList
        frmMail.init(False, Nothing, Nothing)
        OpenDialog(frmMail, Sub()
                                Dim emails As DataTable = CType(Find(Of GridControl)(frmMail, "grd").DataSource, DataTable)
                                For Each address As String In {"a@localhost", "b@localhost", "c@localhost"}
                                    emails.Rows.Add(address)
                                Next
                                Dim view = ViewOf(frmMail, "grd")
                                ' With Email sorted descending, row handle 0 is the view's first
                                ' row, "c@localhost", not the DataTable's first row,
                                ' "a@localhost".
                                view.Columns.ColumnByFieldName("Email").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                view.FocusedRowHandle = 0
                                Dim table As DataGridView = Find(Of GridControl)(frmMail, "grd").Controls.OfType(Of DataGridView)().First()
                                ' OnKeyDown is protected, so it is called by reflection to deliver
                                ' the Delete key to the grid's inner DataGridView. Removing
                                ' "c@localhost" leaves a and b.
                                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(table, {New KeyEventArgs(Keys.Delete)})
                                left = emails.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Email"))).ToArray()
                            End Sub)
        Assert.Equal({"a@localhost", "b@localhost"}, left)
    End Sub

    ' PORTFOLIO > Setting > Security Policy Settings: the security settings are listed as editors; a
    ' changed value saved once the question is answered Yes (SettingService) is shown when the screen
    ' opens again.
    <Fact>
    Public Sub SecurityPolicyShowsTheSavedSettingWhenOpenedAgain()
        SignIn()
        ' The day count is built from the clock so it changes between runs. Ticks Mod 200 gives 0
        ' to 199, so the value runs from 91 to 290, and a remainder of 37 gives "128".
        Dim days As String = CStr(91 + CInt(DateTime.Now.Ticks Mod 200))
        Dim frm As New FormSecurityPolicy
        OpenDialog(frm, Sub()
                            ' The form is expected to open with the password minimum length
                            ' showing "8".
                            Assert.Equal("8", Find(Of TextEdit)(frm, "CtrlPasswordMinLength").Text)
                            Find(Of TextEdit)(frm, "CtrlPasswordExpirationDay").Text = days
                            ' The Yes is queued before OK because saving first asks for
                            ' confirmation. The expected messages are that question and then the
                            ' saved message.
                            Answers.Enqueue(DialogResult.Yes)
                            Press(frm, "BtnOK")
                        End Sub)
        Assert.Equal({MYLanguage.Str_AreYouSureSave, MYLanguage.Str_SuccessfullySaved}, Messages.ToArray())
        Dim again As New FormSecurityPolicy
        OpenDialog(again, Sub()
                              ' The expiration day is read from a fresh form and also from the
                              ' store's setting row, so both the screen and the store must hold
                              ' the new value.
                              Assert.Equal(days, Find(Of TextEdit)(again, "CtrlPasswordExpirationDay").Text)
                          End Sub)
        Assert.Equal(days, CStr(StoreRows("_Setting", "S_Name", "PasswordExpirationDay").Single()("S_Value")))
    End Sub

    ' PORTFOLIO > Daily Cycle Processes > Transaction > Integration: Omgeo DTCC: Search lists the new
    ' bond trades; the focused one sent (OmgeoService), once confirmed, leaves the new trades and is
    ' listed on the status tab as waiting for the response.
    <Fact>
    Public Sub OmgeoAdapterSendsANewBondTradeThatTheStatusTabThenLists()
        SignIn()
        Dim tradeID As String = Unique("OMB")
        ' The inserted trade carries flag "MF", the new-trade state the search lists. The mapping
        ' row ties its stock code to an external code.
        AppServer.Store.Insert("FoBndPositionTrn", "qBndTrnID", tradeID, "qFundCode", "FUND01", "qStockCode", "1155", "OmgeoFlag", "MF")
        AppServer.Store.Insert("FoCTMMapStockPdf", "qExtCode", "MYL1155OO004", "qLocalCode", "1155", "SourceType", "ISIN")
        Dim oUC As New UCRPOmgeoAdapter
        Dim statusFlag As String = Nothing, flagged As String = Nothing
        Dim afterSend As List(Of String) = Nothing, sampleFace As String = Nothing
        ' The trade of the test's own (an equity's code, with no bond or dates) is taken out after, so
        ' the bond screens that list the funds' trades don't meet it.
        Try
            OpenTab(oUC, "Omgeo Adapter", Sub()
                                              Dim tabs As DevExpress.XtraTab.XtraTabControl = Find(Of DevExpress.XtraTab.XtraTabControl)(oUC, "XtraTabStatus")
                                              tabs.SelectedTabPage = tabs.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage).First(Function(p) p.Name = "XtraTabPageTrade")
                                              ' Choosing the first trade type and the trade tab
                                              ' before searching makes the search fill
                                              ' GridControlTrades with the waiting trades.
                                              Find(Of RadioGroup)(oUC, "RgTradeType").SelectedIndex = 0
                                              Press(oUC, "BtnSearchTrades")
                                              Dim trades As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(oUC, "GridControlTrades").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                              ' Trade IDs are collected by row handle. Their
                                              ' positions are used to find the test's own trade
                                              ' and a sample trade whose face value is read.
                                              Dim listed As List(Of String) = Enumerable.Range(0, trades.RowCount).Select(Function(i) Convert.ToString(trades.GetRowCellValue(i, "qBndTrnID"))).ToList()
                                              Assert.Contains(tradeID, listed)
                                              ' the sample trades waiting: new (MF) and failed at their first send (FN), with their figures
                                              Assert.Contains("J39BNDTRN02", listed)
                                              sampleFace = Convert.ToString(trades.GetRowCellValue(listed.IndexOf("J39BNDTRN01"), "FaceValue"))
                                              ' The trade is both focused and selected, since the
                                              ' send works on the selection. The Yes queued next
                                              ' answers its confirmation.
                                              trades.FocusedRowHandle = listed.IndexOf(tradeID)
                                              trades.SelectRow(listed.IndexOf(tradeID))
                                              Answers.Enqueue(DialogResult.Yes)
                                              Press(oUC, "BtnSend")
                                              ' The list after the send must no longer hold the
                                              ' trade, showing it left the new trades.
                                              afterSend = Enumerable.Range(0, trades.RowCount).Select(Function(i) Convert.ToString(trades.GetRowCellValue(i, "qBndTrnID"))).ToList()
                                              tabs.SelectedTabPage = tabs.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage).First(Function(p) p.Name = "XtraTabPageStatus")
                                              Press(oUC, "BtnSearchTrades")
                                              Dim status As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(oUC, "GridControlStatus").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                              Dim row As Integer = Enumerable.Range(0, status.RowCount).First(Function(i) Convert.ToString(status.GetRowCellValue(i, "qBndTrnID")) = tradeID)
                                              ' The status grid's display text for the flag is
                                              ' read, not the stored code. The store holds "RN"
                                              ' and the grid shows "Pending Response(New)".
                                              statusFlag = status.GetRowCellDisplayText(row, status.Columns("OmgeoFlag"))
                                          End Sub)
            ' The stored flag is read inside the Try, before Finally deletes the trade's row.
            flagged = CStr(StoreRows("FoBndPositionTrn", "qBndTrnID", tradeID).Single()("OmgeoFlag"))
        Finally
            AppServer.Store.Delete("FoBndPositionTrn", "qBndTrnID", tradeID)
        End Try
        Assert.Contains("Selected trades successfully sent to Omgeo CTM", Messages)
        Assert.DoesNotContain(tradeID, afterSend)
        Assert.Equal("Pending Response(New)", statusFlag)
        Assert.Equal(1000000D, CDec(sampleFace))
        Assert.Equal("RN", flagged)
    End Sub

    ' PORTFOLIO > CTM Fund Mapping, the list opened without a source type (as the BlackRock Aladdin screen
    ' opens it): New, with the external code and source type of a stored mapping typed in, changes that
    ' mapping's local fund instead of storing a second mapping of the same code.
    <Fact>
    Public Sub FundMappingTypedInAgainChangesTheStoredOne()
        SignIn()
        ' The existing mapping is inserted with FUND01, so saving the same external code and
        ' source type with FUND02 must change this row.
        AppServer.Store.Insert("FoCTMMapFundPdf", "qExtCode", "EXTG2MAP", "qLocalCode", "FUND01", "SourceType", "EFM", "KeyInBy", "admin")
        Try
            Dim list As New FormCTMMapFundList
            OpenDialog(list, Sub()
                                 ' The handler is registered before the list's New button is
                                 ' clicked, and it fills the code and source type of the stored
                                 ' mapping and picks the other fund.
                                 WhenShown(Of FormCTMMapFundSDF)(Sub(f)
                                                                     Find(Of TextEdit)(f, "TxtExtCode").Text = "EXTG2MAP"
                                                                     Find(Of TextEdit)(f, "TxtSourceType").Text = "EFM"
                                                                     PickFromList(f, "CmbFundCode", "FUND02")
                                                                     Press(f, "BtnSave")
                                                                 End Sub)
                                 list.GridUC1._ToolBar.Items("BtnNew1").PerformClick()
                             End Sub)
            Dim stored As DataRow() = AppServer.Store.Table("FoCTMMapFundPdf").Select("qExtCode = 'EXTG2MAP'")
            ' Exactly one row with that external code must remain, now mapped to FUND02, which
            ' shows that no second mapping was stored.
            Assert.Equal({"FUND02"}, stored.Select(Function(r) Convert.ToString(r("qLocalCode"))).ToArray())
        Finally
            AppServer.Store.Delete("FoCTMMapFundPdf", "qExtCode", "EXTG2MAP")
        End Try
    End Sub

End Class
