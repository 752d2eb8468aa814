' Drives setting screens the way a user would and then checks the result in two places: the rows
' the grid shows and the rows kept in AppServer.Store, read through StoreRows. Each test signs in,
' opens a user control with OpenTab or a form with OpenDialog, and does all of its clicking inside
' the callback it passes. A form that a toolbar click opens is handled by a callback registered
' with WhenShown before that click. An answer to a confirmation is put into Answers before the
' button that asks for it. Keys made by UniqueCode keep each run's new rows apart from seeded ones
' such as SCRIPT01 or CSHCPG01, and the seeded rows are asserted again to show they were left
' alone.
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports ObreRo

' Setting screens of the static data (SDF) services, each opened as its ribbon handler opens it:
' the rows it lists come from the server stand-in's store, a row it saves is found there and listed again.
Public Class SdfServiceScreensTests

    ''' <summary>
    ''' Uses DataTable.Select expression syntax, so string values in a filter must sit inside single
    ''' quotes, as the callers do. No match gives an empty array, which Single then rejects and
    ''' Assert.Empty accepts.
    ''' </summary>
    Private Shared Function StoreRows(ByVal table As String, ByVal filter As String) As DataRow()
        Return AppServer.Store.Table(table).Select(filter)
    End Function

    ''' <summary>
    ''' Format "N" gives 32 hex digits with no hyphens, and only the first five are kept,
    ''' upper-cased. For example, prefix "CPG" yields an eight-character code such as "CPG" plus
    ''' five hex digits. With 16^5 = 1,048,576 possible suffixes, codes from different runs rarely
    ''' clash.
    ''' </summary>
    Private Shared Function UniqueCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 5).ToUpperInvariant()
    End Function

    ' PORTFOLIO > Setting > Daily Cycle Setting > SODEOD Process SDF (SDFSODEODService): the scripts are
    ' listed; Edit opens the description and sequences, Save (confirmed) stores the changed row under the
    ' user's name and Refresh lists it again; a change not confirmed is dropped.
    <Fact>
    Public Sub SodEodScriptListSavesAnEditedScript()
        ' The saved row is later expected to carry "admin" in KeyInBy, so the stored user name
        ' comes from this sign-in.
        SignIn()
        Dim oUC As New UCSODEODSDFList
        ' The prefix ends in a space, so the description reads as words followed by the
        ' five-character suffix.
        Dim newDesc As String = UniqueCode("EOD close ")
        OpenTab(oUC, "SOD EOD List",
                Sub()
                    ' ShownIn returns one column's values, and the tests use a position in that
                    ' list as the row handle passed to SetRowCellValue and GetRowCellValue. That
                    ' relies on the list following the view's row order.
                    Dim view As GridView = Find(Of DevExpress.XtraGrid.GridControl)(oUC, "GridControl1").MainView
                    Assert.Contains("SCRIPT01", ShownIn(view, "qScriptID"))
                    ' The row is found by script ID rather than by a fixed position, so a
                    ' different listing order does not change which script is edited.
                    Dim row As Integer = ShownIn(view, "qScriptID").IndexOf("SCRIPT02")
                    Dim strip As ToolStrip = oUC._ToolBar
                    ' Save is disabled until Edit is pressed, so the grid opens read-only.
                    Assert.False(strip.Items("btnSave1").Enabled)
                    strip.Items("btnEdit1").PerformClick()
                    view.SetRowCellValue(row, "ScriptDesc", "not kept")
                    ' The No answer is queued before Save, so the confirmation it meets declines
                    ' the save. The seeded description "Income accrual" must then still be shown.
                    Answers.Enqueue(DialogResult.No)
                    strip.Items("btnSave1").PerformClick()
                    ' The index is looked up again after Save, because the list may be shown anew.
                    Assert.Equal("Income accrual", ShownIn(view, "ScriptDesc")(ShownIn(view, "qScriptID").IndexOf("SCRIPT02")))

                    ' The second round starts from Edit again, exactly as the first did.
                    strip.Items("btnEdit1").PerformClick()
                    row = ShownIn(view, "qScriptID").IndexOf("SCRIPT02")
                    view.SetRowCellValue(row, "ScriptDesc", newDesc)
                    ' Sequence1 is written as the text "7" and is read back through ShownIn as the
                    ' same text.
                    view.SetRowCellValue(row, "Sequence1", "7")
                    Answers.Enqueue(DialogResult.Yes)
                    strip.Items("btnSave1").PerformClick()
                    ' The row is found again after the confirmed save, since Refresh lists the
                    ' scripts again.
                    row = ShownIn(view, "qScriptID").IndexOf("SCRIPT02")
                    Assert.Equal(newDesc, ShownIn(view, "ScriptDesc")(row))
                    Assert.Equal("7", ShownIn(view, "Sequence1")(row))
                End Sub)
        ' Single proves the save changed the existing SCRIPT02 row instead of adding a second row
        ' with the same ID.
        Dim saved As DataRow = StoreRows("BoAAASODEODSdf", "qScriptID = 'SCRIPT02'").Single()
        Assert.Equal(newDesc, CStr(saved("ScriptDesc")))
        Assert.Equal("admin", CStr(saved("KeyInBy")))
        ' The expected text comes from the English resource class, so the check follows any
        ' wording change made there.
        Assert.Contains(Class_EN_US.Str_ScriptListSaved, Messages)
    End Sub

    ' PORTFOLIO > Setting > Cash Setting > Cash Counter Party Group (SDFCashService): the groups are
    ' listed; New saves a group with the counterparties ticked, and the other groups keep their members;
    ' Edit opens the group with its members ticked.
    <Fact>
    Public Sub CashCounterPartyGroupIsAddedWithItsMembersAndOpensAgain()
        SignIn()
        Dim oUC As New UCCashCPGroupList
        Dim group As String = UniqueCode("CPG")
        OpenTab(oUC, "Cash Counter Party Group",
                Sub()
                    ' GridUC is a wrapper control whose _GridView holds the rows and whose
                    ' _ToolBar holds the New and Edit buttons used below.
                    Dim grid As GridUC = Find(Of GridUC)(oUC, "GridUC1")
                    Assert.Contains("CSHCPG01", ShownIn(grid._GridView, "qCshCPGroup"))
                    ' The callback is registered before BtnNew1 is clicked, so it runs once the
                    ' group form is up and finishes by saving.
                    WhenShown(Of FormCounterPartyGroup)(Sub(f)
                                                            Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtGroup").Text = group
                                                            Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtDescription").Text = "Placement banks"
                                                            Dim members As CheckedListBox = Find(Of CheckedListBox)(f, "CmbCounterParty")
                                                            For i As Integer = 0 To members.Items.Count - 1
                                                                Dim item As String = members.Items(i).ToString()
                                                                ' Items read as a code, then a colon, then more
                                                                ' text. Matching on "CUST02:" with the colon ticks
                                                                ' that code only and not one that merely begins with
                                                                ' it. Every other item is set unticked, so exactly
                                                                ' two members are saved.
                                                                members.SetItemChecked(i, item.StartsWith("CUST02:") OrElse item.StartsWith("BNK01:"))
                                                            Next
                                                            Press(f, "BtnSave")
                                                        End Sub)
                    grid._ToolBar.Items("BtnNew1").PerformClick()
                    Dim listed As List(Of String) = ShownIn(grid._GridView, "qCshCPGroup")
                    Assert.Contains(group, listed)

                    ' Focusing the new group's row decides which group the Edit button opens.
                    grid._GridView.FocusedRowHandle = listed.IndexOf(group)
                    WhenShown(Of FormCounterPartyGroup)(Sub(f)
                                                            ' The group key is locked when an existing group is
                                                            ' opened, so only its description and members can
                                                            ' change.
                                                            Assert.False(Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtGroup").Enabled)
                                                            Assert.Equal("Placement banks", Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtDescription").Text)
                                                            Dim members As CheckedListBox = Find(Of CheckedListBox)(f, "CmbCounterParty")
                                                            ' The code before the colon is taken from each
                                                            ' ticked item and the codes are sorted, so the check
                                                            ' does not depend on the list's order.
                                                            Assert.Equal({"BNK01", "CUST02"}, members.CheckedItems.Cast(Of Object).Select(Function(o) o.ToString().Split(":"c)(0)).OrderBy(Function(c) c).ToArray())
                                                        End Sub)
                    ' On this screen ToolStripButton3 is the button that opens the focused group
                    ' for editing.
                    grid._ToolBar.Items("ToolStripButton3").PerformClick()
                End Sub)
        ' The store keeps one row per group member, so the two ticked counterparties must give
        ' exactly the rows BNK01 and CUST02.
        Assert.Equal({"BNK01", "CUST02"}, StoreRows("FoCshCPGroupPdf", "qCshCPGroup = '" & group & "'").Select(Function(r) CStr(r("qCPCode"))).OrderBy(Function(c) c).ToArray())
        ' The seeded group CSHCPG01 must still have its single member row, so saving one group
        ' does not rewrite another group's members.
        Assert.Single(StoreRows("FoCshCPGroupPdf", "qCshCPGroup = 'CSHCPG01'"))
        Assert.Contains(Class_EN_US.Str_CPGroupChanged, Messages)
    End Sub
    ' PORTFOLIO > Setting > General Static Wizard (SDFGeneralService): the tracked table columns are
    ' listed with their Active tick; the button on a focused unticked row reads Active and ticks it in
    ' the store, and the list shows it ticked, the button then reading Inactive.
    <Fact>
    Public Sub GeneralStaticWizardActivatesTheFocusedColumn()
        SignIn()
        ' The wizard is a form opened as a dialog, not a tab, so the grid is found on the form
        ' itself.
        Dim frmTemp As New FormGeneralStaticWizard
        OpenDialog(frmTemp,
                   Sub()
                       Dim view As GridView = Find(Of DevExpress.XtraGrid.GridControl)(frmTemp, "gcGeneralStatic").MainView
                       Assert.Contains("TABLE01", ShownIn(view, "qTable"))
                       ' The row is located by its column name, PriceSource, which is seeded as
                       ' not active.
                       Dim row As Integer = ShownIn(view, "qColumn").IndexOf("PriceSource")
                       view.FocusedRowHandle = row
                       Dim btnEdit As Button = Find(Of Button)(frmTemp, "btnEdit")
                       ' The button's caption names the action for the focused row: an unticked
                       ' row shows Active.
                       Assert.Equal(Class_EN_US.Str_Active, btnEdit.Text)
                       Press(frmTemp, "btnEdit")
                       ' The position is looked up again because pressing the button may list the
                       ' columns anew.
                       row = ShownIn(view, "qColumn").IndexOf("PriceSource")
                       Assert.True(CBool(view.GetRowCellValue(row, "Active")))
                       ' Focus is moved away and then back so that a focus change happens again
                       ' and the caption is worked out from the row's new state. Setting the same
                       ' handle a second time would not be a change.
                       view.FocusedRowHandle = -1
                       view.FocusedRowHandle = row
                       Assert.Equal(Class_EN_US.Str_Inactive, btnEdit.Text)
                   End Sub)
        ' The store must now hold PriceSource as active while COLUMN01 stays inactive, so only the
        ' focused row was ticked.
        Assert.True(CBool(StoreRows("aaAAAGeneralStaticSdf", "qColumn = 'PriceSource'").Single()("Active")))
        Assert.False(CBool(StoreRows("aaAAAGeneralStaticSdf", "qColumn = 'COLUMN01'").Single()("Active")))
    End Sub

    ' PORTFOLIO > Setting > Bond Setting > Bond Rating (SDFBondService): New refuses a rating whose rank
    ' is not a number and one whose agency and rank exist, then saves a new one that the list shows;
    ' Edit opens it with its rating and saves the changed rating in place.
    <Fact>
    Public Sub BondRatingIsAddedThenChangedThroughItsForm()
        SignIn()
        Dim oUC As New UCBNDRatingAgencyList
        Dim agency As String = UniqueCode("AG")
        OpenTab(oUC, "BND Rating Agency",
                Sub()
                    Dim grid As GridUC = Find(Of GridUC)(oUC, "GridUC1")
                    Assert.Contains("MARC", ShownIn(grid._GridView, "Agency"))
                    WhenShown(Of FormBNDRatingAgency)(Sub(f)
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtAgency").Text = agency
                                                          ' A rank of "one" is not a number, so this first
                                                          ' save must be refused and the form must stay open.
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRank").Text = "one"
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRating").Text = "A1"
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRatingStd").Text = "A+"
                                                          Press(f, "BtnSave")
                                                          Assert.True(f.Visible)
                                                          ' RAM with rank 1 already exists, so this second
                                                          ' save is refused with the "already exist" message
                                                          ' checked at the end.
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtAgency").Text = "RAM"
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRank").Text = "1"
                                                          Press(f, "BtnSave")
                                                          Assert.True(f.Visible)
                                                          ' Only the agency changes back. The rank stays "1",
                                                          ' the rating "A1" and the standard rating "A+" from
                                                          ' the earlier attempts.
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtAgency").Text = agency
                                                          Press(f, "BtnSave")
                                                      End Sub)
                    grid._ToolBar.Items("BtnNew1").PerformClick()
                    Dim listed As List(Of String) = ShownIn(grid._GridView, "Agency")
                    Assert.Contains(agency, listed)
                    ' The Rating column is read at the same position as the new agency in the
                    ' Agency column.
                    Assert.Equal("A1", ShownIn(grid._GridView, "Rating")(listed.IndexOf(agency)))

                    grid._GridView.FocusedRowHandle = listed.IndexOf(agency)
                    WhenShown(Of FormBNDRatingAgency)(Sub(f)
                                                          ' The agency key is locked when an existing rating
                                                          ' is opened.
                                                          Assert.False(Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtAgency").Enabled)
                                                          Assert.Equal("A1", Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRating").Text)
                                                          Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRating").Text = "A2"
                                                          Press(f, "BtnSave")
                                                      End Sub)
                    grid._ToolBar.Items("ToolStripButton3").PerformClick()
                    listed = ShownIn(grid._GridView, "Agency")
                    Assert.Equal("A2", ShownIn(grid._GridView, "Rating")(listed.IndexOf(agency)))
                End Sub)
        ' Single proves the edit changed the added row in place. RatingStd still holds "A+" from
        ' the add, and no row keeps the old rating "A1".
        Dim saved As DataRow = StoreRows("aaBndRatingPdf", "Agency = '" & agency & "'").Single()
        Assert.Equal("A2", CStr(saved("Rating")))
        Assert.Equal("A+", CStr(saved("RatingStd")))
        Assert.Empty(StoreRows("aaBndRatingPdf", "Rating = 'A1'"))
        Assert.Contains("RAM rank 1 already exist in the system!", Messages)
    End Sub
    ' DERIVATIVE > Currency Hedge > Set Target Ratio (SDFDerService): Search without a fund is refused;
    ' a fund's hedge ratios are listed in percent; a minimum above the maximum is refused and nothing is
    ' saved; a valid change is stored as a fraction and listed again in percent.
    <Fact>
    Public Sub HedgeRatioOfAFundIsListedInPercentAndSavedAsAFraction()
        SignIn()
        Dim uc As New UcRDFWDCurHedge
        ' Rows shown after the final search are gathered here and checked only once the tab
        ' callback has finished.
        Dim listedAgain As New List(Of String)
        OpenTab(uc, "Currency Hedge",
                Sub()
                    ' The whole hedge-ratio conversation is registered before btnSetTargetRatio is
                    ' pressed, because that button opens the form.
                    WhenShown(Of FormFWDCurHedgeRatio)(
                        Sub(f)
                            Dim fund As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbFundCode")
                            Dim view As GridView = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcHedgeRatio").MainView
                            ' Search with no fund chosen must show the select-fund message and
                            ' list nothing.
                            Press(f, "BtnSearch")
                            Assert.Contains(Class_EN_US.Str_SelectFund, Messages)
                            fund.SetMyValue("FUND03")
                            Press(f, "BtnSearch")
                            Dim usd As Integer = ShownIn(view, "HedgeCurrency").IndexOf("USD")
                            ' The store holds fractions (0.5 and 0.9 for FUND03 USD), and the grid
                            ' shows them times 100, as 50 and 90.
                            Assert.Equal(50D, CDec(view.GetRowCellValue(usd, "MinHedgeRatio")))
                            Assert.Equal(90D, CDec(view.GetRowCellValue(usd, "MaxHedgeRatio")))
                            ' A minimum of 95 is above the maximum of 90, so the save is refused.
                            ' The next line confirms the stored minimum is still 0.5, even with a
                            ' Yes answer queued.
                            view.SetRowCellValue(usd, "MinHedgeRatio", 95D)
                            Answers.Enqueue(DialogResult.Yes)
                            Press(f, "BtnSave")
                            Assert.Equal(0.5D, CDec(StoreRows("aaDerCurHedgeRatioSdf", "qFundCode = 'FUND03' AND HedgeCurrency = 'USD'").Single()("MinHedgeRatio")))
                            ' A minimum of 65 is not above 90, so this save goes through and is
                            ' stored as 65 / 100 = 0.65.
                            view.SetRowCellValue(usd, "MinHedgeRatio", 65D)
                            Answers.Enqueue(DialogResult.Yes)
                            Press(f, "BtnSave")
                            ' The fund is chosen again and searched again so that the rows are
                            ' read back from the store, not left over from the edit.
                            fund.SetMyValue("FUND03")
                            Press(f, "BtnSearch")
                            ' Each row becomes text such as "USD 65-90". Format "0.##" drops
                            ' trailing zeros, so 65.00 becomes "65". The index i from Select is
                            ' used as the row handle.
                            listedAgain.AddRange(ShownIn(view, "HedgeCurrency").Select(Function(c, i) c & " " & CDec(view.GetRowCellValue(i, "MinHedgeRatio")).ToString("0.##") & "-" & CDec(view.GetRowCellValue(i, "MaxHedgeRatio")).ToString("0.##")))
                        End Sub)
                    Press(uc, "btnSetTargetRatio")
                End Sub)
        Assert.Contains("Min. Hedge Ratio cannot be more than Max. Hedge Ratio. Please check the ratios.", Messages)
        ' Sorting makes the check independent of row order. SGD keeps its 20-60, and USD shows the
        ' saved minimum with its unchanged maximum.
        Assert.Equal({"SGD 20-60", "USD 65-90"}, listedAgain.OrderBy(Function(s) s).ToArray())
        Dim saved As DataRow = StoreRows("aaDerCurHedgeRatioSdf", "qFundCode = 'FUND03' AND HedgeCurrency = 'USD'").Single()
        Assert.Equal(0.65D, CDec(saved("MinHedgeRatio")))
        Assert.Equal(0.9D, CDec(saved("MaxHedgeRatio")))
    End Sub
    ' PORTFOLIO > Setting > Equity Setting > Equity Broker (SDFEquityService): New with no broker is
    ' not saved; with one it adds the fund's broker for the exchange, which the list shows; a second New
    ' for the same broker, fund and exchange, overwrite confirmed, changes that row instead of adding one.
    <Fact>
    Public Sub EquityBrokerIsAddedThenOverwrittenForTheSameFundAndExchange()
        SignIn()
        Dim screen As New UCEQTBrokerList
        ' The unique brokerage code is the value used to find the row in the VetoValues column,
        ' and it also builds the account number "ACC-" plus the code.
        Dim veto As String = UniqueCode("V")
        Dim listed As New List(Of String)
        OpenTab(screen, "EQT Broker List",
                Sub()
                    Dim view As GridView = Find(Of DevExpress.XtraGrid.GridControl)(screen, "gcEQTBrokerList").MainView
                    Assert.Contains("BRK01", ShownIn(view, "qCPCode"))
                    ' Every call fills in the same fund, FUND03, and exchange, KLSE. Only the
                    ' broker and the brokerage code vary, so repeated saves target the same fund
                    ' and exchange.
                    Dim fill = Sub(f As FormEQTBroker, broker As String, vetoValue As String)
                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbBroker").SetMyValue(broker)
                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbFundCode").SetMyValue("FUND03")
                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbExchange").SetMyValue("KLSE")
                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbBrokerageCode").SetMyValue(vetoValue)
                                   Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtAccNo").Text = "ACC-" & vetoValue
                               End Sub
                    WhenShown(Of FormEQTBroker)(Sub(f)
                                                    ' An empty broker must not be saved, and the form
                                                    ' stays open for a second attempt.
                                                    fill(f, "", veto)
                                                    Press(f, "BtnSave")
                                                    Assert.True(f.Visible)
                                                    fill(f, "BNK01", veto)
                                                    ' A Yes is queued for the prompt this save raises.
                                                    Answers.Enqueue(DialogResult.Yes)
                                                    Press(f, "BtnSave")
                                                End Sub)
                    ' On this screen ToolStripButton1 is New, and it opens the broker form
                    ' registered just above.
                    screen.ToolStrip1.Items("ToolStripButton1").PerformClick()
                    ' The row is found by its unique brokerage code, because broker and fund codes
                    ' repeat across rows.
                    Dim row As Integer = ShownIn(view, "VetoValues").IndexOf(veto)
                    Assert.Equal("BNK01", CStr(view.GetRowCellValue(row, "qCPCode")))
                    Assert.Equal("FUND03", CStr(view.GetRowCellValue(row, "qFundCode")))

                    WhenShown(Of FormEQTBroker)(Sub(f)
                                                    ' Same broker, fund and exchange as before, with a
                                                    ' new brokerage code. The save meets an existing
                                                    ' row, and both prompts it raises, including the
                                                    ' overwrite question, are answered Yes.
                                                    fill(f, "BNK01", veto & "B")
                                                    Answers.Enqueue(DialogResult.Yes)
                                                    Answers.Enqueue(DialogResult.Yes)
                                                    Press(f, "BtnSave")
                                                End Sub)
                    screen.ToolStrip1.Items("ToolStripButton1").PerformClick()
                    listed.AddRange(ShownIn(view, "VetoValues"))
                End Sub)
        ' The new code is listed and the old one is gone, so the second save replaced the row
        ' instead of adding one.
        Assert.Contains(veto & "B", listed)
        Assert.DoesNotContain(veto, listed)
        ' Single proves exactly one row remains for BNK01, FUND03 and KLSE, and that row carries
        ' the second account number.
        Dim saved As DataRow = StoreRows("FoEqtBrokerPdf", "qCPCode = 'BNK01' AND qFundCode = 'FUND03' AND qExchgCode = 'KLSE'").Single()
        Assert.Equal("ACC-" & veto & "B", CStr(saved("AccNo")))
        Assert.Equal("admin", CStr(saved("KeyInBy")))
        Assert.Contains(Class_EN_US.Str_RecordFound_Overwrite, Messages)
    End Sub
    ' Equity Broker, apply to all funds of one company: BRK07 on KLSE is set for company FDR's funds; a
    ' fund of another company keeps the setting it had for BRK07 on KLSE.
    <Fact>
    Public Sub EquityBrokerForAllFundsOfOneCompanyKeepsTheOtherCompanysFundSetting()
        SignIn()
        Dim otherFund As String = UniqueCode("OF")
        Dim veto As String = UniqueCode("V")
        ' Insert takes the table name followed by column and value pairs. This fund belongs to
        ' OTHCO, so it lies outside the company chosen on the form.
        AppServer.Store.Insert("aaAAAFundSdf", "qFundCode", otherFund, "qCompanyID", "OTHCO", "FundName", "Other Company Fund", "Inactive", 0, "ShadowFlag", 0)
        ' This row gives the other company's fund an existing BRK07 KLSE setting whose account
        ' number, ACC-OTHER, must survive the save.
        AppServer.Store.Insert("FoEqtBrokerPdf", "qCPCode", "BRK07", "qFundCode", otherFund, "qExchgCode", "KLSE", "VetoValues", "V0", "AccNo", "ACC-OTHER", "KeyInBy", "admin", "KeyInDate", New Date(2026, 1, 2))
        ' The Finally block removes the seeded fund and the BRK07 KLSE rows even when an assertion
        ' fails, so other tests do not see them.
        Try
            Dim screen As New UCEQTBrokerList
            OpenTab(screen, "EQT Broker List",
                    Sub()
                        WhenShown(Of FormEQTBroker)(Sub(f)
                                                        ' With the all-funds box ticked, a company is chosen
                                                        ' instead of a single fund.
                                                        Find(Of DevExpress.XtraEditors.CheckEdit)(f, "ChkAllFund").Checked = True
                                                        Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCompanyID").SetMyValue("FDR")
                                                        Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbBroker").SetMyValue("BRK07")
                                                        Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbExchange").SetMyValue("KLSE")
                                                        Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbBrokerageCode").SetMyValue(veto)
                                                        Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtAccNo").Text = "ACC-" & veto
                                                        ' The single Yes is queued for the prompt the save
                                                        ' raises.
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        Press(f, "BtnSave")
                                                    End Sub)
                        screen.ToolStrip1.Items("ToolStripButton1").PerformClick()
                    End Sub)
            ' FUND01 is one of company FDR's funds, so it receives the new account number.
            Assert.Equal("ACC-" & veto, CStr(StoreRows("FoEqtBrokerPdf", "qCPCode = 'BRK07' AND qFundCode = 'FUND01' AND qExchgCode = 'KLSE'").Single()("AccNo")))
            Assert.Equal("ACC-OTHER", CStr(StoreRows("FoEqtBrokerPdf", "qCPCode = 'BRK07' AND qFundCode = '" & otherFund & "' AND qExchgCode = 'KLSE'").Single()("AccNo")))
        Finally
            AppServer.Store.Delete("aaAAAFundSdf", "qFundCode", otherFund)
            ' This removes every BRK07 KLSE row, both the seeded one and those the save wrote for
            ' FDR's funds.
            AppServer.Store.Delete("FoEqtBrokerPdf", "qCPCode", "BRK07", "qExchgCode", "KLSE")
        End Try
    End Sub
    ' PORTFOLIO > Setting > Holiday (SDFCommonService): with Public Holiday on, a click on a day asks for
    ' its description (refused empty) and stores the state's holiday; Load shows it marked with its
    ' description in that year and not in the next.
    <Fact>
    Public Sub PublicHolidayClickedOnTheCalendarIsStoredAndShownInItsYearOnly()
        SignIn()
        Dim oUC As New UCHoliday
        ' The year is read from NumYear after the first Load and is used afterwards to build the
        ' expected holiday date.
        Dim year As Integer = 0
        Dim marks As New List(Of Integer)
        Dim shownDesc As String = ""
        OpenTab(oUC, "Holiday",
                Sub()
                    ' Country is handled before state in this loop, so the state is chosen with
                    ' the country already set.
                    For Each pair As String() In {({"CmbCountryID", "MY"}), ({"CmbState", "SGR"})}
                        Dim combo As DevExpress.XtraEditors.LookUpEdit = Find(Of DevExpress.XtraEditors.LookUpEdit)(oUC, pair(0))
                        ' The editor's first Combo or Ellipsis button is clicked and its popup
                        ' closed before EditValue is set. First throws if the editor has neither
                        ' kind of button.
                        combo.PerformClick(combo.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo OrElse b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis))
                        combo.ClosePopup()
                        combo.EditValue = pair(1)
                    Next
                    Press(oUC, "BtnLoad")
                    Dim numYear As NumericUpDown = Find(Of NumericUpDown)(oUC, "NumYear")
                    year = CInt(numYear.Value)
                    ' The Public holiday toggle must be on before the click, so that clicking a
                    ' day asks for a holiday description.
                    CType(Find(Of Control)(oUC, "BtnPublic"), DevExpress.XtraEditors.CheckButton).Checked = True
                    WhenShown(Of FormHolidayInfo)(Sub(f)
                                                      ' OK with the description still empty is refused,
                                                      ' and the info form stays visible.
                                                      Press(f, "BtnOK")
                                                      Assert.True(f.Visible)
                                                      Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtDescription").Text = "Founders day"
                                                      Press(f, "BtnOK")
                                                  End Sub)
                    ' The control Pic_11_17 stands for 17 November of the loaded year, matching
                    ' the date checked against the store at the end.
                    Dim day As Control = Find(Of Control)(oUC, "Pic_11_17")
                    ' OnMouseClick is a protected method of Control, so it is called through
                    ' reflection with a single left click at point (5, 5). This raises the same
                    ' MouseClick a real click would.
                    GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(day, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                    Press(oUC, "BtnLoad")
                    Dim marked As DevExpress.XtraEditors.PictureEdit = Find(Of DevExpress.XtraEditors.PictureEdit)(oUC, "Pic_11_17")
                    ' Only the lowest bit of the Tag is kept as the mark. For example, a Tag of 3
                    ' gives 1 and a Tag of 2 gives 0.
                    marks.Add(CInt(marked.Tag) And 1)
                    ' The tooltip of a marked day carries the holiday's description.
                    shownDesc = marked.ToolTip
                    ' Loading the following year must show the same day unmarked, so the holiday
                    ' belongs to one year only.
                    numYear.Value = year + 1
                    Press(oUC, "BtnLoad")
                    marks.Add(CInt(Find(Of DevExpress.XtraEditors.PictureEdit)(oUC, "Pic_11_17").Tag) And 1)
                End Sub)
        Assert.Equal({1, 0}, marks.ToArray())
        Assert.Equal("Founders day", shownDesc)
        Dim saved As DataRow = StoreRows("aaAAAHolidaySdf", "HolidayDesc = 'Founders day'").Single()
        Assert.Equal("SGR", CStr(saved("qStateID")))
        Assert.Equal(New Date(year, 11, 17), CDate(saved("HolidayDate")))
    End Sub
    ' PORTFOLIO > Setting > Bank Account (SDFAccoutingService): New with the counterparty left empty is not
    ' saved; filled in, the account is added and listed; Edit opens it with its key fields locked and
    ' saves a changed name in place.
    <Fact>
    Public Sub BankAccountIsAddedThenRenamedThroughItsForm()
        SignIn()
        Dim uc As New UCBankAcc
        ' The account number is "8800" followed by five hex digits, nine characters in all.
        Dim accNo As String = UniqueCode("8800")
        Dim names As New List(Of String)
        OpenTab(uc, "Bank Accounts",
                Sub()
                    Dim grid As GridUC = Find(Of GridUC)(uc, "GridUC2")
                    Assert.Contains("BANKAC02", ShownIn(grid._GridView, "qBankAccNo"))
                    WhenShown(Of FormBankAccount2)(
                        Sub(f)
                            Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtBankAccNo").Text = accNo
                            Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtBankAccName").Text = "Fund three current"
                            Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtFundCode").Text = "FUND03"
                            For Each pair As String() In {({"cmbBankFlag", "1"}), ({"cmbPaymentEntity", "FUND03"}), ({"cmbBankGL", "11010"}), ({"cmbCurrencyCode", "MYR"})}
                                Find(Of FendarenControls.FendarenLookUpEdit)(f, pair(0)).SetMyValue(pair(1))
                            Next
                            ' These four text fields are all filled with "0" before saving.
                            For Each field As String In {"txtDedicatedBank", "txtDefaultedBankLoc", "txtDefaultedBankFor", "txtDefaultedBankDist"}
                                Find(Of DevExpress.XtraEditors.TextEdit)(f, field).Text = "0"
                            Next
                            ' The counterparty is still empty here, so OK is refused and the form
                            ' stays open.
                            Press(f, "BtnOK")
                            Assert.True(f.Visible)
                            Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbCPCode").SetMyValue("BNK01")
                            Press(f, "BtnOK")
                        End Sub)
                    grid._ToolBar.Items("BtnNew1").PerformClick()
                    Dim listed As List(Of String) = ShownIn(grid._GridView, "qBankAccNo")
                    ' The account name is collected once after the add and once after the edit,
                    ' and both are compared at the end.
                    names.Add(ShownIn(grid._GridView, "BankAccName")(listed.IndexOf(accNo)))

                    grid._GridView.FocusedRowHandle = listed.IndexOf(accNo)
                    WhenShown(Of FormBankAccount2)(
                        Sub(f)
                            ' On edit the account number is locked, and the counterparty chosen
                            ' during the add is shown again.
                            Assert.False(Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtBankAccNo").Enabled)
                            Assert.Equal("BNK01", Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbCPCode").Text)
                            Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtBankAccName").Text = "Fund three operating"
                            Press(f, "BtnOK")
                        End Sub)
                    ' As on the other GridUC screens, ToolStripButton3 opens the focused account
                    ' for editing.
                    grid._ToolBar.Items("ToolStripButton3").PerformClick()
                    listed = ShownIn(grid._GridView, "qBankAccNo")
                    names.Add(ShownIn(grid._GridView, "BankAccName")(listed.IndexOf(accNo)))
                End Sub)
        ' Two names in order show that the account was added under its first name and then renamed
        ' in place.
        Assert.Equal({"Fund three current", "Fund three operating"}, names.ToArray())
        Dim saved As DataRow = StoreRows("aaAAABankAccountSdf", "qBankAccNo = '" & accNo & "'").Single()
        Assert.Equal("MYR", CStr(saved("qCurrencyCode")))
        ' The flag was chosen from its lookup as the text "1", and the stored value is compared as
        ' text.
        Assert.Equal("1", CStr(saved("BankFlag")))
        Assert.Contains(Class_EN_US.Str_SuccessfullySaved, Messages)
    End Sub
    ' PORTFOLIO > Daily Cycle Processes > Start Of Day End Of Day (SDFSODEODService): the screen opens on
    ' the first cycle with the start-of-day scripts listed in their sequence; End of Day lists the
    ' end-of-day ones.
    <Fact>
    Public Sub StartOfDayScreenListsTheScriptsOfTheChosenProcessInSequence()
        SignIn()
        ' The screen takes "SODEOD" in its constructor, and its Name is set explicitly.
        Dim oUC As New UcRPSODEODScr("SODEOD") With {.Name = "UcRPSODEODScr"}
        Dim sod As New List(Of String)
        Dim eod As New List(Of String)
        OpenTab(oUC, "Start Of Day | End Of Day",
                Sub()
                    Dim view As GridView = oUC.GridSeq.MainView
                    sod.AddRange(ShownIn(view, "qScriptID"))
                    ' Changing the radio group's value alone switches the grid to the end-of-day
                    ' scripts. No button is pressed.
                    oUC.RadioGrpProcess.EditValue = "EOD"
                    eod.AddRange(ShownIn(view, "qScriptID"))
                End Sub)
        ' Only scripts starting with P12 are compared, since other scripts may also be listed.
        ' Their order, 01 before 02, shows the sequence is kept.
        Assert.Equal({"P12SOD01", "P12SOD02"}, sod.Where(Function(c) c.StartsWith("P12")).ToArray())
        Assert.Equal({"P12EOD01"}, eod.Where(Function(c) c.StartsWith("P12")).ToArray())
        ' The end-of-day script must not appear while start of day is chosen.
        Assert.DoesNotContain("P12EOD01", sod)
    End Sub
    ' PORTFOLIO > Setting > Administrative Tools > Notification Management (SDFSystemService): New with no
    ' role is not saved; a function and role are added and listed; the same pair again is refused as
    ' existing; deleting the new pair, confirmed, removes it alone.
    <Fact>
    Public Sub NotificationRoleIsAddedRefusedTwiceAndDeletedAlone()
        SignIn()
        Dim uc As New UcRoleNotificationList
        ' A unique function code keeps this pair apart from the seeded FUNCTI01.
        Dim functionId As String = UniqueCode("FN")
        Dim afterAdd As New List(Of String)
        Dim afterDelete As New List(Of String)
        OpenTab(uc, "Notification Management",
                Sub()
                    Dim grid As GridUC = Find(Of GridUC)(uc, "GridUC1")
                    Assert.Contains("FUNCTI01", ShownIn(grid._GridView, "qFunction"))
                    WhenShown(Of FormNotificationRole)(Sub(f)
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbFunction").SetMyValue(functionId)
                                                           ' With no role chosen the save is refused, and the
                                                           ' form stays open for the role to be added.
                                                           Press(f, "BtnSave")
                                                           Assert.True(f.Visible)
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbRole").SetMyValue("ADMIN")
                                                           Press(f, "BtnSave")
                                                       End Sub)
                    grid._ToolBar.Items("BtnNew1").PerformClick()
                    afterAdd.AddRange(ShownIn(grid._GridView, "qFunction"))
                    ' The same function and role a second time must be refused with the
                    ' record-exists message, leaving the form open.
                    WhenShown(Of FormNotificationRole)(Sub(f)
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbFunction").SetMyValue(functionId)
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbRole").SetMyValue("ADMIN")
                                                           Press(f, "BtnSave")
                                                           Assert.True(f.Visible)
                                                       End Sub)
                    grid._ToolBar.Items("BtnNew1").PerformClick()
                    ' The new pair is focused so that the delete applies to it, and the Yes answer
                    ' is queued for the deletion prompt.
                    grid._GridView.FocusedRowHandle = ShownIn(grid._GridView, "qFunction").IndexOf(functionId)
                    Answers.Enqueue(DialogResult.Yes)
                    ' On this screen ToolStripButton4 deletes the focused pair.
                    grid._ToolBar.Items("ToolStripButton4").PerformClick()
                    afterDelete.AddRange(ShownIn(grid._GridView, "qFunction"))
                End Sub)
        Assert.Contains(functionId, afterAdd)
        Assert.Contains(Class_EN_US.Str_RecordExist, Messages)
        Assert.DoesNotContain(functionId, afterDelete)
        ' The seeded FUNCTI01 must still be listed after the delete, so only the new pair was
        ' removed.
        Assert.Contains("FUNCTI01", afterDelete)
        ' No store row is left for the new function, so the delete reached the store and not just
        ' the grid.
        Assert.Empty(StoreRows("aaAAANotification_FunctionRolePdf", "qFunction = '" & functionId & "'"))
    End Sub
End Class
