' Drives the settings, user, holiday and transaction screens as a user would. Each test signs in,
' builds a screen or dialog, and opens it through OpenTab, OpenTabCheckingLoad or OpenDialog with
' a body that works its editors, buttons and wizard pages. It then checks both what the screen
' shows and the rows left in AppServer.Store. Dialogs opened by a click are handled by a body
' registered with WhenShown before that click, and confirmations are answered in advance by
' queueing results on Answers; the messages shown gather in Messages, where their text and order
' are asserted. Tests that add rows or files remove or restore them in Finally blocks.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The screens that the ribbon handlers of FormOnePortfolioMain.SetupAndTransactionItems.vb open, each created as its handler
' creates it, driven through its own editors and buttons against the server stand-in.
Public Class ScreensOfBaseSettingsUsersAndHolidaysTests

    ' ---- Settings ----

    <Fact>
    Public Sub HolidayCalendarShowsTheCountryAndStateHolidays()
        ' Every test begins by signing in; rows saved by the screens are later expected to carry
        ' admin in KeyInBy.
        SignIn()
        Dim oUC As New UCHoliday
        ' The delete is pressed before any country or state is picked, so the screen's own check
        ' refuses it with the year, country and state message.
        OpenTabCheckingLoad(oUC, "Holiday", Sub()
                                ' Deleting a year's holidays with no country or state chosen is refused.
                                Press(oUC, "btnDeleteHoli")
                                Assert.Contains("Please select a valid Year, Country, and State.", Messages)

                                ' With country MY and state SGR picked, Load marks each day's
                                ' PictureEdit, named Pic_month_day, with a Tag read below as bit
                                ' flags and a tooltip naming the holiday.
                                Pick(oUC, "CmbCountryID", "MY")
                                Pick(oUC, "CmbState", "SGR")
                                Press(oUC, "BtnLoad")
                                Dim nationalDay As PictureEdit = Find(Of PictureEdit)(oUC, "Pic_8_31")
                                Dim labourDay As PictureEdit = Find(Of PictureEdit)(oUC, "Pic_5_1")
                                Dim ordinaryDay As PictureEdit = Find(Of PictureEdit)(oUC, "Pic_12_10")
                                ' The Tag is masked one bit at a time: masked with 1 it must give
                                ' 1 on Pic_8_31, and masked with 2 it must give 2 on Pic_5_1,
                                ' while Pic_12_10 masked with 3 gives 0, so neither bit is set on
                                ' an ordinary day.
                                Assert.Equal(1, CInt(nationalDay.Tag) And 1)
                                Assert.Equal(2, CInt(labourDay.Tag) And 2)
                                Assert.Equal("National Day", nationalDay.ToolTip)
                                Assert.Equal(0, CInt(ordinaryDay.Tag) And 3)
                                ' The marks come from the screen's image list (its .resx image stream).
                                Assert.NotNull(nationalDay.Image)
                                ' The buttons' images from that list stand beside their captions, not over them.
                                Assert.Equal(TextImageRelation.ImageBeforeText, oUC.BtnPublic.TextImageRelation)
                                Assert.Equal(TextImageRelation.ImageBeforeText, oUC.BtnCommon.TextImageRelation)
                            End Sub)
    End Sub

    <Fact>
    Public Sub GeneralSdfWizardShowsTheSettingTreeByParent()
        SignIn()
        Dim oUC As New UC_SDF
        OpenTabCheckingLoad(oUC, "General SDF Wizard", Sub()
                                           Dim tree As TreeView = Find(Of TreeView)(oUC, "TreeSDF")
                                           ' The root nodes must come in exactly this order,
                                           ' General Setting before Equity Setting, so a change in
                                           ' how parents are ordered fails here.
                                           Assert.Equal(New String() {"General Setting", "Equity Setting"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                                           Dim general As TreeNode = tree.Nodes(0)
                                           Assert.Equal(New String() {"Country", "Currency", "Fund AMLA", "Fund Control Person"}, general.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                                           ' The node's Tag carries an upper-case key, COUNTRY,
                                           ' which is separate from the text Country that the tree
                                           ' shows.
                                           Assert.Equal("COUNTRY", general.Nodes(0).Tag.ToString())
                                           ' Equity Setting has no children but is still listed as
                                           ' a root, so a parent without settings is not dropped.
                                           Assert.Empty(tree.Nodes(1).Nodes)
                                           ' The tree's icons come from the screen's image list (its .resx image stream).
                                           Assert.Equal(1, tree.ImageList.Images.Count)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub RoleManagementListsRolesAndKeepsOneWhoseDeleteIsNotConfirmed()
        SignIn()
        Dim oUC As New UCRoleList
        OpenTabCheckingLoad(oUC, "Role Management", Sub()
                                        ' GridUC exposes its grid, view and tool strip as _Grid,
                                        ' _GridView and _ToolBar. ListedIn reads one column of the
                                        ' grid's rows, and a value's index in that list is used as
                                        ' the row handle to focus.
                                        Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                        Assert.Contains("ADMIN", ListedIn(grid._Grid, "qRoleID"))
                                        Assert.Contains("AUDIT", ListedIn(grid._Grid, "qRoleID"))

                                        ' Delete answered No keeps the role.
                                        grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qRoleID").IndexOf("VIEWER")
                                        ' The No is queued before the delete click, because the
                                        ' confirmation it answers is asked inside that click.
                                        Answers.Enqueue(DialogResult.No)
                                        grid._ToolBar.Items("ToolStripButton4").PerformClick()
                                        Assert.Contains("VIEWER", ListedIn(grid._Grid, "qRoleID"))
                                        ' The prompt is built from the focused role's ID, so its
                                        ' text shows that VIEWER, and no other row, was offered
                                        ' for deletion.
                                        Assert.Contains("Delete Request VIEWER?", Messages)
                                        ' The role's row is still in _UserRole in the store, not
                                        ' only in the grid, so a No leaves both the list and the
                                        ' stored data alone.
                                        Assert.Contains(StoreRows("_UserRole"), Function(r) Convert.ToString(r("qRoleID")) = "VIEWER")
                                    End Sub)
    End Sub

    <Fact>
    Public Sub UserManagementDeletesAUserWithItsRoles()
        SignIn()
        Dim oUC As New UCUserList
        OpenTabCheckingLoad(oUC, "User Management", Sub()
                                        Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                        Assert.Contains("admin", ListedIn(grid._Grid, "U_ID"))
                                        grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "U_ID").IndexOf("leaver01")
                                        ' Yes is queued this time, so the same toolbar button
                                        ' carries the delete through after asking.
                                        Answers.Enqueue(DialogResult.Yes)
                                        grid._ToolBar.Items("ToolStripButton4").PerformClick()
                                        Assert.Contains("Delete Request leaver01?", Messages)
                                        Assert.DoesNotContain("leaver01", ListedIn(grid._Grid, "U_ID"))
                                        Assert.Contains("admin", ListedIn(grid._Grid, "U_ID"))
                                        ' The user's rows are gone from both _User and the link
                                        ' table _User_UserRole, so no role assignment is left
                                        ' naming a removed user. Because admin is still listed,
                                        ' only the focused row was removed.
                                        Assert.DoesNotContain(StoreRows("_User"), Function(r) Convert.ToString(r("U_ID")) = "leaver01")
                                        Assert.DoesNotContain(StoreRows("_User_UserRole"), Function(r) Convert.ToString(r("U_ID")) = "leaver01")
                                    End Sub)
    End Sub

    <Fact>
    Public Sub CdsBrokerListAddsALinkButNotAnEmptyOrADuplicateOne()
        SignIn()
        Dim oUC As New UCCDSBrokerList
        OpenTabCheckingLoad(oUC, "CDS Broker", Sub()
                                   Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                   Assert.Contains("CDSACC01", ListedIn(grid._Grid, "qCDSAcc"))
                                   Assert.Contains("CDSACC02", ListedIn(grid._Grid, "qCDSAcc"))
                                   ' The flag is set inside the dialog body and asserted after the
                                   ' New click returns, recording whether the last save closed
                                   ' FormCDSBroker.
                                   Dim closedAfterSave As Boolean = False
                                   WhenShown(Of FormCDSBroker)(Sub(f)
                                                                   ' Nothing chosen: the rules stop the save before it asks.
                                                                   Press(f, "btnSave")
                                                                   ' No message at all means the save stopped at the
                                                                   ' form's own validation, before any confirmation was
                                                                   ' asked.
                                                                   Assert.Empty(Messages)
                                                                   Pick(f, "CMBCDSAcc", "CDSACC01")
                                                                   Pick(f, "CMBCounterPartyCode", "CUST01")
                                                                   Pick(f, "CMBFundCode", "FUND01")
                                                                   ' CDSACC01 with CUST01 and FUND01 matches an
                                                                   ' existing link. After the Yes, the save is refused
                                                                   ' with CDS Broker Exist and the form stays open for
                                                                   ' another try.
                                                                   Answers.Enqueue(DialogResult.Yes)
                                                                   Press(f, "btnSave")
                                                                   Assert.Contains("CDS Broker Exist", Messages)
                                                                   Assert.True(f.Visible)
                                                                   ' A new combination, CDSACC03 with BRK01 and FUND03,
                                                                   ' passes the duplicate check. Its Yes is queued
                                                                   ' again because each save asks afresh.
                                                                   Pick(f, "CMBCDSAcc", "CDSACC03")
                                                                   Pick(f, "CMBCounterPartyCode", "BRK01")
                                                                   Pick(f, "CMBFundCode", "FUND03")
                                                                   Answers.Enqueue(DialogResult.Yes)
                                                                   Press(f, "btnSave")
                                                                   Assert.Contains("New CDS Broker Added", Messages)
                                                                   closedAfterSave = Not f.Visible
                                                               End Sub)
                                   grid._ToolBar.Items("BtnNew1").PerformClick()
                                   Assert.True(closedAfterSave)
                                   ' Once the dialog has closed, the list shows the new account.
                                   ' The stored row in aaAAACDSBrokerSdf carries all three codes
                                   ' and the signed-in user in KeyInBy.
                                   Assert.Contains("CDSACC03", ListedIn(grid._Grid, "qCDSAcc"))
                                   Assert.Contains(StoreRows("aaAAACDSBrokerSdf"), Function(r) Convert.ToString(r("qCDSAcc")) = "CDSACC03" AndAlso Convert.ToString(r("qCPCode")) = "BRK01" AndAlso Convert.ToString(r("qFundCode")) = "FUND03" AndAlso Convert.ToString(r("KeyInBy")) = "admin")
                               End Sub)
    End Sub

    <Fact>
    Public Sub GlobalSettingSavesEditedSettingsOnlyWhenConfirmed()
        SignIn()
        ' The footer text carries the tick count so it differs on every run; a footer left by an
        ' earlier run cannot satisfy the check at the end.
        Dim footer As String = "Footer " & DateTime.Now.Ticks
        Dim f As New FormGlobalSetting()
        OpenDialog(f, Sub()
                          ' The form opens on the stored settings, costing method WAC and 4 price
                          ' decimal places, which the Setting helper later reads back from
                          ' _Setting.
                          Dim method As LookUpEdit = Find(Of LookUpEdit)(f, "CtrlCostingMethod")
                          Assert.Equal("WAC", Convert.ToString(method.EditValue))
                          Assert.Equal("4", Find(Of TextEdit)(f, "CtrlPriceDecimalPlaces").Text)
                          Find(Of TextEdit)(f, "CtrlReportFooterText").Text = footer
                          Find(Of CheckEdit)(f, "CtrlAutoEmailReport").Checked = True
                          method.EditValue = "FIFO"
                          ' Not confirmed: nothing is saved and the window stays.
                          Answers.Enqueue(DialogResult.No)
                          Press(f, "BtnOK")
                          Assert.True(f.Visible)
                          ' After the No, the store still holds WAC, showing that the edited FIFO
                          ' was not written before confirmation.
                          Assert.Equal("WAC", Setting("CostingMethod"))
                          Answers.Enqueue(DialogResult.Yes)
                          Press(f, "BtnOK")
                      End Sub)
        ' The sequence follows the two clicks: the first OK asks and is declined, and the second
        ' asks again and then reports success, giving three messages in that order.
        Assert.Equal({MYLanguage.Str_AreYouSureSave, MYLanguage.Str_AreYouSureSave, MYLanguage.Str_SuccessfullySaved}, Messages.ToArray())
        Assert.Equal(footer, Setting("ReportFooterText"))
        Assert.Equal("FIFO", Setting("CostingMethod"))
        Assert.True(CBool(Setting("AutoEmailReport")))
        ' PriceDecimalPlaces was never edited and still reads 4, so saving the edited settings
        ' left the untouched one as it was.
        Assert.Equal("4", Setting("PriceDecimalPlaces"))
    End Sub

    ' DDSF1 is stored as the wizard saves a fund, with no agent: Duplicate copies it with none (N/A); its
    ' wizard opens on what it holds and, with only its description changed, saves it.
    <Fact>
    Public Sub PortfolioFundListListsEditsAndDuplicatesTheFundsAndRefusesToDeleteOne()
        SignIn()
        ' The code is D69 followed by the tick count from its thirteenth digit on, so each run
        ' duplicates under a fresh code. With an 18-digit count, that tail is 6 digits, making a
        ' 9-character code.
        Dim code As String = "D69" & DateTime.Now.Ticks.ToString().Substring(12)
        ' These are the tables the edit and the duplicate can write to; each is snapshotted so the
        ' Finally block can put it back.
        Dim touched As String() = {"aaAAAFundSdf", "aaAAAFundGrpSdf", "aaAAAFundGrpAssignSdf", "aaAAAAddressSdf", "aaAAAFundSdfExt", "aaAAAFundChargeSdf", "BoAAAFeeAccrualSdf", "FoEqtBrokerPdf"}
        ' DataTable.Copy takes both schema and rows, so the snapshot is unaffected by later writes
        ' to the live table.
        Dim before As DataTable() = touched.Select(Function(t) AppServer.Store.Table(t).Copy()).ToArray()
        Dim loaded As String = Nothing
        Dim oUC As New UCFundList
        Try
            OpenTabCheckingLoad(oUC, "Portfolio Fund SDF", Sub()
                                               Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                               Assert.Contains("FUND01", ListedIn(grid._Grid, "qFundCode"))
                                               Assert.Contains("FUND02", ListedIn(grid._Grid, "qFundCode"))
                                               ' The count is taken before the delete attempt so it
                                               ' can be compared once the list is read again.
                                               Dim count As Integer = ListedIn(grid._Grid, "qFundCode").Count
                                               grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qFundCode").IndexOf("FUND02")
                                               ' No answer is queued because deleting FUND02 is
                                               ' refused outright with Str_RestrictDeleteFund. The
                                               ' unchanged count and the row still in aaAAAFundSdf
                                               ' show that nothing was removed.
                                               grid._ToolBar.Items("ToolStripButton4").PerformClick()
                                               Assert.Contains(MYLanguage.Str_RestrictDeleteFund, Messages)
                                               grid._ToolBar.Items("ToolStripButton2").PerformClick()
                                               Assert.Equal(count, ListedIn(grid._Grid, "qFundCode").Count)
                                               Assert.Contains(StoreRows("aaAAAFundSdf"), Function(r) Convert.ToString(r("qFundCode")) = "FUND02")

                                               ' seen marks how many messages came before the
                                               ' duplicate, so that only the duplicate's own
                                               ' messages are compared below.
                                               Dim seen As Integer = Messages.Count
                                               WhenShown(Of FormFundDuplicate)(Sub(f)
                                                                                   ' The same generated code fills both the target code
                                                                                   ' and its prefix. The confirmation is answered Yes
                                                                                   ' before BtnDuplicate asks it.
                                                                                   Find(Of TextEdit)(f, "TxtTarFundCode").Text = code
                                                                                   Find(Of TextEdit)(f, "TxtTarFundPrefix").Text = code
                                                                                   Find(Of TextEdit)(f, "TxtTarFundName").Text = "Delta Structured Fund II"
                                                                                   Find(Of TextEdit)(f, "TxtTarFundDesc").Text = "Copy of Delta Structured Fund"
                                                                                   Answers.Enqueue(DialogResult.Yes)
                                                                                   Press(f, "BtnDuplicate")
                                                                               End Sub)
                                               ' DDSF1 is focused before the first toolbar button
                                               ' opens FormFundDuplicate, and the copy is listed
                                               ' once that dialog closes.
                                               grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qFundCode").IndexOf("DDSF1")
                                               grid._ToolBar.Items("ToolStripButton1").PerformClick()
                                               Assert.Contains(code, ListedIn(grid._Grid, "qFundCode"))
                                               ' The duplicate shows the confirmation and then a
                                               ' created message built from Str_NewFund, the new
                                               ' code and Str_Created, with nothing else in
                                               ' between.
                                               Assert.Equal({MYLanguage.Str_ConfirmDuplicateFund, MYLanguage.Str_NewFund & code & MYLanguage.Str_Created}, Messages.Skip(seen).ToArray())

                                               WhenShown(Of FormFundWizard)(Sub(f)
                                                                                ' loaded keeps the fund name and currency that the
                                                                                ' wizard opened with, joined by a space, and is
                                                                                ' checked after the tab closes.
                                                                                loaded = Find(Of TextEdit)(f, "txtFundName").Text & " " & Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbCurCode").EditValue.ToString()
                                                                                Find(Of TextEdit)(f, "txtFundDescription").Text = "Delta Structured Fund, restructured"
                                                                                Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "Wizard")
                                                                                ' Next is pressed until the last page is reached.
                                                                                ' Asserting that the page index changed each time
                                                                                ' turns a page whose rules refuse Next into a
                                                                                ' failure instead of an endless loop.
                                                                                Do While wizard.SelectedPageIndex < wizard.Pages.Count - 1
                                                                                    Dim page As Integer = wizard.SelectedPageIndex
                                                                                    WizardButton(wizard, wizard.NextText).PerformClick()
                                                                                    Assert.NotEqual(page, wizard.SelectedPageIndex)
                                                                                Loop
                                                                                ' Finish on the last page saves the fund, which the
                                                                                ' single success message after the Edit click
                                                                                ' confirms.
                                                                                WizardButton(wizard, wizard.FinishText).PerformClick()
                                                                            End Sub)
                                               ' seen is reset so that the Edit click's messages
                                               ' are compared alone: exactly one
                                               ' Str_SuccessfullySaved.
                                               seen = Messages.Count
                                               grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qFundCode").IndexOf("DDSF1")
                                               grid._ToolBar.Items("ToolStripButton3").PerformClick()
                                               Assert.Equal({MYLanguage.Str_SuccessfullySaved}, Messages.Skip(seen).ToArray())
                                           End Sub)
            Assert.Equal("Delta Structured Fund MYR", loaded)
            Dim fund As DataRow = StoreRows("aaAAAFundSdf").Single(Function(r) Convert.ToString(r("qFundCode")) = "DDSF1")
            ' Only the description was changed in the wizard, so the manager, CDS account and
            ' agent code read back as DDSF1 held them, with AgentCode N/A.
            Assert.Equal({"Delta Structured Fund, restructured", "MANAGE03", "CDSACC06", "N/A"}, {fund("FundDesc"), fund("qManagerCode"), fund("qCDSAcc"), fund("AgentCode")}.Select(Function(v) Convert.ToString(v)).ToArray())
            Dim copy As DataRow = StoreRows("aaAAAFundSdf").Single(Function(r) Convert.ToString(r("qFundCode")) = code)
            ' The copy has the new name typed in the duplicate form, but keeps the source's
            ' currency MYR and agent N/A.
            Assert.Equal({"Delta Structured Fund II", "MYR", "N/A"}, {copy("FundName"), copy("FundCurrency"), copy("AgentCode")}.Select(Function(v) Convert.ToString(v)).ToArray())
        Finally
            ' The tables the save and the copy wrote to are put back as they were.
            For i As Integer = 0 To touched.Length - 1
                ' Rows are cleared first. Then any column the live table gained since the snapshot
                ' is removed, so importing the snapshot rows leaves the table with its earlier
                ' schema and data.
                Dim live As DataTable = AppServer.Store.Table(touched(i))
                live.Rows.Clear()
                ' ToArray fixes the list of columns before removal, because removing from Columns
                ' while enumerating it would break the enumeration.
                For Each column As DataColumn In live.Columns.Cast(Of DataColumn).Where(Function(c) Not before(i).Columns.Contains(c.ColumnName)).ToArray()
                    live.Columns.Remove(column)
                Next
                For Each row As DataRow In before(i).Rows
                    live.ImportRow(row)
                Next
                ' AcceptChanges leaves every restored row Unchanged, so the rows read as stored
                ' rather than as pending inserts.
                live.AcceptChanges()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub CompanyWizardAddsACompanyThatTheListShowsOnceItsPageIsFilled()
        SignIn()
        ' The ID is C followed by the tick count modulo 100000000, at most eight digits: ticks
        ' ending 0123456789 give C23456789.
        Dim companyID As String = "C" & (DateTime.Now.Ticks Mod 100000000).ToString()
        ' The logo stands in a folder of its own: Mono's file dialog, opened in the folder last chosen (often
        ' the temporary folder), makes thumbnails of the images there, and one closed while it does so waits
        ' for ever.
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), companyID)).FullName
        ' A 4-by-4 PNG is written inside that folder as the logo to choose in the wizard; Using
        ' disposes the bitmap once it is saved.
        Dim logo As String = IO.Path.Combine(folder, companyID & ".png")
        Using bmp As New System.Drawing.Bitmap(4, 4)
            bmp.Save(logo, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim oUC As New UCCompanyList
        Try
            OpenTabCheckingLoad(oUC, "Company", Sub()
                                    Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                    ' FDR is the sample company already listed before anything is
                                    ' added.
                                    Assert.Contains("FDR", ListedIn(grid._Grid, "qCompanyID"))
                                    ' The two columns, added at 100 each, share the list's width alike.
                                    Dim drawn = grid._Grid.Controls.OfType(Of DataGridView)().First().Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Width).ToArray()
                                    ' A difference of one pixel is allowed because an odd total
                                    ' width cannot split evenly. The joined widths become the
                                    ' failure message.
                                    Assert.True(drawn.Length = 2 AndAlso Math.Abs(drawn(0) - drawn(1)) <= 1, String.Join(",", drawn))
                                    Dim refusedOn As String = Nothing, finishedOn As String = Nothing
                                    WhenShown(Of FormCompanyWizard)(Sub(f)
                                                                        Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl")
                                                                        ' This Next leaves the opening page, so the refusal
                                                                        ' that follows happens on the company page, and
                                                                        ' refusedOn records CompanyMainPage.
                                                                        WizardButton(wizard, wizard.NextText).PerformClick()
                                                                        ' Nothing entered: the page's rules keep it.
                                                                        WizardButton(wizard, wizard.NextText).PerformClick()
                                                                        refusedOn = wizard.SelectedPage.Name
                                                                        Find(Of TextEdit)(f, "txtCompanyID").Text = companyID
                                                                        Find(Of TextEdit)(f, "txtCompanyCode").Text = companyID
                                                                        Find(Of TextEdit)(f, "txtCompanyName").Text = "Test Company " & companyID
                                                                        Find(Of TextEdit)(f, "txtRegisterNo").Text = "201901000123"
                                                                        Find(Of TextEdit)(f, "txtBizType").Text = "Asset Management"
                                                                        Pick(f, "CmbCountryID", "MY")
                                                                        Dim logoEdit As ButtonEdit = Find(Of ButtonEdit)(f, "btnCompanyLogo")
                                                                        ' ChooseFile is set before the logo button is
                                                                        ' clicked, so the file dialog that the click opens
                                                                        ' returns this logo path.
                                                                        ChooseFile(logo)
                                                                        logoEdit.PerformClick(logoEdit.Properties.Buttons(0))
                                                                        ' With the fields and logo filled in, Next reaches
                                                                        ' CompletionWizardPage, and Finish saves.
                                                                        WizardButton(wizard, wizard.NextText).PerformClick()
                                                                        finishedOn = wizard.SelectedPage.Name
                                                                        WizardButton(wizard, wizard.FinishText).PerformClick()
                                                                    End Sub)
                                    ' The body above is registered before the New button opens
                                    ' FormCompanyWizard. refusedOn and finishedOn are read only
                                    ' after the click returns.
                                    grid._ToolBar.Items("BtnNew1").PerformClick()
                                    Assert.Equal("CompanyMainPage", refusedOn)
                                    Assert.Equal("CompletionWizardPage", finishedOn)
                                    Assert.Contains(MYLanguage.Str_SuccessfullySaved, Messages)
                                    Assert.Contains(companyID, ListedIn(grid._Grid, "qCompanyID"))
                                    Dim saved As DataRow = StoreRows("aaAAACompanySdf").Single(Function(r) Convert.ToString(r("qCompanyID")) = companyID)
                                    Assert.Equal("Test Company " & companyID, Convert.ToString(saved("CompanyName")))
                                    Assert.Equal("MY", Convert.ToString(saved("qCountryID")))
                                    ' The logo chosen is kept (the store holds binary columns as base64 text).
                                    Assert.Equal(Convert.ToBase64String(IO.File.ReadAllBytes(logo)), Convert.ToString(saved("CompanyLogo")))
                                    ' The sample company FDR opens in Edit with its fields, and an amendment is saved.
                                    Dim nameShown As String = Nothing
                                    ' The Edit button opens the same wizard on FDR. nameShown
                                    ' captures the name it loaded, and the changed telephone
                                    ' number must reach the stored row's Tel column.
                                    grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qCompanyID").IndexOf("FDR")
                                    WhenShown(Of FormCompanyWizard)(Sub(f)
                                                                        Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl")
                                                                        WizardButton(wizard, wizard.NextText).PerformClick()
                                                                        nameShown = Find(Of TextEdit)(f, "txtCompanyName").Text
                                                                        Find(Of TextEdit)(f, "txtTelNo").Text = "03-21009999"
                                                                        WizardButton(wizard, wizard.NextText).PerformClick()
                                                                        WizardButton(wizard, wizard.FinishText).PerformClick()
                                                                    End Sub)
                                    grid._ToolBar.Items("ToolStripButton3").PerformClick()
                                    Assert.Equal("Fendaren Sample Asset Management", nameShown)
                                    Assert.Equal("03-21009999", Convert.ToString(StoreRows("aaAAACompanySdf").Single(Function(r) Convert.ToString(r("qCompanyID")) = "FDR")("Tel")))
                                End Sub)
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    ' A company whose stored logo is missing opens in Edit with its other address lines and e-invoice
    ' codes; saved with a new logo, it keeps them.
    <Fact>
    Public Sub CompanyWizardKeepsTheAddressLinesOfACompanyWithoutALogo()
        SignIn()
        ' L followed by up to eight tick digits keeps this company apart from earlier runs and
        ' from the IDs starting with C in the company test above.
        Dim companyID As String = "L" & (DateTime.Now.Ticks Mod 100000000).ToString()
        Dim companies As DataTable = AppServer.Store.Table("aaAAACompanySdf")
        ' The new row copies every column of FDR through ItemArray, then takes its own ID and
        ' code, two address lines and a null logo, so it differs from a complete company by its
        ' missing logo.
        Dim company As DataRow = companies.NewRow()
        company.ItemArray = StoreRows("aaAAACompanySdf").Single(Function(r) Convert.ToString(r("qCompanyID")) = "FDR").ItemArray
        company("qCompanyID") = companyID
        company("CompanyCode") = companyID
        company("Address1") = "Jalan Tun Razak"
        company("Address2") = "Wisma Logo"
        company("CompanyLogo") = DBNull.Value
        companies.Rows.Add(company)
        ' AcceptChanges marks the row as stored before the screen reads it.
        companies.AcceptChanges()
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), companyID)).FullName
        Dim logo As String = IO.Path.Combine(folder, companyID & ".png")
        Using bmp As New System.Drawing.Bitmap(4, 4)
            bmp.Save(logo, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim oUC As New UCCompanyList
        Dim shown As String = Nothing
        Try
            OpenTab(oUC, "Company", Sub()
                                        Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                        ' The row is found by the new ID, which exists only
                                        ' because of the insert above.
                                        grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qCompanyID").IndexOf(companyID)
                                        WhenShown(Of FormCompanyWizard)(Sub(f)
                                                                            Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl")
                                                                            WizardButton(wizard, wizard.NextText).PerformClick()
                                                                            ' shown captures the text of txtAddress2, which the
                                                                            ' check after the tab expects to hold the value
                                                                            ' stored in Address1.
                                                                            shown = Find(Of TextEdit)(f, "txtAddress2").Text
                                                                            Dim logoEdit As ButtonEdit = Find(Of ButtonEdit)(f, "btnCompanyLogo")
                                                                            ChooseFile(logo)
                                                                            logoEdit.PerformClick(logoEdit.Properties.Buttons(0))
                                                                            WizardButton(wizard, wizard.NextText).PerformClick()
                                                                            WizardButton(wizard, wizard.FinishText).PerformClick()
                                                                        End Sub)
                                        grid._ToolBar.Items("ToolStripButton3").PerformClick()
                                    End Sub)
            Assert.Equal("Jalan Tun Razak", shown)
            Assert.Contains(MYLanguage.Str_SuccessfullySaved, Messages)
            Dim saved As DataRow = StoreRows("aaAAACompanySdf").Single(Function(r) Convert.ToString(r("qCompanyID")) = companyID)
            Assert.Equal("Jalan Tun Razak", Convert.ToString(saved("Address1")))
            Assert.Equal("Wisma Logo", Convert.ToString(saved("Address2")))
            ' CountryCode MYS came with the FDR copy and must survive the save with the new logo.
            Assert.Equal("MYS", Convert.ToString(saved("CountryCode")))
        Finally
            IO.Directory.Delete(folder, True)
            ' The folder and the inserted company are both removed whatever the outcome, so
            ' neither is left for later runs.
            AppServer.Store.Delete("aaAAACompanySdf", "qCompanyID", companyID)
        End Try
    End Sub

    <Fact>
    Public Sub BondImpairmentListsTheFundsHoldingAndImpairsItAtAPrice()
        SignIn()
        Dim oUC As New UCRBBondImpairment
        OpenTabCheckingLoad(oUC, "Bond Impairment Screen", Sub()
                                               ' bizDate is the date the screen opens on; the
                                               ' back-dated case below compares the dialog's
                                               ' opening date against it.
                                               Dim bizDate As Date = Find(Of DateEdit)(oUC, "dtpImpairDate").DateTime
                                               Find(Of LookUpEdit)(oUC, "cmbFundCode").EditValue = "FUND04"
                                               Press(oUC, "btnEnquiry")
                                               Dim grid As GridControl = Find(Of GridControl)(oUC, "gcBndImpairment")
                                               Dim holdings As List(Of String) = ListedIn(grid, "qMasterID")
                                               Assert.Contains("BNDIMP0001", holdings)
                                               ' Every listed row must belong to FUND04, so the
                                               ' enquiry returned only the chosen fund's holdings.
                                               Assert.DoesNotContain(ListedIn(grid, "qFundCode"), Function(f) f <> "FUND04")
                                               Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                               Dim titled As String = Nothing, stayed As Boolean = False, closed As Boolean = False, opened As Date
                                               ' impair registers the dialog body, then
                                               ' double-clicks the BNDIMP0001 row to open
                                               ' FormRBBndImpairment; when onDate is Nothing, the
                                               ' dialog keeps the date it opened with. Inside, the
                                               ' first save, without a price, must leave the form
                                               ' open, and the second, with the price, must close
                                               ' it.
                                               Dim impair = Sub(onDate As Date?, price As Decimal)
                                                                WhenShown(Of FormRBBndImpairment)(Sub(f)
                                                                                                      titled = Find(Of Label)(f, "LbSubTitle").Text
                                                                                                      opened = Find(Of DateEdit)(f, "dtpImpairDate").DateTime
                                                                                                      If onDate.HasValue Then Find(Of DateEdit)(f, "dtpImpairDate").DateTime = onDate.Value
                                                                                                      ' No price: refused.
                                                                                                      Press(f, "btnSaveImpair")
                                                                                                      stayed = f.Visible
                                                                                                      Find(Of CalcEdit)(f, "CalcPrice").EditValue = price
                                                                                                      Press(f, "btnSaveImpair")
                                                                                                      closed = Not f.Visible
                                                                                                  End Sub)
                                                                view.FocusedRowHandle = ListedIn(grid, "qMasterID").IndexOf("BNDIMP0001")
                                                                DoubleClickGrid(grid)
                                                            End Sub
                                               ' booked finds this bond's impairment rows in
                                               ' BoAAAPositionTrn on one trade date, with
                                               ' transaction code BX. Single below requires exactly
                                               ' one row per run.
                                               Dim booked = Function(onDate As Date) StoreRows("BoAAAPositionTrn").Where(Function(r) Convert.ToString(r("qTrnCode")) = "BX" AndAlso Convert.ToString(r("MasterBuyID")) = "BNDIMP0001" AndAlso CDate(r("TradeDate")) = onDate).ToArray()
                                               ' On the date the form opens with (the holding's, before the business date): booked back-dated on that date.
                                               impair(Nothing, 81D)
                                               ' The opening date lies before the business date, so
                                               ' the save at 81 is a back-dated one.
                                               Assert.True(opened < bizDate)
                                               Assert.True(stayed AndAlso closed)
                                               Assert.Equal(81.0, Convert.ToDouble(booked(opened).Single()("TranPrice")))
                                               ' The back-dated run shows three messages: the
                                               ' missing-price refusal, the back-dated notice
                                               ' naming the opening date as dd-MMM-yyyy, and the
                                               ' impairment-done message.
                                               Assert.Equal({MYLanguage.Str_InvalidPriceContent, "Back Dated Bond Transaction Saved. Please roll Bond Valuation from " & opened.ToString("dd-MMM-yyyy") & "!", MYLanguage.Str_BondImpairmentdone}, Messages.ToArray())
                                               ' Messages is cleared so that the second run's
                                               ' sequence is checked on its own.
                                               Messages.Clear()
                                               ' Saving on the business date at 82.5 books without
                                               ' the back-dated notice, so only two messages
                                               ' follow.
                                               impair(bizDate, 82.5D)
                                               ' The dialog's subtitle ends with the bond, fund and
                                               ' stock codes joined by hyphens.
                                               Assert.EndsWith("BNDIMP0001-FUND04-MGS2031", titled)
                                               Assert.True(stayed)
                                               Assert.True(closed)
                                               Assert.Equal(82.5, Convert.ToDouble(booked(bizDate).Single()("TranPrice")))
                                               Assert.Equal({MYLanguage.Str_InvalidPriceContent, MYLanguage.Str_BondImpairmentdone}, Messages.ToArray())
                                               ' The list is asked again after the dialog.
                                               Assert.Contains("BNDIMP0001", ListedIn(grid, "qMasterID"))
                                           End Sub)
    End Sub

    <Fact>
    Public Sub AccountMovementListsTheFundsAccountsAndExportsThem()
        SignIn()
        ' The export target is a fresh .xls path in the temporary folder, made unique by the tick
        ' count.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "accmov-" & DateTime.Now.Ticks & ".xls")
        Dim oUC As New UcRPAccountMov
        OpenTabCheckingLoad(oUC, "Account Movement", Sub()
                                         ' No fund chosen: refused.
                                         Press(oUC, "btnView")
                                         ' With no fund chosen, the view is refused with
                                         ' Str_SelectFund and nothing else.
                                         Assert.Equal({MYLanguage.Str_SelectFund}, Messages.ToArray())
                                         Pick(oUC, "cmbFundCode", "FUND03")
                                         Dim endDate As DateEdit = Find(Of DateEdit)(oUC, "dtpEndDate")
                                         ' A start date one day after the end date is refused. The
                                         ' date message is the second one shown, after the earlier
                                         ' fund message.
                                         Find(Of DateEdit)(oUC, "dtpStartdate").DateTime = endDate.DateTime.AddDays(1)
                                         Press(oUC, "btnView")
                                         Assert.Equal(2, Messages.Count)
                                         Assert.StartsWith("Kindly setup the correct date", Messages(1))
                                         ' A start one month before the end is accepted, as the
                                         ' message count staying at two confirms, and the grid
                                         ' then lists FUND03's two accounts.
                                         Find(Of DateEdit)(oUC, "dtpStartdate").DateTime = endDate.DateTime.AddMonths(-1)
                                         Press(oUC, "btnView")
                                         Assert.Equal(2, Messages.Count)
                                         Dim grid As GridControl = Find(Of GridControl)(oUC, "gcAccMov")
                                         Assert.Equal({"1100-100", "4100-200"}, ListedIn(grid, "GLCode").OrderBy(Function(c) c).ToArray())
                                         ' ChooseFile sets the path that the export's file dialog
                                         ' returns, so btnExport writes to this file.
                                         ChooseFile(file)
                                         Press(oUC, "btnExport")
                                         ' Over the year, the reporting groups of the fund's accounts are offered; the one
                                         ' picked keeps its accounts listed.
                                         Find(Of DateEdit)(oUC, "dtpStartdate").DateTime = New Date(2026, 1, 1)
                                         endDate.DateTime = New Date(2026, 12, 31)
                                         Press(oUC, "btnView")
                                         PickFromList(oUC, "CmbReportingGrp1", "INCOME")
                                         Assert.Equal({"ASSET", "INCOME"}, CType(Find(Of LookUpEdit)(oUC, "CmbReportingGrp1").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qRptGrp1ID"))).OrderBy(Function(c) c).ToArray())
                                         Assert.Equal({"4100-200"}, ShownIn(ViewOf(oUC, "gcAccMov"), "GLCode").ToArray())
                                     End Sub)
        Dim cells As New List(Of String)
        Using stream As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
            ' The exported file is read back through NPOI's HSSF reader, which handles the older
            ' binary Excel format; only the first sheet is read.
            Dim sheet As NPOI.SS.UserModel.ISheet = New NPOI.HSSF.UserModel.HSSFWorkbook(stream).GetSheetAt(0)
            For r As Integer = sheet.FirstRowNum To sheet.LastRowNum
                ' GetRow returns Nothing for a row with no cells, so such rows are skipped. The
                ' cell texts of the other rows are gathered in sheet order.
                If sheet.GetRow(r) Is Nothing Then Continue For
                cells.AddRange(sheet.GetRow(r).Cells.Select(Function(c) c.ToString()))
            Next
        End Using
        Assert.Contains("1100-100", cells)
        Assert.Contains("Dividend income", cells)
        ' The amount is matched as text with two decimals, as the cell's ToString gives it.
        Assert.Contains("325000.00", cells)
    End Sub

    <Fact>
    Public Sub FoUploadMapWizardMapsTheChosenFieldsOfASourceToColumns()
        SignIn()
        Dim f As New FormFOBatchUploadWizard
        Dim trail As New List(Of String)
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl")
                          ' This first Next leaves the opening page. After each later click, the
                          ' page name is recorded to build the trail asserted after the dialog.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          ' No source chosen: the page's rule keeps it.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' Setting EditValue to BRKFILE picks the source directly, and Next then
                          ' reaches the field page WizardPage1.
                          Find(Of LookUpEdit)(f, "CmbSourceID").EditValue = "BRKFILE"
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' No field assigned yet: refused.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Dim fields As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(f, "GridControl1").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                          For Each field As String In {"TradeDate", "Price"}
                              ' Each field's row handle is found by its qFieldName, and First
                              ' fails the test if the field is not offered.
                              fields.FocusedRowHandle = Enumerable.Range(0, fields.RowCount).First(Function(h) Convert.ToString(fields.GetRowCellValue(h, "qFieldName")) = field)
                              Press(f, "btnFieldAdd")
                          Next
                          ' The fields chosen leave the list of fields to choose.
                          Assert.Equal(3, fields.RowCount)
                          ' A field with no column: refused.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Dim chosen As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(f, "GridControl2").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                          ' Column letters C and D go to the two chosen rows in the order the
                          ' fields were added, TradeDate then Price.
                          chosen.SetRowCellValue(0, "ExcelColName", "C")
                          chosen.SetRowCellValue(1, "ExcelColName", "D")
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          WizardButton(wizard, wizard.FinishText).PerformClick()
                      End Sub)
        Assert.Equal({"SourceID", "WizardPage1", "WizardPage1", "WizardPage1", "CompletionWizardPage1"}, trail.ToArray())
        ' The messages are matched exactly, including the double space and trailing space in the
        ' attribute text, as the screen builds it.
        Assert.Equal({"Please assign Field(s) in order to Proceed.", "Please insert Attribute Value for  : TradeDate ", "Upload Map Changes Saved."}, Messages.ToArray())
        Dim saved As DataRow() = StoreRows("FoAAAUploadMapSdf").Where(Function(r) Convert.ToString(r("qSourceID")) = "BRKFILE").ToArray()
        ' The stored rows for BRKFILE pair each field with its column, in the order the fields
        ' were added.
        Assert.Equal({"TradeDate=C", "Price=D"}, saved.Select(Function(r) r("qFieldName").ToString() & "=" & r("ExcelColName").ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub ReportAttributeWizardGivesAFundAValueBesideTheFundsThatHaveOne()
        SignIn()
        Dim f As New FormReportAttributeWizard
        Dim trail As New List(Of String), offered As New List(Of String)
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl")
                          ' No attribute chosen: the page's rule keeps it.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' The category is set by index and RISKCLASS is picked, so Next moves on
                          ' to RptAttFund.
                          Find(Of ComboBoxEdit)(f, "CmbRptAttributeCategory").SelectedIndex = 0
                          Pick(f, "CmbReportAttribute", "RISKCLASS")
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Dim funds As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(f, "gcFundList").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                          ' offered keeps the funds the page listed, read before any is moved, for
                          ' the checks made after the dialog.
                          offered.AddRange(Enumerable.Range(0, funds.RowCount).Select(Function(h) Convert.ToString(funds.GetRowCellValue(h, "qFundCode"))))
                          funds.FocusedRowHandle = offered.IndexOf("FUND02")
                          Press(f, "btnFundAdd")
                          ' The fund added has no value yet: refused.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Dim chosen As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(f, "gcFundListSelected").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                          ' The added FUND02 is found by its code among the selected rows rather
                          ' than by its position.
                          Dim added As Integer = Enumerable.Range(0, chosen.RowCount).First(Function(h) Convert.ToString(chosen.GetRowCellValue(h, "qFundCode")) = "FUND02")
                          chosen.SetRowCellValue(added, "Value", "LOW")
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          WizardButton(wizard, wizard.FinishText).PerformClick()
                      End Sub)
        Assert.Equal({"RptAtt", "RptAttFund", "RptAttFund", "CompletionWizardPage"}, trail.ToArray())
        ' A fund that has the attribute already is not offered again.
        Assert.DoesNotContain("FUND01", offered)
        Assert.Contains("FUND02", offered)
        Assert.Equal({"Please insert Attribute Value for  : FUND02 ", "Report Attribute Changes Saved."}, Messages.ToArray())
        ' Only RISKCLASS rows of the FUND group are read, sorted so that the existing FUND01 value
        ' and the new FUND02 value compare in a fixed order.
        Dim saved As String() = StoreRows("aaAAARptAttributeSdf").Where(Function(r) Convert.ToString(r("Attribute")) = "RISKCLASS" AndAlso Convert.ToString(r("qRptAttGrp")) = "FUND").Select(Function(r) r("qRptAttGrp").ToString() & ":" & r("qFundCode").ToString() & "=" & r("Value").ToString()).OrderBy(Function(x) x).ToArray()
        Assert.Equal({"FUND:FUND01=HIGH", "FUND:FUND02=LOW"}, saved)
    End Sub

    <Fact>
    Public Sub CounterPartyWizardDuplicatesACounterPartyUnderANewCode()
        SignIn()
        ' DUP followed by up to six tick digits gives a code that earlier runs have not used.
        Dim newCode As String = "DUP" & (DateTime.Now.Ticks Mod 1000000).ToString()
        Dim f As New FormCounterParty()
        Dim trail As New List(Of String)
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "Wizard")
                          ' The mode and type are chosen by index on the radio groups before the
                          ' first Next.
                          Find(Of RadioGroup)(f, "RadioGrpMode").SelectedIndex = 2
                          Find(Of RadioGroup)(f, "RadioGrpStep1").SelectedIndex = 6
                          ' No counterparty chosen to copy: the page's rule keeps it.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' Picking BRK07 as the source lets Next reach PageDuplicate, where the
                          ' new code and name are asked for.
                          Pick(f, "CmbCPCode", "BRK07")
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' No new code or name: refused.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Find(Of TextEdit)(f, "TxtDupNewCode").Text = newCode
                          Find(Of TextEdit)(f, "TxtDupNewName").Text = "Kappa Securities (Labuan)"
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          WizardButton(wizard, wizard.FinishText).PerformClick()
                      End Sub)
        Assert.Equal({"PageCounterPartyType", "PageDuplicate", "PageDuplicate", "CompletionWizardPage1"}, trail.ToArray())
        ' Single requires exactly one row with the new code. Its name is the one typed, and the
        ' other columns checked come from BRK07.
        Dim copy As DataRow = StoreRows("aaAAACounterPartySdf").Single(Function(r) Convert.ToString(r("qCPCode")) = newCode)
        Assert.Equal("Kappa Securities (Labuan)", Convert.ToString(copy("CPName")))
        ' The rest is copied from the counterparty chosen.
        Assert.Equal("KAPPMYKL", Convert.ToString(copy("SwiftCode")))
        Assert.Equal("Tan Ah Kow", Convert.ToString(copy("CPContactPerson")))
        Assert.Equal("admin", Convert.ToString(copy("KeyInBy")))
    End Sub

    ' A fund house duplicated under a new code keeps its fund-house record with the upfront tax
    ' calculation method chosen for it.
    <Fact>
    Public Sub CounterPartyWizardDuplicatesAFundHouseWithItsUpfrontTaxMethod()
        SignIn()
        Dim stamp As String = (DateTime.Now.Ticks Mod 1000000).ToString()
        ' source and newCode share one stamp, so the two rows of a run can be told apart from
        ' those of other runs.
        Dim source As String = "FHS" & stamp, newCode As String = "FHD" & stamp
        Dim parties As DataTable = AppServer.Store.Table("aaAAACounterPartySdf")
        Dim fundHouse As DataRow = parties.NewRow()
        ' The seeded row copies BRK07, then gets a new code, a new name and type 6 and is
        ' accepted. A matching aaUTFFundHouseSdf row is inserted with UpfrontTaxCalcMethod 2.
        fundHouse.ItemArray = StoreRows("aaAAACounterPartySdf").Single(Function(r) Convert.ToString(r("qCPCode")) = "BRK07").ItemArray
        fundHouse("qCPCode") = source
        fundHouse("CPName") = "Kappa Asset Management"
        fundHouse("qCPType") = 6
        parties.Rows.Add(fundHouse)
        parties.AcceptChanges()
        ' Insert takes the table name followed by alternating column names and values.
        AppServer.Store.Insert("aaUTFFundHouseSdf", "qCPCode", source, "PaymentType", "CHQ", "CommRatio", 1.5D, "CommCalcBasis", "NAV", "UpfrontTaxCalcMethod", 2, "KeyInBy", "admin", "KeyInDate", New Date(2026, 1, 2))
        Dim f As New FormCounterParty()
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "Wizard")
                          Find(Of RadioGroup)(f, "RadioGrpMode").SelectedIndex = 2
                          Find(Of RadioGroup)(f, "RadioGrpStep1").SelectedIndex = 6
                          Pick(f, "CmbCPCode", source)
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          Find(Of TextEdit)(f, "TxtDupNewCode").Text = newCode
                          Find(Of TextEdit)(f, "TxtDupNewName").Text = "Kappa Asset Management (Labuan)"
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          WizardButton(wizard, wizard.FinishText).PerformClick()
                      End Sub)
        Assert.Contains(MYLanguage.Str_CPChangesSaveSuccessfully, Messages)
        ' The fund-house row is copied under the new code with the source's CommCalcBasis and
        ' UpfrontTaxCalcMethod; the method reads back as the text 2.
        Dim copy As DataRow = StoreRows("aaUTFFundHouseSdf").Single(Function(r) Convert.ToString(r("qCPCode")) = newCode)
        Assert.Equal("NAV", Convert.ToString(copy("CommCalcBasis")))
        Assert.Equal("2", Convert.ToString(copy("UpfrontTaxCalcMethod")))
    End Sub

    ' ---- Transactions ----

    <Fact>
    Public Sub DerivativeDealEntryRecomputesOnPriceAndFeesAndClears()
        SignIn()
        Dim oUC As New UcRPDEVDealEntryScr
        OpenTabCheckingLoad(oUC, "Derivative Deal Entry Screen", Sub()
                                                     ' Fund, broker, transaction code DO and the long
                                                     ' side L are set before the contract, units and
                                                     ' price, so the net is computed with the deal's
                                                     ' context in place.
                                                     Pick(oUC, "cmbFundCode", "FUND01")
                                                     Pick(oUC, "cmbBrokerCode", "BRK01")
                                                     Find(Of RadioGroup)(oUC, "RadioCFTrnCode").EditValue = "DO"
                                                     Find(Of RadioGroup)(oUC, "RadioCFLongShort").EditValue = "L"
                                                     Pick(oUC, "cmbCFStockCode", "FKLI2609")
                                                     Find(Of CalcEdit)(oUC, "CalcCFUnitFaceValue").EditValue = 2D
                                                     Find(Of CalcEdit)(oUC, "CalcCFCostPrice").EditValue = 1600D
                                                     ' A long futures deal costs face x price x the contract's multiple, paid out: 2 x 1600 x 50.
                                                     Assert.Equal(-160000D, CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))
                                                     Find(Of CalcEdit)(oUC, "CalcCFBrokerage").EditValue = 10D
                                                     Find(Of CalcEdit)(oUC, "CalcCFClearingFee").EditValue = 2.5D
                                                     ' The fees add to the outflow, -160000 - 10 - 2.5 =
                                                     ' -160012.5, and the net is recomputed as each fee
                                                     ' is set.
                                                     Assert.Equal(-160012.5D, CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))

                                                     ' Clear empties the contract and resets both the
                                                     ' price and the net to zero.
                                                     Press(oUC, "btnCFClear")
                                                     Assert.Null(Find(Of LookUpEdit)(oUC, "cmbCFStockCode").EditValue)
                                                     Assert.Equal(0D, CDec(Find(Of CalcEdit)(oUC, "CalcCFCostPrice").EditValue))
                                                     Assert.Equal(0D, CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub TenantSdfAddsANewCounterPartyOfTheTypeChosen()
        SignIn()
        ' TEN followed by up to six tick digits gives a fresh counterparty code.
        Dim code As String = "TEN" & (DateTime.Now.Ticks Mod 1000000).ToString()
        Dim f As New FormCounterParty
        Dim trail As New List(Of String)
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "Wizard")
                          ' Index 0 of the mode and index 3 of the type are chosen. The stored
                          ' qCPType reads 4 afterwards, one above that index.
                          Find(Of RadioGroup)(f, "RadioGrpMode").SelectedIndex = 0
                          Find(Of RadioGroup)(f, "RadioGrpStep1").SelectedIndex = 3
                          ' The first Next reaches PageBasicInformation, which is recorded as the
                          ' first entry of the trail.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' No code or name: the page's rules keep it.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Find(Of TextEdit)(f, "TxtCPCode").Text = code
                          Find(Of TextEdit)(f, "TxtCPName").Text = "Harbour Trustees Berhad"
                          Find(Of TextEdit)(f, "TxtContactPerson").Text = "Lim Mei Ling"
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Find(Of TextEdit)(f, "TxtEmail").Text = "office@harbourtrustees.example"
                          ' A custodian or trustee has no cash or fund house page.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          WizardButton(wizard, wizard.FinishText).PerformClick()
                      End Sub)
        ' The trail goes from the contact page straight to the completion page, with no page
        ' between them.
        Assert.Equal({"PageBasicInformation", "PageBasicInformation", "PageContactDetail", "CompletionWizardPage1"}, trail.ToArray())
        Assert.Contains(MYLanguage.Str_CPChangesSaveSuccessfully, Messages)
        Dim saved As DataRow = StoreRows("aaAAACounterPartySdf").Single(Function(r) Convert.ToString(r("qCPCode")) = code)
        Assert.Equal("Harbour Trustees Berhad", Convert.ToString(saved("CPName")))
        Assert.Equal("4", Convert.ToString(saved("qCPType")))
        ' qCPGroup was never chosen and is stored as N/A.
        Assert.Equal("N/A", Convert.ToString(saved("qCPGroup")))
        Assert.Equal("Lim Mei Ling", Convert.ToString(saved("CPContactPerson")))
        Assert.Equal("office@harbourtrustees.example", Convert.ToString(saved("CPEmail")))
        Assert.Equal("admin", Convert.ToString(saved("KeyInBy")))
    End Sub

    <Fact>
    Public Sub VetoWizardCreatesAVetoForTheFundsAndStocksChosen()
        SignIn()
        Dim f As New FormVetoWizard
        ' init is called on the wizard before it is shown.
        f.init()
        Dim trail As New List(Of String)
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardVetoControl")
                          ' No mode chosen: the page keeps it.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' Edit Existing Veto with no edit mode: one message, and the page keeps it.
                          Find(Of ComboBoxEdit)(f, "CmbVetoMode").SelectedIndex = 1
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' The mode is set back to index 0 before a veto is chosen.
                          Find(Of ComboBoxEdit)(f, "CmbVetoMode").SelectedIndex = 0
                          ' No veto chosen: the page's rule keeps it.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Dim veto As LookUpEdit = Find(Of LookUpEdit)(f, "CmbVetoStp2")
                          ' TypeInto enters TOB and presses Enter in the look-up. The description
                          ' is then set as EditValue, and the box shows the code TOBACCO.
                          TypeInto(veto, "TOB")
                          veto.EditValue = "No tobacco producers"
                          Assert.Equal("TOBACCO", veto.Text)
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Assert.Equal("PgVetoFund", wizard.SelectedPage.Name)
                          For Each fund As String In {"FUND01", "FUND03"}
                              ' FUND01 and FUND03 are added one at a time, and each add moves the
                              ' fund out of gcFundList.
                              FocusRow(f, "gcFundList", "qFundCode", fund)
                              Press(f, "btnVetoFundAdd")
                          Next
                          ' The funds chosen leave the list to choose from.
                          Assert.DoesNotContain("FUND01", Cells(f, "gcFundList", "qFundCode"))
                          Assert.Contains("FUND02", Cells(f, "gcFundList", "qFundCode"))
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          ' Stock 1155 is added to the veto before the last Next reaches the
                          ' completion page.
                          FocusRow(f, "gcStockList", "qStockCode", "1155")
                          Press(f, "btnVetoStockAdd")
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          WizardButton(wizard, wizard.FinishText).PerformClick()
                      End Sub)
        Assert.Equal({"VetoPage", "VetoPage", "VetoPage", "PgVetoFund", "PgVetoStock", "CompletionWizardPage"}, trail.ToArray())
        ' Finish closed the wizard itself (one left open is closed by RunModal, as Cancel); the veto below is stored once.
        Assert.Equal(DialogResult.OK, f.DialogResult)
        ' Assert.Single with a value requires exactly one message equal to
        ' Str_EditModeEmptyContent across the whole run, so the later pages raised no second one.
        Assert.Single(Messages, MYLanguage.Str_EditModeEmptyContent)
        Assert.Contains(MYLanguage.Str_VetoSavedSuccess, Messages)
        ' _VetoFund holds one TOBACCO row per chosen fund, which read FUND01 and FUND03 once
        ' sorted. The stock row records the signed-in user.
        Assert.Equal({"FUND01", "FUND03"}, StoreRows("_VetoFund").Where(Function(r) Convert.ToString(r("VF_Veto")) = "TOBACCO").Select(Function(r) Convert.ToString(r("VF_FundCode"))).OrderBy(Function(c) c).ToArray())
        Dim stock As DataRow = StoreRows("_VetoStock").Single(Function(r) Convert.ToString(r("VS_Veto")) = "TOBACCO")
        Assert.Equal("1155", Convert.ToString(stock("VS_StockCode")))
        Assert.Equal("admin", Convert.ToString(stock("KeyInBy")))
        ' Edit by fund, then by stock: the fund and stock pages are skipped both ways, the veto list
        ' shows the vetoes stored, and a veto added there is saved.
        For Each byStock As Boolean In {False, True}
            Dim edit As New FormVetoWizard
            edit.init()
            Dim pages As New List(Of String)
            OpenDialog(edit, Sub()
                                 Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(edit, "WizardVetoControl")
                                 Find(Of ComboBoxEdit)(edit, "CmbVetoMode").SelectedIndex = 1
                                 ' CmbStep2Edit takes fund at index 0 and stock at index 1, and
                                 ' the look-up used for the item follows the same choice.
                                 Find(Of ComboBoxEdit)(edit, "CmbStep2Edit").SelectedIndex = If(byStock, 1, 0)
                                 Dim item As LookUpEdit = Find(Of LookUpEdit)(edit, If(byStock, "CmbStep3Stock", "CmbStep3Fund"))
                                 TypeInto(item, If(byStock, "1155", "FUND01"))
                                 item.EditValue = If(byStock, "Malayan Banking Berhad", "FUND01")
                                 ' Next, Previous, Next walks forward, back and forward again. The
                                 ' trail pgVetoSetting, VetoPage, pgVetoSetting shows that both
                                 ' directions skip the fund and stock pages.
                                 For Each button As String In {wizard.NextText, wizard.PreviousText, wizard.NextText}
                                     WizardButton(wizard, button).PerformClick()
                                     pages.Add(wizard.SelectedPage.Name)
                                 Next
                                 ' The selected list shows only TOBACCO, stored by the first
                                 ' wizard; it is read from VS_Veto or VF_Veto depending on the
                                 ' mode.
                                 Assert.Equal({"TOBACCO"}, Cells(edit, "gcVetoListSelected", If(byStock, "VS_Veto", "VF_Veto")))
                                 FocusRow(edit, "gcVetoList", "Ve_Veto", "GAMING")
                                 Press(edit, "btnVetoAdd")
                                 WizardButton(wizard, wizard.NextText).PerformClick()
                                 pages.Add(wizard.SelectedPage.Name)
                                 WizardButton(wizard, wizard.FinishText).PerformClick()
                             End Sub)
            Assert.Equal({"pgVetoSetting", "VetoPage", "pgVetoSetting", "CompletionWizardPage"}, pages.ToArray())
        Next
        ' After both runs, GAMING is stored for FUND01 in _VetoFund and for 1155 in _VetoStock.
        Assert.Contains(StoreRows("_VetoFund"), Function(r) Convert.ToString(r("VF_FundCode")) = "FUND01" AndAlso Convert.ToString(r("VF_Veto")) = "GAMING")
        Assert.Contains(StoreRows("_VetoStock"), Function(r) Convert.ToString(r("VS_StockCode")) = "1155" AndAlso Convert.ToString(r("VS_Veto")) = "GAMING")
    End Sub

    ' Edit by stock, a Sector veto added to the stock: clicking its row opens the sector picker for
    ' that stock, not for a fund.
    <Fact>
    Public Sub VetoWizardOpensTheSectorPickerForTheStockOfAStockSectorVeto()
        SignIn()
        Dim vetoes As DataTable = AppServer.Store.Table("_Veto")
        ' Rows.Add fills the columns of _Veto in order with the three values, and AcceptChanges
        ' stores the Sector veto before the wizard loads it.
        Dim sector As DataRow = vetoes.Rows.Add("Sector", "Vetoed sectors", "Stock")
        vetoes.AcceptChanges()
        Dim heading As String = Nothing
        Try
            Dim edit As New FormVetoWizard
            edit.init()
            OpenDialog(edit, Sub()
                                 Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(edit, "WizardVetoControl")
                                 Find(Of ComboBoxEdit)(edit, "CmbVetoMode").SelectedIndex = 1
                                 Find(Of ComboBoxEdit)(edit, "CmbStep2Edit").SelectedIndex = 1
                                 Dim item As LookUpEdit = Find(Of LookUpEdit)(edit, "CmbStep3Stock")
                                 TypeInto(item, "1155")
                                 item.EditValue = "Malayan Banking Berhad"
                                 WizardButton(wizard, wizard.NextText).PerformClick()
                                 FocusRow(edit, "gcVetoList", "Ve_Veto", "Sector")
                                 Press(edit, "btnVetoAdd")
                                 FocusRow(edit, "gcVetoListSelected", "VS_Veto", "Sector")
                                 ' The body is registered before the click below and records the
                                 ' picker's group heading.
                                 WhenShown(Of FormVetoSector)(Sub(picker) heading = Find(Of GroupControl)(picker, "grpVetoSector").Text)
                                 Dim table As DataGridView = Find(Of GridControl)(edit, "gcVetoListSelected").Controls.OfType(Of DataGridView)().First()
                                 ' OnClick is protected on Control, so it is called through
                                 ' reflection on the DataGridView inside the selected-veto grid,
                                 ' raising the same event a user's click would.
                                 GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(table, {EventArgs.Empty})
                             End Sub)
        Finally
            ' Delete followed by AcceptChanges removes the added veto from the table for good,
            ' even when the test fails.
            sector.Delete()
            vetoes.AcceptChanges()
        End Try
        ' The heading is Str_PlsSelectSector formatted with S and the stock 1155, showing that the
        ' picker was opened for the stock.
        Assert.Equal(String.Format(MYLanguage.Str_PlsSelectSector, "S", "1155"), heading)
    End Sub

    <Fact>
    Public Sub LimitWizardListsAFundsLimitsAndDeletesOneConfirmed()
        SignIn()
        Dim f As New FormLimitWizard()
        Dim trail As New List(Of String), listed As New List(Of String)
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl")
                          ' Index 0 of the first step is chosen before Next; without a fund, the
                          ' page stays on PageLimitWizard.
                          Find(Of RadioGroup)(f, "RadioGrpStep1").SelectedIndex = 0
                          ' No fund chosen: the page's rule keeps it.
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          Pick(f, "CmbStep2", "FUND05")
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          trail.Add(wizard.SelectedPage.Name)
                          listed.AddRange(Cells(f, "GridLimitFund", "LimitType"))
                          ' Both Cells reads list the rows in the same order, so the index of
                          ' DERIVATIVE in one finds its class description in the other.
                          Assert.Equal("All", Cells(f, "GridLimitFund", "LimitClassDesc")(listed.IndexOf("DERIVATIVE")))
                          FocusRow(f, "GridLimitFund", "LimitType", "DERIVATIVE")
                          Answers.Enqueue(DialogResult.Yes)
                          ' Yes is queued before the delete button, which asks Str_DeleteRequest
                          ' with the limit type and then reports Str_SuccessfullyDeleted.
                          Find(Of ToolStrip)(f, "ToolStripLimitFund").Items("BtnLFDelete").PerformClick()
                          Assert.Equal({"PROPERTY"}, Cells(f, "GridLimitFund", "LimitType").ToArray())
                      End Sub)
        Assert.Equal({"PageLimitWizard", "PageLimitFund"}, trail.ToArray())
        Assert.Equal({"DERIVATIVE", "PROPERTY"}, listed.OrderBy(Function(t) t).ToArray())
        Assert.Equal({MYLanguage.Str_DeleteRequest & "DERIVATIVE?", MYLanguage.Str_SuccessfullyDeleted}, Messages.ToArray())
        ' Only PROPERTY remains for FUND05 in _Limit_FundLimitType.
        Assert.Equal({"PROPERTY"}, StoreRows("_Limit_FundLimitType").Where(Function(r) Convert.ToString(r("qFundCode")) = "FUND05").Select(Function(r) Convert.ToString(r("LimitType"))).ToArray())
    End Sub

    <Fact>
    Public Sub TransactionProcessRunsOnlyTheUploadsTickedAndListsTheExternalManagers()
        SignIn()
        Dim oUC As New UcRPTranProcess
        OpenTabCheckingLoad(oUC, "Transaction Processing", Sub()
                                               ' Index 0 of CmbIntExt shows the internal uploads
                                               ' grid, whose DataTable lists the product types in
                                               ' the order asserted.
                                               Find(Of ComboBoxEdit)(oUC, "CmbIntExt").SelectedIndex = 0
                                               Dim grid As GridControl = Find(Of GridControl)(oUC, "GridTranInt")
                                               Dim uploads As DataTable = CType(grid.DataSource, DataTable)
                                               Assert.Equal({"CSH", "EQT", "BND", "LNK", "FRX", "FWD", "UTF", "AAA"}, uploads.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r("qProductType"))).ToArray())
                                               ' Nothing ticked: refused once confirmed.
                                               Answers.Enqueue(DialogResult.Yes)
                                               ' The confirmation is answered Yes, and only then is
                                               ' the empty selection refused with
                                               ' Str_SelectItemToRun.
                                               Press(oUC, "BtnProcess")
                                               Assert.Equal({MYLanguage.Str_ConfirmTranProcess, MYLanguage.Str_SelectItemToRun}, Messages.ToArray())
                                               For Each product As String In {"CSH", "BND"}
                                                   ' Ticking is done in the bound DataTable by setting
                                                   ' iProcess to 1 on the CSH and BND rows.
                                                   uploads.Select("qProductType = '" & product & "'")(0)("iProcess") = 1
                                               Next
                                               Answers.Enqueue(DialogResult.Yes)
                                               Press(oUC, "BtnProcess")
                                               Assert.Equal(MYLanguage.Str_TranProcessCompleted, Messages.Last())
                                               Dim lines As String() = Find(Of ListBoxControl)(oUC, "ListExtUpload").Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
                                               ' The external upload list gets one line per ticked
                                               ' product, CSH then BND, and the BND line ends with
                                               ' cycle 0.
                                               Assert.Equal(2, lines.Length)
                                               Assert.StartsWith("CSH: ", lines(0))
                                               Assert.StartsWith("BND: ", lines(1))
                                               Assert.EndsWith("of cycle 0.", lines(1))
                                               ' External lists the external managers, each with whether its file is there (the
                                               ' company stores its file names without a date).
                                               Find(Of ComboBoxEdit)(oUC, "CmbIntExt").SelectedIndex = 1
                                               Dim managers As DataTable = CType(Find(Of GridControl)(oUC, "GridTranExt").DataSource, DataTable)
                                               Assert.DoesNotContain(Messages, Function(m) m.Contains("Boolean"))
                                               ' MANAGE02's file is reported missing as No, and
                                               ' MANAGE01 appears exactly once.
                                               Assert.Equal("No", Convert.ToString(managers.Select("qManagerCode = 'MANAGE02'")(0)("FileExist")))
                                               Assert.Equal(1, managers.Select("qManagerCode = 'MANAGE01'").Length)
                                           End Sub)
    End Sub

    <Fact>
    Public Sub DeveloperTestMakesAKeyRefusesAWrongPinAndShowsASetting()
        SignIn()
        Dim f As New FormDeveloper()
        Dim keys As New List(Of String)
        OpenDialog(f, Sub()
                          ' The key button is pressed twice, and the key shown is recorded each
                          ' time.
                          For n As Integer = 1 To 2
                              Press(f, "SimpleButton8")
                              keys.Add(Convert.ToString(Find(Of TextEdit)(f, "txtKey").EditValue))
                          Next
                          ' The PIN holds a letter, and the check button reports Failed; the third
                          ' button then shows a setting as the second message.
                          Find(Of TextEdit)(f, "txtOTP").Text = "12345x"
                          Press(f, "SimpleButton7")
                          Press(f, "SimpleButton9")
                      End Sub)
        ' A 20-byte key reads as 32 base-32 letters, a new one each time.
        Assert.All(keys, Sub(k) Assert.Matches("^[A-Z2-7]{32}$", k))
        ' The two presses must give two different keys.
        Assert.NotEqual(keys(0), keys(1))
        Assert.Equal({"Failed", "https://api.example.test/rsp/active"}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub AdHocGenerationGeneratesBondMaturityOnceItsFieldsAreFilled()
        SignIn()
        Dim oUC As New UcRPAd_HocGeneration
        OpenTabCheckingLoad(oUC, "Ad Hoc Generation", Sub()
                                          ' Index 1 of the generate type is chosen. The refused
                                          ' press shows no message and leaves the button enabled.
                                          Find(Of ComboBoxEdit)(oUC, "cboGenerateType").SelectedIndex = 1
                                          ' No cycle, fund or bond chosen: refused without a run.
                                          Press(oUC, "btnGenerate")
                                          Assert.Empty(Messages)
                                          Assert.True(Find(Of Button)(oUC, "btnGenerate").Enabled)
                                          ' Cycle index 0, fund %% and bond MGS2030 are picked,
                                          ' and the run date is read from the start date before
                                          ' generating.
                                          Find(Of ComboBoxEdit)(oUC, "cboStockCycle").SelectedIndex = 0
                                          Pick(oUC, "cmbFundCode", "%%")
                                          Pick(oUC, "cmbStockCode", "MGS2030")
                                          Dim runDate As Date = Find(Of DateEdit)(oUC, "dtpStartdate").DateTime
                                          Press(oUC, "btnGenerate")
                                          Assert.Single(Messages)
                                          Assert.StartsWith("GenerateBndMaturity: ", Messages(0))
                                          ' The date in the message is formatted dd-MMM-yyyy with
                                          ' the invariant culture, so the English month
                                          ' abbreviation matches whatever the machine's culture
                                          ' is.
                                          Assert.EndsWith(" holding(s) processed for " & runDate.ToString("dd-MMM-yyyy", Globalization.CultureInfo.InvariantCulture) & ".", Messages(0))
                                      End Sub)
    End Sub

    ' Portfolio Fund SDF, Edit of FUND01: the fund wizard ticks the fund's charges, and not a charge type
    ' whose code only begins with one of them.
    <Fact>
    Public Sub FundWizardTicksOnlyTheChargesOfTheFund()
        SignIn()
        ' BRKFEE2 is inserted as a charge type whose code starts with FUND01's charge BRKFEE, so a
        ' prefix match would tick it as well.
        AppServer.Store.Insert("BoAAAChargesCode", "qChargesType", "BRKFEE2", "Description", "Brokerage fee, second rate")
        Dim ticked As String() = Nothing
        Dim oUC As New UCFundList
        Try
            OpenTab(oUC, "Portfolio Fund SDF", Sub()
                                                   Dim grid As ObreRo.GridUC = Find(Of ObreRo.GridUC)(oUC, "GridUC1")
                                                   grid._GridView.FocusedRowHandle = ListedIn(grid._Grid, "qFundCode").IndexOf("FUND01")
                                                   WhenShown(Of FormFundWizard)(Sub(f)
                                                                                    Dim charges = Find(Of CheckedListBoxControl)(f, "CmbCharges")
                                                                                    ' ticked takes the values of the checked items only,
                                                                                    ' as the wizard opened them for FUND01.
                                                                                    ticked = charges.Items.Cast(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem)().Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) CStr(i.Value)).ToArray()
                                                                                End Sub)
                                                   grid._ToolBar.Items("ToolStripButton3").PerformClick()
                                               End Sub)
            Assert.Contains("BRKFEE", ticked)
            Assert.DoesNotContain("BRKFEE2", ticked)
        Finally
            ' The added charge type is deleted in Finally so that later tests see the charge list
            ' without it.
            AppServer.Store.Delete("BoAAAChargesCode", "qChargesType", "BRKFEE2")
        End Try
    End Sub

    ' Global Setting: a date setting stored in a form the screen cannot read shows the error and no date;
    ' saving the other settings leaves that stored date as it was.
    <Fact>
    Public Sub GlobalSettingSaveKeepsADateItCouldNotRead()
        SignIn()
        ' G6YearEndDate is stored as year-month-day text, a form this screen fails to read as a
        ' date. The remaining _Setting columns give the row its title and placement.
        AppServer.Store.Insert("_Setting", "S_Name", "G6YearEndDate", "S_Value", "2025-12-31", "S_Type", "GLOBAL", "S_SC_ID", 22, "S_ST_ID", 4, "S_Title", "Year end", "S_CaptionLine", "", "S_PutLineAfter", 0)
        Try
            Dim f As New FormGlobalSetting()
            OpenDialog(f, Sub()
                              Answers.Enqueue(DialogResult.Yes)
                              Press(f, "BtnOK")
                          End Sub)
            ' Loading shows Str_ErrorLoadDateFormat first; the save then asks and reports success.
            Assert.Equal({MainMdl.MYLanguage.Str_ErrorLoadDateFormat, MainMdl.MYLanguage.Str_AreYouSureSave, MainMdl.MYLanguage.Str_SuccessfullySaved}, Messages.ToArray())
            ' The stored text is unchanged, so saving the other settings did not overwrite the
            ' date that could not be read.
            Assert.Equal("2025-12-31", Convert.ToString(StoreRows("_Setting").Single(Function(r) Convert.ToString(r("S_Name")) = "G6YearEndDate")("S_Value")))
        Finally
            AppServer.Store.Delete("_Setting", "S_Name", "G6YearEndDate")
        End Try
    End Sub

    ' ---- Helpers ----

    ''' <summary>Opens a look-up's list with its own button (which loads it) and picks the value.</summary>
    Private Shared Sub Pick(ByVal root As Control, ByVal name As String, ByVal value As Object)
        ' The first Combo or Ellipsis button is the one that opens the list, and First fails if
        ' the editor has neither.
        Dim combo As LookUpEdit = Find(Of LookUpEdit)(root, name)
        Dim listButton As Controls.EditorButton = combo.Properties.Buttons.Cast(Of Controls.EditorButton)().First(Function(b) b.Kind = Controls.ButtonPredefines.Combo OrElse b.Kind = Controls.ButtonPredefines.Ellipsis)
        combo.PerformClick(listButton)
        ' The list is closed again and the value set directly. The assertion fails at once when
        ' the editor does not keep the value, before later steps depend on it.
        combo.ClosePopup()
        combo.EditValue = value
        Assert.Equal(value, combo.EditValue)
    End Sub

    ''' <summary>Types text into a look-up's box and presses Enter (text not in its list is offered to the screen).</summary>
    Private Shared Sub TypeInto(ByVal combo As LookUpEdit, ByVal text As String)
        ' The text goes into the first ComboBox found among the look-up's nested controls.
        Dim box As ComboBox = AllControls(combo).OfType(Of ComboBox)().First()
        box.Text = text
        ' OnKeyPress is protected on Control, so reflection raises it with character 13, the Enter
        ' key.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>The values of a column of the rows a grid shows.</summary>
    Private Shared Function Cells(ByVal root As Control, ByVal gridName As String, ByVal column As String) As List(Of String)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(root, gridName).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Row handles 0 to RowCount-1 are read in view order, and Convert.ToString turns a null
        ' cell into an empty string.
        Return Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, column))).ToList()
    End Function

    ''' <summary>Focuses the grid's row showing that value, as a click on it does.</summary>
    Private Shared Sub FocusRow(ByVal root As Control, ByVal gridName As String, ByVal column As String, ByVal value As String)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(root, gridName).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim handle As Integer = Cells(root, gridName, column).IndexOf(value)
        ' When the value is missing, the failure lists the grid's values and the messages shown so
        ' far.
        Assert.True(handle >= 0, value & " not listed in " & gridName & ": " & String.Join(",", Cells(root, gridName, column)) & " (messages: " & String.Join(" | ", Messages) & ")")
        view.FocusedRowHandle = handle
    End Sub

    Private Shared Function Setting(ByVal name As String) As String
        ' Single fails when the setting is absent or stored twice; otherwise the value is returned
        ' as text.
        Return Convert.ToString(StoreRows("_Setting").Single(Function(r) Convert.ToString(r("S_Name")) = name)("S_Value"))
    End Function

    Private Shared Function StoreRows(ByVal table As String) As DataRow()
        ' DataTable.Select with no filter returns the current rows, so rows marked deleted but not
        ' yet accepted are left out.
        Return AppServer.Store.Table(table).Select()
    End Function
End Class
