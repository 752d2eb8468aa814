' These tests sign in, open a screen the way its caller opens it (as a dialog or as a tab), drive
' it through its grids, editors and buttons, and then check what a grid lists, which messages were
' shown and what the server store holds. A dialog that a button opens is handled by an action
' registered with WhenShown before that button is pressed, so the filling and saving happen during
' the press and the checks that follow see the result. The tests share the signed-in user, the
' tables of AppServer.Store, the Messages log and the Answers queue. Campaign code, amount and
' rate are new on each run, so a check that they appear cannot pass on an earlier run's value.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The screens that the ribbon and the screens create and that no file of the first commit defined or
' joined (../shared/inventory/unreached.txt, section F), each opened as its caller opens it.
Public Class JoinedScreensTests

    <Fact>
    Public Sub DiscretionaryBlotterListsOnlyTheDiscretionaryInstructions()
        SignIn()
        ' as BtnRPBDISBlotter_ItemClick
        Dim DisInstruction As New FormInstructionList
        ' The product type is set before the dialog opens, so the list is already filtered to
        ' discretionary instructions; the check expects exactly one, INSJ00001.
        DisInstruction.setProductType("DIS")
        Dim ids As List(Of String) = Nothing
        ' Reads the qInstructionID column out of the grid while the dialog is open, because the
        ' grid is no longer available once the dialog closes.
        OpenDialog(DisInstruction, Sub() ids = ListedIn(Find(Of GridControl)(DisInstruction, "Grid_Data"), "qInstructionID"))
        Assert.Equal({"INSJ00001"}, ids.ToArray())
    End Sub

    <Fact>
    Public Sub UserSessionManagementListsTheSignInsLatestFirst()
        SignIn()
        Dim frmTemp As New FormUserSessionManagement
        Dim times As List(Of Date) = Nothing
        ' Event_Time values come back from the grid as objects and are turned into dates, so they
        ' are ordered by time rather than as text.
        OpenDialog(frmTemp, Sub() times = ListedIn(Find(Of GridControl)(frmTemp, "Grid_Data"), "Event_Time").Select(Function(t) CDate(t)).ToList())
        ' Without this check, an empty list would pass the ordering check below.
        Assert.NotEmpty(times)
        ' OrderByDescending is stable, so the sorted copy equals the original only if each time is
        ' no later than the one before it; equal times are allowed.
        Assert.Equal(times.OrderByDescending(Function(t) t).ToList(), times)
    End Sub

    <Fact>
    Public Sub CampaignSettingSavesANewCampaignThatItsListShowsAndDeletesIt()
        SignIn()
        ' Produces "CJ" followed by the first six hex digits of a new GUID in upper case, an
        ' eight-character code such as CJ3F9A0B.
        Dim code As String = "CJ" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        Dim ucTemp As New UcRAGCampaignSDF
        ' Loaded and reloaded (best fitted), the list's columns fill its grid (to Mono's rounding of each share), no header cut.
        Dim fills As Action(Of GridControl) = Sub(g)
                                                  ' The grid control hosts a DataGridView that does
                                                  ' the drawing, and its columns are the ones measured
                                                  ' here.
                                                  Dim rows As DataGridView = g.Controls.OfType(Of DataGridView)().First()
                                                  Dim columns = rows.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
                                                  ' The width the columns can fill is the client width
                                                  ' minus the row header, when one is shown; for
                                                  ' example, 600 − 41 = 559.
                                                  Dim room As Integer = rows.ClientSize.Width - If(rows.RowHeadersVisible, rows.RowHeadersWidth, 0)
                                                  ' Each column may lose up to one pixel to rounding.
                                                  ' With five visible columns and 559 px of room, the
                                                  ' widths must add up to between 554 and 559.
                                                  Assert.InRange(columns.Sum(Function(c) c.Width), room - columns.Count, room)
                                                  ' A column narrower than its header text's content
                                                  ' bounds would cut off the header, and the failure
                                                  ' message names the column and its width.
                                                  Assert.All(columns, Sub(c) Assert.True(c.Width >= c.HeaderCell.ContentBounds.Width, c.HeaderText & " is " & c.Width & " px wide"))
                                              End Sub
        OpenTab(ucTemp, "Campaign Setting", Sub()
                                                Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                                ' CAMPAI01 is already present before anything is
                                                ' added, which shows that the list loaded on open.
                                                Assert.Contains("CAMPAI01", ListedIn(grid, "qCampaignCode"))
                                                ' Checked once after the first load; it is checked
                                                ' again after the reload that follows a save.
                                                fills(grid)
                                                WhenShown(Of FormRAGCampaignSDF)(Sub(dialog)
                                                                                     Find(Of TextEdit)(dialog, "cmbCampaignCode").Text = code
                                                                                     Find(Of TextEdit)(dialog, "cmbDescription").Text = "Year end campaign"
                                                                                     Find(Of DateEdit)(dialog, "dtpStartDate").EditValue = #2030-01-01#
                                                                                     Find(Of DateEdit)(dialog, "dtpEndDate").EditValue = #2030-01-31#
                                                                                     Find(Of LookUpEdit)(dialog, "CmbAgentCom").EditValue = "AGENTC01"
                                                                                     Find(Of LookUpEdit)(dialog, "cmbCommCalcBasis").EditValue = "GROSS"
                                                                                     Find(Of TextEdit)(dialog, "cmbUpfrontAdjRate").Text = "0.01"
                                                                                     Find(Of TextEdit)(dialog, "cmbCommAdjRate").Text = "0.02"
                                                                                     ' Saving happens inside the handler, so the dialog
                                                                                     ' closes within the BtnNew press below.
                                                                                     Press(dialog, "btnSave")
                                                                                 End Sub)
                                                Press(ucTemp, "BtnNew")
                                                ' The new code appearing after BtnNew returns shows
                                                ' that the list was reloaded from the store after
                                                ' the save.
                                                Assert.Contains(code, ListedIn(grid, "qCampaignCode"))
                                                fills(grid)
                                                Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                ' The code's position in the listed column is used
                                                ' as the row handle, which selects the row that
                                                ' holds the new campaign.
                                                view.FocusedRowHandle = ListedIn(grid, "qCampaignCode").IndexOf(code)
                                                ' Queued before the press so that the question asked
                                                ' during the delete gets a Yes.
                                                Answers.Enqueue(DialogResult.Yes)
                                                Press(ucTemp, "BtnDelete")
                                                Assert.DoesNotContain(code, ListedIn(grid, "qCampaignCode"))
                                            End Sub)
        ' Checked after the tab has closed, against every message shown while the steps above ran.
        Assert.Contains("Done!", Messages)
    End Sub

    <Fact>
    Public Sub ExpensesSdfSearchesAFundAndSavesTheFocusedExpensesNewAmount()
        SignIn()
        Dim uc As New UcRProExpenseSDF
        ' Random.Next(20000, 90000) gives a whole amount from 20000 to 89999, so the saved value
        ' is very likely different from the one already stored.
        Dim amount As String = CStr(New Random().Next(20000, 90000))
        OpenTab(uc, "Expenses SDF", Sub()
                                        Dim grid As GridControl = Find(Of GridControl)(uc, "Grid_Data")
                                        Find(Of TextEdit)(uc, "TxtSearch").Text = "FUND01"
                                        Press(uc, "BtnSearch")
                                        ' Distinct collapses the rows to their fund codes, so the
                                        ' search must leave only FUND01 rows, however many there
                                        ' are.
                                        Assert.Equal({"FUND01"}, ListedIn(grid, "qFundCode").Distinct().ToArray())
                                        ' The row handle comes from PROEXP01's position in the
                                        ' listed codes, so BtnEdit opens that expense.
                                        CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(grid, "qProExpensesCode").IndexOf("PROEXP01")
                                        WhenShown(Of FormRProExpenses)(Sub(dialog)
                                                                           ' The edit dialog must open with the focused row's
                                                                           ' fund, which shows that it loaded the selected
                                                                           ' record.
                                                                           Assert.Equal("FUND01", Find(Of TextEdit)(dialog, "TxtFundCode").Text)
                                                                           Find(Of TextEdit)(dialog, "TxtPaymentAmount").Text = amount
                                                                           Press(dialog, "BtnSave")
                                                                       End Sub)
                                        Press(uc, "BtnEdit")
                                        Dim amounts = ListedIn(grid, "PaymentAmount")
                                        ' Both sides are compared as Decimal, so "45000" and a
                                        ' grid value such as 45000.00 count as equal. The row is
                                        ' found again by its code because the reload may change
                                        ' its position.
                                        Assert.Equal(CDec(amount), CDec(amounts(ListedIn(grid, "qProExpensesCode").IndexOf("PROEXP01"))))
                                    End Sub)
    End Sub

    <Fact>
    Public Sub UtfTrailerCommissionEditSavesTheRateOfTheFocusedCategoryOnly()
        SignIn()
        ' Next(60, 99) gives 60 to 98, so the rate is 0.60 to 0.98. That is never 0.5 or 0.25, the
        ' two rates checked here.
        Dim rate As Decimal = New Random().Next(60, 99) / 100D
        Dim ucTemp As New UcRAGUTFTrailerCommSdf
        OpenTab(ucTemp, "UTF Trailer Comm. Setting", Sub()
                                                         Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                                         CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(grid, "qUTFComCategory").IndexOf("UTFC01")
                                                         WhenShown(Of FormRAGUTFTrailerCommSDF)(Sub(dialog)
                                                                                                    ' The dialog has to show UTFC01's stored rate of
                                                                                                    ' 0.5, which shows that it opened on the focused
                                                                                                    ' category.
                                                                                                    Assert.Equal(0.5D, CDec(Find(Of TextEdit)(dialog, "TxtTrailerRate").EditValue))
                                                                                                    Find(Of TextEdit)(dialog, "TxtTrailerRate").EditValue = rate
                                                                                                    Press(dialog, "btnSave")
                                                                                                End Sub)
                                                         ucTemp.BtnEdit.PerformClick()
                                                         Dim rates = ListedIn(grid, "TrailerRate")
                                                         Assert.Equal(rate, CDec(rates(ListedIn(grid, "qUTFComCategory").IndexOf("UTFC01"))))
                                                         ' UTFC02 keeping 0.25 shows that the save wrote only
                                                         ' the focused category's row.
                                                         Assert.Equal(0.25D, CDec(rates(ListedIn(grid, "qUTFComCategory").IndexOf("UTFC02"))))
                                                     End Sub)
    End Sub

    <Fact>
    Public Sub FundCustodianTaggingNewRefusesATaggedPairThenAddsANewOne()
        SignIn()
        Dim screen As New UCFundCustodianTagging
        OpenTab(screen, "Fund Custodian Tagging Wizard", Sub()
                                                             ' EQT goes first and DER second: the FUND01/EQT pair
                                                             ' is expected to be refused as already tagged, and
                                                             ' FUND01/DER to be added.
                                                             For Each product As String In {"EQT", "DER"}
                                                                 WhenShown(Of FormFundCustodianTaggingSDF)(Sub(dialog)
                                                                                                               Find(Of LookUpEdit)(dialog, "CmbFundCode").EditValue = "FUND01"
                                                                                                               Find(Of LookUpEdit)(dialog, "CmbProductType").EditValue = product
                                                                                                               Find(Of LookUpEdit)(dialog, "CmbLocCustNum").EditValue = "LC-" & product
                                                                                                               Find(Of LookUpEdit)(dialog, "CmbForCustNum").EditValue = "FC-" & product
                                                                                                               ' A Yes is queued for each save, so a question asked
                                                                                                               ' during that save is answered.
                                                                                                               Answers.Enqueue(DialogResult.Yes)
                                                                                                               Press(dialog, "btnSave")
                                                                                                           End Sub)
                                                                 screen.GridUC1.BtnNew1.PerformClick()
                                                             Next
                                                             Dim grid = screen.GridUC1._GridView
                                                             ' Each grid row becomes a "fund/product/local
                                                             ' custodian" key, for example FUND01/DER/LC-DER, so
                                                             ' a whole pair can be looked up with one Contains.
                                                             Dim tagged = Enumerable.Range(0, grid.RowCount).Select(Function(i) Convert.ToString(grid.GetRowCellValue(i, "qFundCode")) & "/" & Convert.ToString(grid.GetRowCellValue(i, "qProductType")) & "/" & Convert.ToString(grid.GetRowCellValue(i, "LocCustodianNo"))).ToList()
                                                             Assert.Contains("FUND01/DER/LC-DER", tagged)
                                                             ' No row with LC-EQT shows that the refused EQT
                                                             ' attempt stored nothing.
                                                             Assert.DoesNotContain("FUND01/EQT/LC-EQT", tagged)
                                                         End Sub)
        Assert.Contains("Fund Custodian Tagging Already Exist in the System.", Messages)
        Assert.Contains("New Fund Custodian Tagging Added.", Messages)
    End Sub

    <Fact>
    Public Sub IndexBasketDefinitionSavesAnEditedInceptionDate()
        SignIn()
        Dim UCRPSpIndexGen As UcRPSpecialIndex = New UcRPSpecialIndex
        Dim listed As List(Of String) = Nothing
        OpenTab(UCRPSpIndexGen, "Special Index Generation", Sub()
                                                                WhenShown(Of FormIndexBasketDef)(Sub(dialog)
                                                                                                     Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                                     ' Captured inside the dialog before the edit, while
                                                                                                     ' its grid is still open; the INDEXB01 check uses it
                                                                                                     ' after the tab closes.
                                                                                                     listed = ListedIn(grid, "qIndexBenchmark")
                                                                                                     Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                                                                     ' The cell is set through the view at INDEXB02's
                                                                                                     ' listed position, the same way a user's edit in the
                                                                                                     ' grid would be.
                                                                                                     view.SetRowCellValue(listed.IndexOf("INDEXB02"), "InceptionDate", #2026-07-01#)
                                                                                                     Press(dialog, "BtnSave")
                                                                                                 End Sub)
                                                                Press(UCRPSpIndexGen, "btnIndexBasket")
                                                            End Sub)
        Assert.Contains("INDEXB01", listed)
        ' Single fails if there is no INDEXB02 row in the store or more than one.
        Dim saved = AppServer.Store.Table("BoAAASpecialIndexSdf").Select("qIndexBenchmark = 'INDEXB02'").Single()
        Assert.Equal(#2026-07-01#, CDate(saved("InceptionDate")))
    End Sub

    <Fact>
    Public Sub InterSwitchListsEachModesTransactionsAndTurnsAwayASwitchInShortOf100Percent()
        SignIn()
        Dim UcInterSwitch As New UcUTFInterSwitch
        Dim switchOut As List(Of String) = Nothing
        Dim switchIn As List(Of String) = Nothing
        ' The row count of dtData before the screen opens is the baseline for checking that
        ' nothing was sent.
        Dim sentBefore As Integer = AppServer.Store.Table("dtData").Rows.Count
        OpenTab(UcInterSwitch, "UTF Inter-Switch Screen", Sub()
                                                              Dim grid As GridControl = Find(Of GridControl)(UcInterSwitch, "gcData")
                                                              Dim mode As RadioGroup = Find(Of RadioGroup)(UcInterSwitch, "rgMode")
                                                              ' Index 0 is the switch-out mode; its grid must list
                                                              ' only UTFTRNJ01.
                                                              mode.SelectedIndex = 0
                                                              switchOut = ListedIn(grid, "qUTFTrnID")
                                                              mode.SelectedIndex = 1
                                                              ' In mode 1 the grid lists switch-in percentages,
                                                              ' here 60 and 30, which total 90.
                                                              switchIn = ListedIn(grid, "Switch")
                                                              ' With a total of 90 rather than 100, the update
                                                              ' must be refused with the percentage message and no
                                                              ' row added to dtData.
                                                              Press(UcInterSwitch, "btnUpdate")
                                                          End Sub)
        Assert.Equal({"UTFTRNJ01"}, switchOut.ToArray())
        Assert.Equal({60D, 30D}, switchIn.Select(Function(v) CDec(v)).ToArray())
        Assert.Contains("Total Inter-Switch In percentage must be 100%.", Messages)
        ' the switch turned away is not sent to the server
        Assert.Equal(sentBefore, AppServer.Store.Table("dtData").Rows.Count)
    End Sub
End Class
