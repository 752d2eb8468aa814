' Drives the loan, property, private-banking, derivative and bond screens as a user would: each
' fact signs in, opens a screen as a tab or dialog, fills its controls and presses its buttons,
' then checks the grid listed, the rows in the shared AppServer.Store tables and the messages
' shown. A form that a click opens is driven by a WhenShown handler registered before that click,
' and confirmations take their answers from the Answers queue, filled before the action that asks.
' Values read inside a screen body are kept in outer variables and asserted after it returns.
' Tests that hook a store table or add rows to it undo that in Finally, because later tests share
' the store.
Imports DevExpress.XtraEditors
Imports ObreRo

' The screens the ribbon handlers of FormOnePortfolioMain.LoanPropertyAndBankingItems.vb open, each created as its handler creates it.
Public Class ScreensOfLoansPropertiesAndTradingLossTests

    ''' <summary>
    ''' Returns one string per row of the DataTable bound to the grid, in table order, which is the
    ''' order the FocusedRowHandle lookups below depend on. Convert.ToString turns a DBNull cell
    ''' into an empty string instead of throwing. CType to DataTable throws if the grid is bound to
    ''' any other kind of source.
    ''' </summary>
    Private Shared Function Listed(ByVal grid As GridUC, ByVal column As String) As List(Of String)
        Return CType(grid._Grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(column))).ToList()
    End Function

    ''' <summary>A day from the one given on, with no stored row of those rows within four days of it.</summary>
    Private Shared Function FreeDay(ByVal table As String, ByVal rows As String, ByVal dateColumn As String, ByVal from As Date) As Date
        ' Each stored date is cut to midnight with .Date, so a time of day on a stored row cannot
        ' stretch or shrink its distance from the day tried. The filter string is a
        ' DataTable.Select expression, such as "qBenchmarkCode = 'QBENCH01'".
        Dim taken As List(Of Date) = AppServer.Store.Table(table).Select(rows).Select(Function(r) CDate(r(dateColumn)).Date).ToList()
        Dim day As Date = from
        ' Stepping by five days against a four-day window means each step leaves the rejected day
        ' behind. Worked case: from day D with a stored row at D+3, D is 3 days off and D+5 is 2
        ' days off, but D+10 is 7 days off and is returned. The loop ends at the first gap.
        ' Callers then search from one day before to three days after the result and find no
        ' stored rows there.
        While taken.Any(Function(d) Math.Abs((d - day).TotalDays) <= 4)
            day = day.AddDays(5)
        End While
        Return day
    End Function

    ' Loan > Setting > Borrower: the borrower list; New opens the borrower form, a borrower with no
    ' code is not saved, a filled one is saved and listed again.
    <Fact>
    Public Sub BorrowerIsAddedAndListed()
        SignIn()
        ' The HHmmssfff stamp is the time of day down to the millisecond. It gives each run its
        ' own borrower code, so the Contains assert finds the row this run saved and not one left
        ' in the store by an earlier run.
        Dim code As String = "BR" & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRLBorrowerSdf
        Dim stillOpenWithoutCode As Boolean = False
        OpenTab(uc, "Borrower", Sub()
                                    ' This checks the stored borrower before New is pressed, which
                                    ' shows that the tab listed the store's borrowers when it
                                    ' opened and not only after a save.
                                    Assert.Contains("BORROW01", Listed(uc.GridUC1, "qBorrowerCode"))
                                    ' The handler is registered here, before the toolbar's New
                                    ' click below opens the borrower form. It runs once the form
                                    ' is shown, and its two saves both happen before that click
                                    ' returns.
                                    WhenShown(Of FormRLBorrowerSdf)(Sub(f)
                                                                        f.txtBorrowerName.Text = "Test Borrower"
                                                                        f.txtAddress.Text = "1 Jalan Test"
                                                                        f.txtContactPerson.Text = "Ali"
                                                                        f.txtContactNo.Text = "0312345678"
                                                                        f.txtRating.Text = "AA"
                                                                        f.calcPaidUpcCapital.EditValue = 1000000D
                                                                        f.btnSave.PerformClick()
                                                                        ' The form is still visible right after a save
                                                                        ' without a code, which is the sign that the save
                                                                        ' was refused and the form kept open. Because
                                                                        ' Messages holds a single entry at the end, this
                                                                        ' refusal showed no message.
                                                                        stillOpenWithoutCode = f.Visible
                                                                        f.txtBorrowerCode.Text = code
                                                                        ' This is the second save, with the code now filled
                                                                        ' in. It is the one expected to store the borrower
                                                                        ' and to raise the one record-saved message asserted
                                                                        ' after the tab closes.
                                                                        f.btnSave.PerformClick()
                                                                    End Sub)
                                    uc.GridUC1._ToolBar.Items("BtnNew1").PerformClick()
                                    ' The list is read again after the form closes, so the new
                                    ' code appears only if the screen relisted the grid from the
                                    ' store after the save.
                                    Assert.Contains(code, Listed(uc.GridUC1, "qBorrowerCode"))
                                End Sub)
        Assert.True(stillOpenWithoutCode)
        Assert.Equal(MainMdl.MYLanguage.Str_RecordSaved, Assert.Single(Messages))
    End Sub

    ' Loan > Setting > Security Agent: Edit on a focused agent opens its form loaded with that agent;
    ' a new name is saved and listed again.
    <Fact>
    Public Sub SecurityAgentIsEditedAndListed()
        SignIn()
        Dim name As String = "Agent " & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRLSecAgentSdf
        Dim loadedCode As String = Nothing
        OpenTab(uc, "Security Agent", Sub()
                                          ' The row handle is taken from the DataTable index of
                                          ' SECAGE22. This matches the grid row only while the
                                          ' grid shows the table's rows unsorted and unfiltered.
                                          ' The Edit click below opens the form on whichever row
                                          ' is focused.
                                          uc.GridUC1._GridView.FocusedRowHandle = Listed(uc.GridUC1, "qSecAgentCode").IndexOf("SECAGE22")
                                          WhenShown(Of FormRLSecAgentSdf)(Sub(f)
                                                                              ' The code shown is recorded before anything is
                                                                              ' typed. The assert after the tab closes then proves
                                                                              ' the form was loaded from the focused agent and not
                                                                              ' opened blank.
                                                                              loadedCode = f.txtSecAgentCode.Text
                                                                              f.txtSecAgentName.Text = name
                                                                              f.btnSave.PerformClick()
                                                                          End Sub)
                                          ' This toolbar item is the one the handler above waits
                                          ' for: it opens the agent form on the focused row.
                                          uc.GridUC1._ToolBar.Items("ToolStripButton3").PerformClick()
                                          Dim names = Listed(uc.GridUC1, "SecAgentName")
                                          ' The agent is located again by its code in the relisted
                                          ' grid, not by the earlier index, so a relist that
                                          ' returns rows in another order still checks the right
                                          ' name.
                                          Assert.Equal(name, names(Listed(uc.GridUC1, "qSecAgentCode").IndexOf("SECAGE22")))
                                      End Sub)
        Assert.Equal("SECAGE22", loadedCode)
        Assert.Equal(MainMdl.MYLanguage.Str_RecordSaved, Assert.Single(Messages))
    End Sub

    ' Loan > Setting > Security Agent: a new agent whose first save the server refuses is saved once,
    ' under the code corrected before the second save.
    <Fact>
    Public Sub NewSecurityAgentRefusedOnceIsSavedOnlyUnderItsCorrectedCode()
        SignIn()
        Dim stamp As String = DateTime.Now.ToString("HHmmssfff")
        Dim agents As DataTable = AppServer.Store.Table("BoLonSecAgentSdf")
        Dim refused As Boolean = False
        ' Throwing from RowChanging aborts the row's Add inside the store, which stands for the
        ' server refusing the first save. The refused flag lets only the first Add fail, so the
        ' second save with the corrected code goes through.
        Dim refuseOnce As DataRowChangeEventHandler = Sub(s, e)
                                                          If e.Action = DataRowAction.Add AndAlso Not refused Then
                                                              refused = True
                                                              Throw New InvalidOperationException("Agent code refused")
                                                          End If
                                                      End Sub
        Dim frm As New FormRLSecAgentSdf
        ' The handler is attached to the shared store table only for this dialog and is removed in
        ' Finally, so a failed assert cannot leave it refusing adds in the tests that follow.
        AddHandler agents.RowChanging, refuseOnce
        Try
            OpenDialog(frm, Sub()
                                frm.txtSecAgentCode.Text = "SA" & stamp
                                frm.txtSecAgentName.Text = "Agent " & stamp
                                frm.txtAddress.Text = "1 Jalan Test"
                                frm.txtContactPerson.Text = "Ali"
                                frm.txtContactNo.Text = "0312345678"
                                ' The first save, under the SA code, hits the one-time refusal.
                                ' The code is then changed to SB and saved again from the same
                                ' open form.
                                frm.btnSave.PerformClick()
                                frm.txtSecAgentCode.Text = "SB" & stamp
                                frm.btnSave.PerformClick()
                            End Sub)
        Finally
            RemoveHandler agents.RowChanging, refuseOnce
        End Try
        Assert.True(refused)
        ' Nothing may remain under the refused SA code, and exactly one row must exist under SB.
        ' Together these show that the refused attempt left no partial row and that the retry did
        ' not save twice.
        Assert.Empty(agents.Select("qSecAgentCode = 'SA" & stamp & "'"))
        Assert.Single(agents.Select("qSecAgentCode = 'SB" & stamp & "'"))
        ' Last is used rather than Single because the refused save may add its own message before
        ' the record-saved one.
        Assert.Equal(MainMdl.MYLanguage.Str_RecordSaved, Messages.Last())
    End Sub

    ' Derivative > Currency Forward > Currency Hedge: a fund's hedge positions are listed with the
    ' order amount opposite to the hedge needed, rounded down as chosen; Select ticks them all; all
    ' funds list every fund's positions.
    <Fact>
    Public Sub CurrencyHedgeListsRoundedOrdersAndTicksAll()
        SignIn()
        Dim uc As New UcRDFWDCurHedge
        Dim allFunds As DataTable = Nothing
        OpenTab(uc, "Currency Hedge", Sub()
                                          ' The rounding choice is set before Refresh because the
                                          ' listed order amounts come from the list that Refresh
                                          ' builds. The asserted amounts depend on this choice.
                                          uc.cmbRoundOption.SelectedIndex = 1
                                          uc.cmbFundCode.PerformClick(uc.cmbFundCode.Properties.Buttons(0))
                                          ' FUND04 is set as the edit value directly after the
                                          ' button click, so the refresh below lists that fund
                                          ' alone.
                                          uc.cmbFundCode.EditValue = "FUND04"
                                          uc.btnRefresh.PerformClick()
                                          ' These are the DataTable's own DataRow objects, not
                                          ' copies. When chkAll is ticked later, the same rows
                                          ' change and Assert.All sees the ticks without reading
                                          ' the grid again.
                                          Dim rows = CType(uc.gcCurHedge.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                          Dim sample As DataRow = rows.Single(Function(r) Convert.ToString(r("HedgeCurrency")) = "USD")
                                          ' The two samples fall on either side of their hedge:
                                          ' the USD order is negative and the SGD order positive.
                                          ' Each is picked by currency with Single, which also
                                          ' asserts that the fund has only one position in that
                                          ' currency.
                                          Assert.Equal(-12300D, CDec(sample("OrderAmt")))
                                          Assert.Equal(0.9D, CDec(sample("TargetHedgeRatio")))
                                          Dim over As DataRow = rows.Single(Function(r) Convert.ToString(r("HedgeCurrency")) = "SGD")
                                          Assert.Equal(5100D, CDec(over("OrderAmt")))
                                          ' The Select column must be typed Boolean, because the
                                          ' CBool read in Assert.All and the tick-all behaviour
                                          ' both work on that column.
                                          Assert.Equal(GetType(Boolean), CType(uc.gcCurHedge.DataSource, DataTable).Columns("Select").DataType)
                                          uc.chkAll.Checked = True
                                          Assert.All(rows, Sub(r) Assert.True(CBool(r("Select"))))
                                          ' "%%" is the value that makes Refresh list every fund.
                                          ' The distinct fund codes asserted after the tab closes
                                          ' prove that all four funds are then present.
                                          uc.cmbFundCode.EditValue = "%%"
                                          uc.btnRefresh.PerformClick()
                                          allFunds = CType(uc.gcCurHedge.DataSource, DataTable)
                                      End Sub)
        Assert.Empty(Messages)
        ' The fund codes are deduplicated and sorted before comparing, so neither the number of
        ' positions per fund nor their listed order affects the assert.
        Assert.Equal({"FUND01", "FUND02", "FUND03", "FUND04"}, allFunds.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qFundCode"))).Distinct().OrderBy(Function(c) c).ToArray())
        Assert.Equal(-40000D, CDec(allFunds.Select("qFundCode = 'FUND01'")(0)("OrderAmt")))
    End Sub
    ' Portfolio > Benchmark Rate: a search with no benchmark code is stopped by the screen's check; a
    ' range with no rates gives a new row for its first day, which is saved with the rate typed in
    ' and listed by the next search.
    <Fact>
    Public Sub BenchmarkRateIsAddedAndListedAgain()
        SignIn()
        ' FreeDay starts from a far-off day and returns one with no QBENCH01 rate within four
        ' days. Both searches below, three days forward and one day either side, therefore start
        ' from an empty range.
        Dim day As Date = FreeDay("aaAAARateBenchmarkSdf", "qBenchmarkCode = 'QBENCH01'", "qDate", New Date(2031, 1, 1))
        Dim frmbenchmarkRate = New FormBenchmarkRate
        Dim listedAgain As DataTable = Nothing
        OpenDialog(frmbenchmarkRate, Sub()
                                         ' A search with no benchmark code must leave the grid
                                         ' unbound (DataSource Nothing). This is how the test sees
                                         ' that the screen's check stopped the search.
                                         frmbenchmarkRate.BtnSearch.PerformClick()
                                         Assert.Null(frmbenchmarkRate.gcRate.DataSource)
                                         frmbenchmarkRate.CmbBenchmarkCode.EditValue = "QBENCH01"
                                         frmbenchmarkRate.dtpStartDate.DateTime = day
                                         frmbenchmarkRate.dtpEndDate.DateTime = day.AddDays(3)
                                         frmbenchmarkRate.BtnSearch.PerformClick()
                                         ' The search over an empty range gives rows to be filled
                                         ' in, and row 0 is the first day of the range. Only that
                                         ' row gets a rate, and it is the only one expected back
                                         ' later.
                                         frmbenchmarkRate.gcRateView.SetRowCellValue(0, "Rate", 3.125D)
                                         ' The answer is queued before Save, because Save asks for
                                         ' confirmation while the click is running.
                                         Answers.Enqueue(DialogResult.Yes)
                                         frmbenchmarkRate.BtnSave.PerformClick()
                                         ' Save leaves the grid unbound. The code and dates are
                                         ' set again before the next search rather than relying on
                                         ' anything Save leaves in those boxes.
                                         Assert.Null(frmbenchmarkRate.gcRate.DataSource)
                                         frmbenchmarkRate.CmbBenchmarkCode.EditValue = "QBENCH01"
                                         frmbenchmarkRate.dtpStartDate.DateTime = day.AddDays(-1)
                                         frmbenchmarkRate.dtpEndDate.DateTime = day.AddDays(1)
                                         frmbenchmarkRate.BtnSearch.PerformClick()
                                         listedAgain = CType(frmbenchmarkRate.gcRate.DataSource, DataTable)
                                     End Sub)
        ' The second range covers the saved day and one day either side. Since FreeDay kept four
        ' days clear, a single row means only the saved day was stored and the other generated
        ' days were not.
        Dim row As DataRow = Assert.Single(listedAgain.Rows.Cast(Of DataRow)())
        Assert.Equal(day, CDate(row("qDate")))
        Assert.Equal(3.125D, CDec(row("Rate")))
        ' Exactly three messages are expected: the refused search, the save's question and the
        ' save's result. Any extra warning from the relist would fail this count.
        Assert.Equal(3, Messages.Count)
    End Sub

    ' Portfolio > Benchmark Rate: a stored rate listed by a search whose start date carries a time of day
    ' is kept when the list is saved again, not taken for a rate outside the range and deleted.
    <Fact>
    Public Sub BenchmarkRateListedFromATimedStartIsKeptBySave()
        SignIn()
        Dim day As Date = FreeDay("aaAAARateBenchmarkSdf", "qBenchmarkCode = 'QBENCH01'", "qDate", New Date(2032, 1, 1))
        Dim frm As New FormBenchmarkRate
        OpenDialog(frm, Sub()
                            frm.CmbBenchmarkCode.EditValue = "QBENCH01"
                            ' A one-day range on a clear day gives one new row, which is stored
                            ' with rate 2.5 before the timed search.
                            frm.dtpStartDate.DateTime = day
                            frm.dtpEndDate.DateTime = day
                            frm.BtnSearch.PerformClick()
                            frm.gcRateView.SetRowCellValue(0, "Rate", 2.5D)
                            Answers.Enqueue(DialogResult.Yes)
                            frm.BtnSave.PerformClick()
                            frm.CmbBenchmarkCode.EditValue = "QBENCH01"
                            ' The start is 9:30 on the stored day, while the stored rate sits at
                            ' midnight. If full date-times were compared, the stored row would
                            ' fall before the start, be treated as outside the range and be
                            ' deleted by the save that follows.
                            frm.dtpStartDate.DateTime = day.AddHours(9.5)
                            frm.dtpEndDate.DateTime = day.AddDays(2)
                            frm.BtnSearch.PerformClick()
                            ' Two answers are queued because this save asks twice. Both are Yes so
                            ' the save goes ahead; a third question would find the queue empty.
                            Answers.Enqueue(DialogResult.Yes)
                            Answers.Enqueue(DialogResult.Yes)
                            frm.BtnSave.PerformClick()
                        End Sub)
        ' Single on the rows of that day proves the rate was neither deleted nor stored a second
        ' time, and the value shows it was not overwritten.
        Dim stored As DataRow = Assert.Single(AppServer.Store.Table("aaAAARateBenchmarkSdf").Select("qBenchmarkCode = 'QBENCH01'").Where(Function(r) CDate(r("qDate")).Date = day))
        Assert.Equal(2.5D, CDec(stored("Rate")))
    End Sub

    ' Portfolio > Restricted Passwords: a blank entry is ignored, two passwords are added to the list
    ' and the server's store, and the one removed leaves both.
    <Fact>
    Public Sub RestrictedPasswordsAreAddedAndRemoved()
        SignIn()
        Dim stamp As String = DateTime.Now.ToString("HHmmssfff")
        Dim added As New List(Of String)
        Using frmRP = New FormRestrictedPassword
            OpenDialog(frmRP, Sub()
                                  ' Text made only of spaces is pressed as an entry; the later
                                  ' asserts require that nothing is added for it.
                                  frmRP.TxtPassword.Text = "   "
                                  frmRP.BtnAddPass.PerformClick()
                                  ' Both passwords end with the run's stamp. This lets the asserts
                                  ' tell them apart from passwords stored by earlier runs, which
                                  ' the list also shows.
                                  For Each pw As String In {"Keep" & stamp, "Drop" & stamp}
                                      frmRP.TxtPassword.Text = pw
                                      frmRP.BtnAddPass.PerformClick()
                                  Next
                                  ' The list is captured while the window is open, before Drop is
                                  ' removed, so it shows the order in which entries were added
                                  ' after the ones already stored.
                                  added.AddRange(frmRP.ListPassword.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                  frmRP.ListPassword.SelectedItem = "Drop" & stamp
                                  frmRP.BtnRemovePass.PerformClick()
                                  ' Only entries ending with this run's stamp are compared, so
                                  ' stored passwords from other runs do not affect the check that
                                  ' Drop alone was removed.
                                  Assert.Equal({"Keep" & stamp}, frmRP.ListPassword.Items.Cast(Of Object).Select(Function(o) CStr(o)).Where(Function(pw) pw.EndsWith(stamp)).ToArray())
                              End Sub)
        End Using
        ' Listed after the passwords stored before (the blank one was not added).
        Assert.Equal({"Keep" & stamp, "Drop" & stamp}, added.Skip(added.Count - 2).ToArray())
        ' The spaces entry is checked against the captured list itself, not only the stamped
        ' entries, because it carries no stamp.
        Assert.DoesNotContain("   ", added)
        ' Opened again, the window lists the passwords kept.
        Using frmRP = New FormRestrictedPassword
            ' The window is opened a second time only to read its list. Its contents must come
            ' from the store, because the first window was disposed by the Using block.
            OpenDialog(frmRP, Sub() added = frmRP.ListPassword.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList())
        End Using
        Assert.Contains("Keep" & stamp, added)
        Assert.DoesNotContain("Drop" & stamp, added)
        ' The store table is read directly, so the check covers what the server kept and not only
        ' what the window shows.
        Dim stored = AppServer.Store.Table("_UserRestrictedPassword").Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("qRestrictedPassword"))).ToList()
        Assert.Contains("Keep" & stamp, stored)
        Assert.DoesNotContain("Drop" & stamp, stored)
    End Sub
    ' Loan > Application: New opens the application form; saved with nothing filled it lists what is
    ' missing and stays open; filled in, it is saved as pending with no security agent and listed.
    <Fact>
    Public Sub LoanApplicationIsAddedAndListed()
        SignIn()
        Dim code As String = "LA" & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRLApplication
        Dim warnings As New List(Of String)
        Dim stillOpenWhenEmpty As Boolean = False
        OpenTab(uc, "Loan Application", Sub()
                                            Assert.Contains("LOANAC01", Listed(uc.GridUC1, "qLoanAccCode"))
                                            WhenShown(Of FormRLApplicationSdf)(Sub(f)
                                                                                   ' The first save is made with every field empty. The
                                                                                   ' five warnings and the visible form recorded next
                                                                                   ' are asserted after the tab closes.
                                                                                   f.btnSave.PerformClick()
                                                                                   stillOpenWhenEmpty = f.Visible
                                                                                   ' The warning list's items are copied now, because
                                                                                   ' filling the fields and saving again may clear or
                                                                                   ' change them.
                                                                                   warnings.AddRange(f.lbWarning.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                                                                   f.txtLoanAccCode.Text = code
                                                                                   f.cmbLoanPurpose.SelectedIndex = 0
                                                                                   f.cmbLoanType.SelectedIndex = 1
                                                                                   f.cmbLoanNature.SelectedIndex = 0
                                                                                   ' SetMyValue sets the look-up boxes by their key
                                                                                   ' value, while the plain combo boxes are set by list
                                                                                   ' position.
                                                                                   f.cmbCurrCode.SetMyValue("MYR")
                                                                                   f.calcProposeAmt.Value = 2500000D
                                                                                   f.cmbBorrower.SetMyValue("BORROW01")
                                                                                   f.cmbIntBasis.SelectedIndex = 2
                                                                                   f.calcBasisPtSpread.Value = 25D
                                                                                   f.txtAmortisationPeriod.Text = "36"
                                                                                   f.txtRoundDecPoint.Text = "2"
                                                                                   f.cmbRoundOption.SelectedIndex = 1
                                                                                   f.cmbHoldingBasis.SelectedIndex = 1
                                                                                   f.cmbLoanCallable.SelectedIndex = 0
                                                                                   f.cmbCountryCal.SetMyValue("MY")
                                                                                   f.cmbCollateral.SelectedIndex = 0
                                                                                   ' This is the save with every required field set,
                                                                                   ' which is expected to store the application with
                                                                                   ' the code typed above.
                                                                                   f.btnSave.PerformClick()
                                                                               End Sub)
                                            uc.GridUC1._ToolBar.Items("BtnNew1").PerformClick()
                                            Assert.Contains(code, Listed(uc.GridUC1, "qLoanAccCode"))
                                        End Sub)
        Assert.True(stillOpenWhenEmpty)
        ' Five is the number of lines the warning list must hold after a save with nothing filled
        ' in.
        Assert.Equal(5, warnings.Count)
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("BoLonApplicationSdf").Select("qLoanAccCode = '" & code & "'"))
        Assert.Equal("P", CStr(saved("Status")))
        Assert.Equal("N/A", CStr(saved("qSecAgentCode")))
        Assert.Equal(2500000D, CDec(saved("ProposedLoanAmt")))
        ' The form was given list positions 2 and 1, yet the store holds 3 and 0. The form maps
        ' each list position to a stored code rather than storing the index.
        Assert.Equal(3, CInt(saved("IntBasis")))
        Assert.Equal(0, CInt(saved("HoldingBasis")))
        Assert.Equal(MainMdl.MYLanguage.Str_RecordSaved, Messages.Last())
    End Sub

    ' Property > Valuation: a property's valuations are listed; New without a property opens nothing;
    ' the valuation form refuses a date already valued and saves a new one, listed again.
    <Fact>
    Public Sub PropertyValuationIsAddedAndListed()
        SignIn()
        ' FreeDay returns a date with no PR001 valuation within four days, so the second save
        ' below is not refused as a repeated date.
        Dim day As Date = FreeDay("BoProValuationHst", "qStockCode = 'PR001'", "ValueDate", New Date(2027, 1, 1))
        Dim uc As New UcRProValuation
        Dim openAfterDuplicate As Boolean = False
        Dim dates As List(Of Date) = Nothing
        Dim before As List(Of Date) = Nothing
        OpenTab(uc, "Valuation", Sub()
                                     ' New is pressed before any property is chosen. No WhenShown
                                     ' handler is registered yet, so a form opened at this point
                                     ' would not be driven.
                                     uc.BtnNew.PerformClick()
                                     uc.CmbStockCode.SetMyValue("PR001")
                                     uc.BtnRefresh.PerformClick()
                                     ' The stored valuation dates are read before the form opens.
                                     ' This is the baseline the final assert extends by exactly
                                     ' one day.
                                     before = CType(uc.GridValuation.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CDate(r("ValueDate")).Date).ToList()
                                     WhenShown(Of FormRProValuation)(Sub(f)
                                                                         ' Every text box whose name starts with Txt gets
                                                                         ' "2", so no numeric field is left empty. The land
                                                                         ' and property values are then typed over with their
                                                                         ' real figures.
                                                                         For Each box In AllControls(f).OfType(Of TextEdit)().Where(Function(t) t.Name.StartsWith("Txt"))
                                                                             box.Text = "2"
                                                                         Next
                                                                         f.TxtLandValue.Text = "450000"
                                                                         f.TxtPropValue.Text = "1250000"
                                                                         f.CmbValuer.SetMyValue("Valuer One")
                                                                         f.CmbTenant.SetMyValue("Anchor Tenant")
                                                                         ' This date is among the stored valuations, as the
                                                                         ' Contains assert on before confirms, so this first
                                                                         ' save is the one expected to be refused.
                                                                         f.dtValueDate.DateTime = New Date(2026, 1, 2)
                                                                         f.BtnSave.PerformClick()
                                                                         openAfterDuplicate = f.Visible
                                                                         f.dtValueDate.DateTime = day
                                                                         f.BtnSave.PerformClick()
                                                                     End Sub)
                                     ' This New, now that a property is set, opens the valuation
                                     ' form that the handler above drives. The grid is read only
                                     ' after that form has closed.
                                     uc.BtnNew.PerformClick()
                                     dates = CType(uc.GridValuation.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CDate(r("ValueDate")).Date).ToList()
                                 End Sub)
        Assert.True(openAfterDuplicate)
        Assert.Contains(New Date(2026, 1, 2), before)
        ' Worked check: if before holds n dates, dates must hold the same n plus the free day.
        ' Both lists are sorted first, because the grid order is not asserted.
        Assert.Equal(before.Concat({day}).OrderBy(Function(d) d).ToArray(), dates.OrderBy(Function(d) d).ToArray())
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("BoProValuationHst").Select("qStockCode = 'PR001'").Where(Function(r) CDate(r("ValueDate")).Date = day))
        Assert.Equal(1250000D, CDec(saved("PropertyValue")))
        Assert.Equal("Valuer One", CStr(saved("Valuer")))
        ' Two messages are expected: one from the refused repeated date and one from the saved
        ' valuation.
        Assert.Equal(2, Messages.Count)
    End Sub
    ' Property > Expenses Payment: a payment with no amount is not saved; a filled one gets a new
    ' transaction id and is listed; Delete answered No keeps it, answered Yes removes it.
    <Fact>
    Public Sub PropertyExpensesPaymentIsAddedAndDeleted()
        SignIn()
        Dim uc As New UcRProExpPayment
        Dim openWithoutAmount As Boolean = False
        Dim newId As String = Nothing
        Dim storedAmount As Decimal = 0
        Dim afterNo As List(Of String) = Nothing
        Dim afterYes As List(Of String) = Nothing
        ' The function reads the grid's current DataSource each time it is called, so it reflects
        ' the list as it stands after each save and delete.
        Dim ids As Func(Of List(Of String)) = Function() CType(uc.GridExpPayment.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qProPaymentTrxID"))).ToList()
        OpenTab(uc, "Expenses Payment", Sub()
                                            uc.CmbStockCode.SetMyValue("PR001")
                                            uc.BtnRefresh.PerformClick()
                                            Dim before As List(Of String) = ids()
                                            Assert.Contains("PROPAY03", before)
                                            WhenShown(Of FormRProExpPayment)(Sub(f)
                                                                                 f.CmbExpensesType.SetMyValue("PROEXP01")
                                                                                 f.dtPayDate.DateTime = New Date(2026, 2, 10)
                                                                                 f.dtAccDate.DateTime = New Date(2026, 2, 12)
                                                                                 f.BtnSave.PerformClick()
                                                                                 ' The form is still open after a save without an
                                                                                 ' amount, which shows that save was refused.
                                                                                 openWithoutAmount = f.Visible
                                                                                 f.TxtAmount.Text = "1875.40"
                                                                                 f.BtnSave.PerformClick()
                                                                             End Sub)
                                            uc.BtnNew.PerformClick()
                                            ' The new id is the only id not listed before. Single
                                            ' fails if the save added no row or more than one.
                                            newId = Assert.Single(ids().Except(before))
                                            storedAmount = CDec(AppServer.Store.Table("BoProExpPaymentTrn").Select("qProPaymentTrxID = '" & newId & "'")(0)("Amount"))
                                            ' The row is focused by its index in the list as it
                                            ' now stands. It is found again before the second
                                            ' Delete, because the first Delete may relist the
                                            ' grid.
                                            uc.GridView.FocusedRowHandle = ids().IndexOf(newId)
                                            ' The No answer is queued before Delete, which asks
                                            ' for confirmation during the click. The row must
                                            ' survive the No.
                                            Answers.Enqueue(DialogResult.No)
                                            uc.BtnDelete.PerformClick()
                                            afterNo = ids()
                                            uc.GridView.FocusedRowHandle = ids().IndexOf(newId)
                                            Answers.Enqueue(DialogResult.Yes)
                                            uc.BtnDelete.PerformClick()
                                            afterYes = ids()
                                        End Sub)
        Assert.True(openWithoutAmount)
        Assert.Equal(1875.4D, storedAmount)
        Assert.Contains(newId, afterNo)
        Assert.DoesNotContain(newId, afterYes)
        ' PROPAY03 still being listed shows that the Yes answer removed only the focused payment.
        Assert.Contains("PROPAY03", afterYes)
        Assert.Empty(AppServer.Store.Table("BoProExpPaymentTrn").Select("qProPaymentTrxID = '" & newId & "'"))
        ' Four messages are expected across the refused save, the saved payment and the two delete
        ' confirmations.
        Assert.Equal(4, Messages.Count)
    End Sub
    ''' <summary>A click on the control, as the user's (the screens handle its Click).</summary>
    Private Shared Sub ClickOn(ByVal grid As Control)
        ' Control.OnClick is Protected, so it is invoked by reflection. This raises Click as a
        ' user's click would, for controls such as grids that have no public PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
    End Sub

    ' Private Banking > Trading Loss Input: List shows the bond deals with no trading loss; a deal
    ' clicked is taken as the loss's deal, saved with its type, method and remarks, and the form is
    ' cleared for the next one.
    <Fact>
    Public Sub TradingLossIsKeyedForAListedDeal()
        SignIn()
        Dim uc As New UcRPTradingLoss
        Dim listed As List(Of String) = Nothing
        Dim dealTaken As String = Nothing
        OpenTab(uc, "Trading Loss Input", Sub()
                                              ' Save stays disabled until a deal is taken from the
                                              ' list, and it is checked again after the save.
                                              Assert.False(uc.btnSave.Enabled)
                                              uc.btnList.PerformClick()
                                              listed = CType(uc.grdMain.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qBndTrnID"))).ToList()
                                              ' The deal is focused by its index in the listed
                                              ' table. The click raised next on the grid is what
                                              ' makes the screen take the focused deal.
                                              uc.grdVTrn.FocusedRowHandle = listed.IndexOf("BNDTRN9002")
                                              ClickOn(uc.grdMain)
                                              ' The event id is read right after the click, before
                                              ' any other field is set, so it shows which deal the
                                              ' click took.
                                              dealTaken = CStr(uc.qEventTrxID.EditValue)
                                              uc.cmbTypeOfLoss.SetMyValue("PRICE")
                                              uc.cmbMethodOfDeduction.SetMyValue("DEALER")
                                              uc.rtbDealerDesc.Text = "Keyed against the wrong fund"
                                              uc.btnSave.PerformClick()
                                              Assert.False(uc.btnSave.Enabled)
                                              ' After the save, Save is disabled again and the
                                              ' event id is empty. These two show the screen is
                                              ' ready for the next loss.
                                              Assert.Equal("", CStr(uc.qEventTrxID.EditValue))
                                          End Sub)
        Assert.Contains("BNDTRN9001", listed)
        Assert.DoesNotContain("BNDTRN9003", listed)
        Assert.Equal("BNDTRN9002", dealTaken)
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("FoAAATradingLostTrn").Select("qEventTrxID = 'BNDTRN9002'"))
        Assert.Equal("PRICE", CStr(saved("TypeOfLoss")))
        Assert.Equal("DEALER", CStr(saved("MethodOfDeduction")))
        Assert.Equal("Keyed against the wrong fund", CStr(saved("DealerDesc")))
        ' The saved loss id starts with TRL, so the save assigned an id of its own rather than
        ' reusing the deal's.
        Assert.StartsWith("TRL", CStr(saved("qTradeLossID")))
        ' Single on the messages means the save raised exactly one message, and that message names
        ' the deal.
        Assert.Contains("BNDTRN9002", Assert.Single(Messages))
    End Sub

    ' Private Banking > Trading Loss Approval: List shows the losses not yet approved; the one clicked
    ' is shown with its type and dealer, and Approve records the approver and remarks on it.
    <Fact>
    Public Sub TradingLossIsApproved()
        SignIn()
        Dim uc As New UcRPTradingLossApproval
        Dim listed As List(Of String) = Nothing
        OpenTab(uc, "Trading Loss Approval", Sub()
                                                 ' Approve stays disabled until a loss is taken from
                                                 ' the list by the grid click below.
                                                 Assert.False(uc.btnApprove.Enabled)
                                                 uc.btnList.PerformClick()
                                                 listed = CType(uc.grdMain.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qTradeLostID"))).ToList()
                                                 uc.grdVTrn.FocusedRowHandle = listed.IndexOf("TRL00009601")
                                                 ClickOn(uc.grdMain)
                                                 ' The deal and type of loss shown come from the
                                                 ' clicked row, which proves the click loaded that
                                                 ' loss into the screen.
                                                 Assert.Equal("BNDTRN9003", CStr(uc.qEventTrxID.EditValue))
                                                 Assert.Equal("PRICE", CStr(uc.txtTypeLosses.EditValue))
                                                 uc.rtbAppRemarks.Text = "Approved after review"
                                                 uc.btnApprove.PerformClick()
                                                 Assert.False(uc.btnApprove.Enabled)
                                             End Sub)
        ' No listed id may be "N/A", which is the value stored on rows with no id.
        Assert.DoesNotContain("N/A", listed)
        Dim approved As DataRow = Assert.Single(AppServer.Store.Table("FoAAATradingLostTrn").Select("qTradeLossID = 'TRL00009601'"))
        Assert.Equal("admin", CStr(approved("ApprovalBy")))
        Assert.Equal("Approved after review", CStr(approved("ApprovalRemarks")))
        Assert.Contains("TRL00009601", Assert.Single(Messages))
    End Sub

    ' Portfolio > Bond Cashflow Static: Add with no stock code adds nothing; two rates are added, the
    ' same stock and date twice is refused as a duplicate; Save stores them and Search lists them.
    <Fact>
    Public Sub BondCashflowRatesAreAddedSavedAndSearched()
        SignIn()
        Dim histDate As New Date(2026, 3, 31)
        Dim added As Integer = -1
        Dim afterEmptyAdd As Integer = -1
        Dim searched As List(Of DataRow) = Nothing
        Using frmbondCash = New FormBNDCshFlow
            OpenDialog(frmbondCash, Sub()
                                        ' Each call sets every input, including the history date,
                                        ' before pressing Add. No call relies on what the previous
                                        ' Add left in the boxes.
                                        Dim addRate = Sub(stock As String, source As String, balance As Decimal, rate As Decimal)
                                                          frmbondCash.CmbStockCode.SetMyValue(stock)
                                                          frmbondCash.dtpHistDate.DateTime = histDate
                                                          frmbondCash.cmbSource.SelectedItem = source
                                                          frmbondCash.calBalMaturityVal.EditValue = balance
                                                          frmbondCash.calCashflowRate.EditValue = rate
                                                          frmbondCash.btnAdd.PerformClick()
                                                      End Sub
                                        ' The empty stock code is pressed through Add, and the row
                                        ' count read right after must still be zero.
                                        addRate("", "INCOME", 100D, 1.5D)
                                        afterEmptyAdd = CType(frmbondCash.GCCashflowRate.DataSource, DataTable).Rows.Count
                                        addRate("MGS2030", "INCOME", 1000000D, 3.875D)
                                        ' This has the same stock and date as the previous row but
                                        ' a different source and other figures. Because it is
                                        ' refused as a duplicate, the check keys on stock and date
                                        ' alone.
                                        addRate("MGS2030", "CAPITAL", 5D, 1D)
                                        ' The same date on another stock is accepted, which is how
                                        ' two rows remain for Save.
                                        addRate("5347", "CAPITAL", 250000D, 2.25D)
                                        added = CType(frmbondCash.GCCashflowRate.DataSource, DataTable).Rows.Count
                                        ' Save asks before storing, so Yes is queued first. The
                                        ' search that follows must read from the store, not from
                                        ' the added rows.
                                        Answers.Enqueue(DialogResult.Yes)
                                        frmbondCash.btnSave.PerformClick()
                                        frmbondCash.CmbStockCode.SetMyValue("MGS2030")
                                        frmbondCash.dtpHistDate.DateTime = histDate
                                        ' The search control is a picture edit with no public
                                        ' PerformClick, so ClickOn raises its Click.
                                        ClickOn(frmbondCash.PictureEditSearch)
                                        searched = CType(frmbondCash.GCCashflowRate.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                    End Sub)
        End Using
        Assert.Equal(0, afterEmptyAdd)
        Assert.Equal(2, added)
        ' The search by MGS2030 and the date must give one row, the INCOME one added first; the
        ' refused CAPITAL duplicate must not appear.
        Dim listed As DataRow = Assert.Single(searched)
        Assert.Equal(3.875D, CDec(listed("CashFlowRate")))
        Assert.Equal("INCOME", CStr(listed("Source")))
        Assert.Equal(histDate, CDate(listed("HistoryDate")))
        Assert.Single(AppServer.Store.Table("aaBNDVariableRateSdf").Select("qStockCode = '5347'"))
        Assert.Equal("Duplicated entry, please select another Stock Code or Start Date.", Messages(0))
        ' Three messages are expected: the duplicate refusal (checked first), the save's question
        ' and the save's result.
        Assert.Equal(3, Messages.Count)
    End Sub

    ' Portfolio > Bond Inflation Index: a range with no index values gives a new row; moved onto a day
    ' already stored outside the range, Save asks before replacing it, and the stored value is replaced.
    <Fact>
    Public Sub InflationIndexReplacesAStoredDayWhenConfirmed()
        SignIn()
        Dim frm As New FormBNDInflationIndex
        Dim generated As Integer = -1
        OpenDialog(frm, Sub()
                            frm.CmbIndexType.EditValue = "CPIMY96"
                            frm.dtpStartDate.DateTime = New Date(2026, 6, 1)
                            frm.dtpEndDate.DateTime = New Date(2026, 6, 3)
                            frm.BtnSearch.PerformClick()
                            ' Only one row is generated for the three-day range, and it is row 0
                            ' that gets both edits below.
                            generated = frm.gcIndexView.RowCount
                            ' The row's date is moved to a day before the searched range on which
                            ' CPIMY96 already has a stored value. This is what makes Save ask
                            ' before replacing it.
                            frm.gcIndexView.SetRowCellValue(0, "HistoryDate", New Date(2026, 5, 1))
                            frm.gcIndexView.SetRowCellValue(0, "IndexValue", 121.75D)
                            ' Two Yes answers are queued: one for the save's confirmation and one
                            ' for the existing-data question, which is the third message asserted
                            ' after the dialog closes.
                            Answers.Enqueue(DialogResult.Yes)
                            Answers.Enqueue(DialogResult.Yes)
                            frm.BtnSave.PerformClick()
                        End Sub)
        Assert.Equal(1, generated)
        ' Single for the whole index code shows the replacement overwrote the stored day in place,
        ' with no second row added for it.
        Dim stored As DataRow = Assert.Single(AppServer.Store.Table("aaBNDInflationIndex").Select("qIndexCode = 'CPIMY96'"))
        Assert.Equal(New Date(2026, 5, 1), CDate(stored("HistoryDate")))
        Assert.Equal(121.75D, CDec(stored("IndexValue")))
        Assert.Equal(4, Messages.Count)
        Assert.StartsWith(MainMdl.MYLanguage.Str_ExistingDataDetected, Messages(2))
    End Sub

    ' Portfolio > Bond Inflation Index: a day's value added on the business date (the dates already on it,
    ' so the reset after Save changes nothing) is stored once, however often Save is pressed after.
    <Fact>
    Public Sub InflationIndexSavedOnTheBusinessDateIsStoredOnce()
        SignIn()
        ' The business date is fetched from the same service the form uses. This lets the assert
        ' pick the stored row of that exact day.
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Dim frm As New FormBNDInflationIndex
        OpenDialog(frm, Sub()
                            frm.CmbIndexType.EditValue = "CPISG"
                            ' No dates are set before the search, so the range is the one the form
                            ' opens with, which the heading comment places on the business date.
                            frm.BtnSearch.PerformClick()
                            frm.gcIndexView.SetRowCellValue(0, "IndexValue", 1.375D)
                            Answers.Enqueue(DialogResult.Yes)
                            frm.BtnSave.PerformClick()
                            Answers.Enqueue(DialogResult.Yes)
                            ' The second Save, with its own Yes, runs on the same grid after the
                            ' reset. It must not store the day again, as Single in the assert
                            ' after the dialog requires.
                            frm.BtnSave.PerformClick()
                        End Sub)
        Dim stored As DataRow = Assert.Single(AppServer.Store.Table("aaBNDInflationIndex").Select("qIndexCode = 'CPISG'").Where(Function(r) CDate(r("HistoryDate")).Date = bizDate.Date))
        Assert.Equal(1.375D, CDec(stored("IndexValue")))
    End Sub

    ' Portfolio > Bond Inflation Index: a new day moved onto a day stored outside the range and confirmed,
    ' whose save the server then refuses, leaves the stored day and its value.
    <Fact>
    Public Sub InflationIndexReplacementTheServerRefusesKeepsTheStoredDay()
        SignIn()
        Dim indexes As DataTable = AppServer.Store.Table("aaBNDInflationIndex")
        Dim refuse As DataRowChangeEventHandler = Sub(s, e)
                                                      ' The handler throws on any change to the CPISG row
                                                      ' of that day, whether an add or an edit, so both
                                                      ' the replacement and any insert for that day are
                                                      ' refused.
                                                      If Convert.ToString(e.Row("qIndexCode")) = "CPISG" AndAlso CDate(e.Row("HistoryDate")).Date = New Date(2026, 1, 3) Then Throw New InvalidOperationException("Index value refused")
                                                  End Sub
        Dim frm As New FormBNDInflationIndex
        AddHandler indexes.RowChanging, refuse
        Try
            OpenDialog(frm, Sub()
                                frm.CmbIndexType.EditValue = "CPISG"
                                frm.dtpStartDate.DateTime = New Date(2026, 2, 10)
                                frm.dtpEndDate.DateTime = New Date(2026, 2, 12)
                                frm.BtnSearch.PerformClick()
                                ' The generated row is moved onto the stored day outside the
                                ' searched range. Both queued Yes answers are used, so the refusal
                                ' comes from the store and not from the user.
                                frm.gcIndexView.SetRowCellValue(0, "HistoryDate", New Date(2026, 1, 3))
                                frm.gcIndexView.SetRowCellValue(0, "IndexValue", 3.75D)
                                Answers.Enqueue(DialogResult.Yes)
                                Answers.Enqueue(DialogResult.Yes)
                                frm.BtnSave.PerformClick()
                            End Sub)
        Finally
            RemoveHandler indexes.RowChanging, refuse
            ' a stored row whose change was refused is left as it was
            For Each row As DataRow In indexes.Rows
                ' When RowChanging throws during an edit, the row is left in edit with its
                ' proposed values pending. CancelEdit drops them, so the stored value asserted
                ' next, and later tests, see the row as it was.
                If row.HasVersion(DataRowVersion.Proposed) Then row.CancelEdit()
            Next
        End Try
        Dim stored As DataRow = Assert.Single(indexes.Select("qIndexCode = 'CPISG'").Where(Function(r) CDate(r("HistoryDate")).Date = New Date(2026, 1, 3)))
        ' 2.5 is the value the stored day holds before this test, and the refused replacement of
        ' 3.75 must leave it unchanged.
        Assert.Equal(2.5D, CDec(stored("IndexValue")))
    End Sub

    ' Portfolio > Issue Size: a stock's issue sizes in the range are listed; an edited size survives a
    ' new search answered No, and Save stores the edit.
    <Fact>
    Public Sub IssueSizeIsEditedAndSaved()
        SignIn()
        Dim frm As New FormIssueSize
        Dim listedSize As Decimal = 0
        Dim keptAfterNo As Decimal = 0
        OpenDialog(frm, Sub()
                            frm.CmbStockCode.EditValue = "MGS2030"
                            frm.dtpStartDate.DateTime = New Date(2026, 3, 30)
                            frm.dtpEndDate.DateTime = New Date(2026, 4, 2)
                            frm.BtnSearch.PerformClick()
                            ' The size is read from the grid's first row before it is edited,
                            ' which gives the stored 5,000,000,000 asserted after the dialog.
                            listedSize = CDec(frm.gcIssueSizeView.GetRowCellValue(0, "IssueSize"))
                            frm.gcIssueSizeView.SetRowCellValue(0, "IssueSize", 5500000000D)
                            ' No is queued for the question a new search asks while edits are
                            ' pending. The edited 5,500,000,000 must still be in row 0 afterwards.
                            Answers.Enqueue(DialogResult.No)
                            frm.BtnSearch.PerformClick()
                            keptAfterNo = CDec(frm.gcIssueSizeView.GetRowCellValue(0, "IssueSize"))
                            Answers.Enqueue(DialogResult.Yes)
                            frm.BtnSave.PerformClick()
                            ' After the confirmed save the grid is unbound, so the stored row is
                            ' the only place left to check the edit.
                            Assert.Null(frm.gcIssueSize.DataSource)
                        End Sub)
        Assert.Equal(5000000000D, listedSize)
        Assert.Equal(5500000000D, keptAfterNo)
        Dim stored As DataRow = Assert.Single(AppServer.Store.Table("aaAAAIssueSizeSdf").Select("qStockCode = 'MGS2030'"))
        Assert.Equal(5500000000D, CDec(stored("IssueSize")))
        Assert.Equal(3, Messages.Count)
    End Sub

    ' Private Banking > Dash Board: the instructions in progress are listed with their status and deal
    ' type in words and the fund's name; Excel writes the list to the file the user names.
    <Fact>
    Public Sub DashBoardListsInstructionsAndExportsThem()
        SignIn()
        ' The file name holds a new Guid, so parallel or repeated runs never write to the same
        ' temp file. The file is deleted once its sheet has been read.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "h22-dash-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim uc As New UcRPBDashBoard
        Dim mine As DataRow = Nothing
        OpenTab(uc, "Dash Board", Sub()
                                      uc.BtnRefresh.PerformClick()
                                      mine = CType(uc.GridDash.DataSource, DataTable).Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("PCM")) = "PCM96")
                                      ' The path is queued for the save-file prompt that the Excel
                                      ' button shows, before the button is pressed.
                                      ChooseFile(path)
                                      uc.BtnExcel.PerformClick()
                                  End Sub)
        Assert.Equal("BND", CStr(mine("ProductType")))
        Assert.Equal("SELL", CStr(mine("TrnCode")))
        Assert.Equal("ORDER TAKEN", CStr(mine("Status")))
        Assert.StartsWith("FUND02 - ", CStr(mine("FundCode")))
        ' The fund column must hold more than the "FUND02 - " prefix, so the fund's name follows
        ' the code.
        Assert.True(CStr(mine("FundCode")).Length > "FUND02 - ".Length)
        Assert.Equal(250750.25, CDbl(mine("NetProceed")))
        Dim sheet As NPOI.SS.UserModel.ISheet
        Using file As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            ' NPOI's HSSFWorkbook reads the .xls format, and the stream is closed by the Using
            ' block before the file is deleted.
            sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(file).GetSheetAt(0)
        End Using
        IO.File.Delete(path)
        Dim exported As New List(Of String)
        ' Row 0 is passed over. The loop keeps the cells of whichever later row contains PCM96,
        ' the instruction found on screen above.
        For r As Integer = 1 To sheet.LastRowNum
            Dim cells As List(Of String) = sheet.GetRow(r).Cells.Select(Function(c) c.ToString()).ToList()
            If cells.Contains("PCM96") Then exported = cells
        Next
        Assert.Contains("SELL", exported)
        Assert.Contains("ORDER TAKEN", exported)
        Assert.Contains("BNK01", exported)
    End Sub

    ' Private Banking > Dash Board: the equity instructions show their status as the others do, the
    ' pending one in queue and the allocated one as order taken.
    <Fact>
    Public Sub DashBoardShowsTheStatusOfEquityInstructions()
        SignIn()
        Dim uc As New UcRPBDashBoard
        Dim statuses As String() = Nothing
        OpenTab(uc, "Dash Board", Sub()
                                      uc.BtnRefresh.PerformClick()
                                      ' Only equity rows with a nonzero allocation price are kept.
                                      ' Each is reduced to the first word of its stock code plus
                                      ' its status and then sorted, so the assert does not depend
                                      ' on grid order.
                                      statuses = CType(uc.GridDash.DataSource, DataTable).Rows.Cast(Of DataRow)().Where(Function(r) CStr(r("ProductType")) = "EQT" AndAlso CDbl(r("AlloPrice")) <> 0).Select(Function(r) CStr(r("StockCode")).Split(" "c)(0) & " " & Convert.ToString(r("Status"))).OrderBy(Function(s) s).ToArray()
                                  End Sub)
        Assert.Equal({"1155 IN QUEUE", "5347 ORDER TAKEN"}, statuses)
    End Sub

    ' Property > Buy | Sell: a purchase with nothing keyed is not saved; a new property bought is
    ' stored as a property and as a security of the PRO product type, and the screen is cleared; the
    ' fund now holds it (a PB transaction), so a sale lists it; sold (PS), it is listed no more.
    <Fact>
    Public Sub PropertyPurchaseIsStoredAsANewProperty()
        SignIn()
        Dim code As String = "PB" & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRProBuySell
        Dim costShown As String = Nothing
        OpenTab(uc, "BUY | SELL", Sub()
                                      uc.CmbFundCode.SetMyValue("FUND01")
                                      ' OnValidated is Protected and is raised by reflection, as
                                      ' when focus leaves the fund box, so any Validated handler
                                      ' of the screen runs for FUND01 before the purchase is
                                      ' keyed.
                                      GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.CmbFundCode, {EventArgs.Empty})
                                      uc.CmbTranMode.SelectedIndex = 0
                                      ' The save is pressed with nothing but the fund and mode
                                      ' set. The assert after it shows no property row was written
                                      ' under the code typed later.
                                      uc.BtnSave.PerformClick()
                                      Assert.Empty(AppServer.Store.Table("aaProSecurityPdf").Select("qStockCode = '" & code & "'"))
                                      uc.TxtStockCode.Text = code
                                      uc.TxtPropertyName.Text = "Menara Test"
                                      uc.TxtDesc.Text = "Office tower"
                                      uc.CmbCountry.SetMyValue("MY")
                                      uc.CmbFunCurrency.SetMyValue("MYR")
                                      uc.CmbPropertyType.SetMyValue("COMM")
                                      uc.TxtAddress.Text = "1 Jalan Test, Kuala Lumpur"
                                      uc.TxtLocationCode.Text = "KL01"
                                      uc.TxtLocationRating.Text = "A"
                                      uc.TxtCostSC.Text = "1250000"
                                      ' The cost is read straight after typing 1250000 and is
                                      ' shown as 1,250,000.00. This shows the box formats the
                                      ' figure as soon as it is set.
                                      costShown = uc.TxtCostSC.Text
                                      uc.TxtExchangeRate.Text = "1"
                                      uc.TxtStampDuty.Text = "25000"
                                      uc.TxtOtherExpenses.Text = "1500"
                                      uc.TxtRemark.Text = "Bought for rental income"
                                      uc.CmbCP.SetMyValue("BRK01")
                                      uc.BtnSave.PerformClick()
                                      ' An empty stock code after the save is the sign that the
                                      ' screen cleared itself for the next entry.
                                      Assert.Equal("", uc.TxtStockCode.Text)
                                      ' A sale: the property fields are keyed in buying mode (the screen asks for them), then sold.
                                      uc.CmbTranMode.SelectedIndex = 1
                                      uc.CmbFundCode.SetMyValue("FUND01")
                                      GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.CmbFundCode, {EventArgs.Empty})
                                      ' In sell mode the stock look-up lists what the fund holds.
                                      ' The newly bought code being there shows the purchase
                                      ' opened a holding for FUND01.
                                      PickFromList(uc, "CmbStockCode", code)
                                      Assert.Contains(code, CType(uc.CmbStockCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qStockCode"))))
                                      uc.CmbTranMode.SelectedIndex = 0
                                      uc.TxtStockCode.Text = code
                                      uc.TxtPropertyName.Text = "Menara Test"
                                      uc.TxtDesc.Text = "Office tower"
                                      uc.CmbCountry.SetMyValue("MY")
                                      uc.CmbFunCurrency.SetMyValue("MYR")
                                      uc.CmbPropertyType.SetMyValue("COMM")
                                      uc.TxtAddress.Text = "1 Jalan Test, Kuala Lumpur"
                                      uc.TxtLocationCode.Text = "KL01"
                                      uc.TxtLocationRating.Text = "A"
                                      ' The mode is switched back to selling after the property
                                      ' fields are keyed, and the stock is set to the bought code
                                      ' before the sale's figures.
                                      uc.CmbTranMode.SelectedIndex = 1
                                      uc.CmbStockCode.EditValue = code
                                      uc.TxtCostSC.Text = "1400000"
                                      uc.TxtExchangeRate.Text = "1"
                                      uc.TxtCommission.Text = "14000"
                                      uc.TxtStampDuty.Text = "0"
                                      uc.TxtTaxes.Text = "0"
                                      uc.TxtOtherExpenses.Text = "1000"
                                      uc.TxtRealisedGain.Text = "150000"
                                      uc.TxtFXGain.Text = "0"
                                      uc.TxtRemark.Text = "Sold"
                                      uc.CmbCP.SetMyValue("BRK01")
                                      uc.BtnSave.PerformClick()
                                      ' Sell mode is entered again and another held property is
                                      ' picked, which reloads the look-up. The sold code must then
                                      ' be absent.
                                      uc.CmbTranMode.SelectedIndex = 1
                                      uc.CmbFundCode.SetMyValue("FUND01")
                                      PickFromList(uc, "CmbStockCode", "PR001")
                                      Assert.DoesNotContain(code, CType(uc.CmbStockCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qStockCode"))))
                                  End Sub)
        Dim deals As DataRow() = AppServer.Store.Table("BoAAAPositionTrn").Select("qStockCode = '" & code & "'", "qTrnCode")
        ' The rows are sorted by qTrnCode, so PB precedes PS. Exactly two rows under the code show
        ' one purchase and one sale.
        Assert.Equal({"PB", "PS"}, deals.Select(Function(r) CStr(r("qTrnCode"))).ToArray())
        ' Worked purchase: 1,250,000 cost + 25,000 stamp duty + 1,500 other expenses = 1,276,500.
        Assert.Equal(1276500D, CDec(deals(0)("SCNetProceed")))
        ' Worked sale: 1,400,000 proceeds − 14,000 commission − 1,000 other expenses = 1,385,000.
        ' Stamp duty and taxes were keyed as 0.
        Assert.Equal(1385000D, CDec(deals(1)("SCNetProceed")))
        Assert.All(deals, Sub(r) Assert.Equal("FUND01", CStr(r("qFundCode"))))
        ' After the sale the holding's UnitFaceValue is 0, and Single shows the purchase and sale
        ' share one holding row.
        Assert.Equal(0D, CDec(AppServer.Store.Table("BoAAAPositionMstHst").Select("qStockCode = '" & code & "'").Single()("UnitFaceValue")))
        Assert.Equal("1,250,000.00", costShown)
        Dim pro As DataRow = AppServer.Store.Table("aaProSecurityPdf").Select("qStockCode = '" & code & "'").First()
        Assert.Equal("1 Jalan Test, Kuala Lumpur", CStr(pro("Address")))
        Dim security As DataRow = AppServer.Store.Table("aaAAASecuritySdf").Select("qStockCode = '" & code & "'").First()
        Assert.Equal("Menara Test", CStr(security("StockName")))
        Assert.Equal("PRO", CStr(security("qProductType")))
        Assert.Equal({MainMdl.MYLanguage.Str_SuccessfullySaved, MainMdl.MYLanguage.Str_SuccessfullySaved}, Messages.ToArray())
    End Sub
    ' Property > Buy | Sell: a purchase whose security row the server refuses shows the error, no
    ' success, and keeps its entry; a sale the server refuses (the fund holds no such property)
    ' writes no property or security row and keeps the entry too.
    <Fact>
    Public Sub PropertySaveTheServerRefusesKeepsTheEntry()
        SignIn()
        Dim code As String = "PF" & DateTime.Now.ToString("HHmmssfff")
        Dim securities As DataTable = AppServer.Store.Table("aaAAASecuritySdf")
        Dim refuse As DataRowChangeEventHandler = Sub(s, e)
                                                      ' Only an Add under this run's code is refused, so
                                                      ' the security row of the purchase fails while every
                                                      ' other store write proceeds.
                                                      If e.Action = DataRowAction.Add AndAlso Convert.ToString(e.Row("qStockCode")) = code Then Throw New InvalidOperationException("Security code refused")
                                                  End Sub
        Dim uc As New UcRProBuySell
        Dim kept As String() = Nothing
        AddHandler securities.RowChanging, refuse
        Try
            OpenTab(uc, "BUY | SELL", Sub()
                                          uc.CmbFundCode.SetMyValue("FUND01")
                                          Leave(uc.CmbFundCode)
                                          uc.CmbTranMode.SelectedIndex = 0
                                          uc.TxtStockCode.Text = code
                                          uc.TxtPropertyName.Text = "Menara Refused"
                                          uc.TxtDesc.Text = "Office tower"
                                          uc.CmbCountry.SetMyValue("MY")
                                          uc.CmbFunCurrency.SetMyValue("MYR")
                                          uc.CmbPropertyType.SetMyValue("COMM")
                                          uc.TxtAddress.Text = "2 Jalan Test, Kuala Lumpur"
                                          uc.TxtLocationCode.Text = "KL01"
                                          uc.TxtLocationRating.Text = "A"
                                          uc.TxtCostSC.Text = "1250000"
                                          uc.TxtExchangeRate.Text = "1"
                                          uc.TxtStampDuty.Text = "25000"
                                          uc.TxtOtherExpenses.Text = "1500"
                                          uc.TxtRemark.Text = "Bought"
                                          uc.CmbCP.SetMyValue("BRK01")
                                          uc.BtnSave.PerformClick()
                                          ' The handler is removed before the sale, so any refusal
                                          ' of the sale comes from the screen's own check that the
                                          ' fund holds the property.
                                          RemoveHandler securities.RowChanging, refuse
                                          Dim afterPurchase As String = uc.TxtStockCode.Text
                                          uc.CmbTranMode.SelectedIndex = 1
                                          ' The code with S appended names a property that FUND01
                                          ' does not hold. This is the sale the asserted message
                                          ' names.
                                          uc.CmbStockCode.SetMyValue(code & "S")
                                          uc.TxtCommission.Text = "0"
                                          uc.TxtTaxes.Text = "0"
                                          uc.TxtRealisedGain.Text = "0"
                                          uc.TxtFXGain.Text = "0"
                                          uc.BtnSave.PerformClick()
                                          ' The stock code box is read after each refused save.
                                          ' Both readings must still hold the code typed, so
                                          ' neither refusal cleared the entry.
                                          kept = {afterPurchase, uc.TxtStockCode.Text}
                                      End Sub)
        Finally
            RemoveHandler securities.RowChanging, refuse
            ' Rows the purchase may have written under the code in these three tables are deleted
            ' in Finally, so later tests and runs do not see them.
            For Each table As String In {"aaProSecurityPdf", "BoAAAPositionMstHst", "BoAAAPositionTrn"}
                AppServer.Store.Delete(table, "qStockCode", code)
            Next
        End Try
        Assert.Equal({code, code}, kept)
        Assert.Empty(securities.Select("qStockCode = '" & code & "'"))
        ' No success message may appear, because both saves were refused.
        Assert.DoesNotContain(MainMdl.MYLanguage.Str_SuccessfullySaved, Messages)
        Assert.Contains("Fund FUND01 holds no property " & code & "S.", Messages)
    End Sub
    ' Property > Rent: a rent with nothing keyed is not saved; the parcel picked brings its lettable
    ' area, the rent per square foot typed gives the gross rent, and the rent is saved on the parcel,
    ' now let to the tenant, and the screen is cleared.
    <Fact>
    Public Sub ParcelIsRentedOut()
        SignIn()
        Dim uc As New UcRProRentParcel
        Dim area As String = Nothing
        Dim gross As String = Nothing
        OpenTab(uc, "Rent", Sub()
                                ' Save is pressed with nothing keyed. Single on Messages at the
                                ' end shows this refusal raised no message.
                                uc.BtnSave.PerformClick()
                                uc.CmbFundCode.SetMyValue("FUND01")
                                uc.CmbStockCode.SetMyValue("PR001")
                                uc.CmbParcelCode.SetMyValue("PARCEL96")
                                ' Validated on the parcel box is raised by reflection, as when
                                ' focus leaves it. That is when the screen loads the parcel's
                                ' lettable area read next.
                                GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.CmbParcelCode, {EventArgs.Empty})
                                area = uc.TxtLettableArea.Text
                                uc.TxtRentPerSF.Text = "3.5"
                                ' Worked: 1,200 square feet × 3.5 per square foot = 4,200. This is
                                ' read straight after the rate is typed, so the gross follows the
                                ' rate at once.
                                gross = uc.TxtGrossRent.Text
                                uc.TxtRentPeriod.Text = "24"
                                uc.dtStartDate.DateTime = New Date(2026, 7, 1)
                                uc.TxtRentFreePeriod.Text = "2"
                                uc.TxtRentDeposit.Text = "8400"
                                uc.TxtOtherDeposit.Text = "500"
                                uc.CmbRentDepositType.SetMyValue("CSH")
                                uc.CmbTenant.SetMyValue("CUST01")
                                uc.CmbCP.SetMyValue("BRK01")
                                uc.TxtRemark.Text = "Two year lease"
                                uc.BtnSave.PerformClick()
                                ' An empty lettable area after the save is the sign that the
                                ' screen was cleared.
                                Assert.Equal("", uc.TxtLettableArea.Text)
                            End Sub)
        Assert.Equal("1200", area)
        Assert.Equal("4200", gross)
        Dim parcel As DataRow = Assert.Single(AppServer.Store.Table("aaProParcelPdf").Select("qParcelCode = 'PARCEL96'"))
        Assert.Equal(3.5, CDbl(parcel("RentPerSF")))
        Assert.Equal(4200.0, CDbl(parcel("GrossRent")))
        Assert.Equal(New Date(2026, 7, 1), CDate(parcel("AgreementStartDate")))
        Assert.Equal("CUST01", CStr(parcel("qCPCode")))
        ' RentedFlag 1 marks the parcel as let once the rent is saved.
        Assert.Equal(1, CInt(parcel("RentedFlag")))
        Assert.Equal(MainMdl.MYLanguage.Str_SuccessfullySaved, Assert.Single(Messages))
    End Sub
    ' Property > Rent: a gross rent typed that the lettable area does not divide evenly (1000 on the
    ' parcel's 1200 square feet) stays as typed, and the rent per square foot follows it.
    <Fact>
    Public Sub RentKeepsTheGrossRentTyped()
        SignIn()
        Dim uc As New UcRProRentParcel
        Dim gross As String = Nothing
        Dim perSF As String = Nothing
        OpenTab(uc, "Rent", Sub()
                                uc.CmbFundCode.SetMyValue("FUND01")
                                uc.CmbStockCode.SetMyValue("PR001")
                                uc.CmbParcelCode.SetMyValue("PARCEL96")
                                GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.CmbParcelCode, {EventArgs.Empty})
                                ' Typing the gross rent after loading the parcel must leave it as
                                ' typed, while the rate follows it.
                                uc.TxtGrossRent.Text = "1000"
                                gross = uc.TxtGrossRent.Text
                                perSF = uc.TxtRentPerSF.Text
                            End Sub)
        Assert.Equal("1000", gross)
        ' Worked: 1,000 / 1,200 = 0.8333…, shown to six decimals as 0.833333. The gross is not
        ' then rewritten as 0.833333 × 1,200.
        Assert.Equal("0.833333", perSF)
    End Sub
    ' Portfolio > Bond LCDNCD Process Flow: the bond picked shows its name and dates; an LCD moved more
    ' than 3 months asks first and, cancelled, stays on the page; dates moved within 3 months go on to
    ' the coupons (none: no reversal date), and Process on the result page stores the new LCD and NCD
    ' on the bond.
    <Fact>
    Public Sub BondLcdNcdIsChangedThroughTheWizard()
        SignIn()
        Dim frmLCDNCD = New FormBondLCDNCDWizard
        Dim nameShown As String = Nothing
        Dim lcdShown As Date
        Dim pageAfterCancel As String = Nothing
        Dim pageAfterNext As String = Nothing
        OpenDialog(frmLCDNCD, Sub()
                                  ' The wizard's AcceptButton is its Next button, pressed here
                                  ' through IButtonControl.PerformClick.
                                  Dim nextButton As IButtonControl = frmLCDNCD.AcceptButton
                                  ' The first Next moves to the page holding the bond fields, so
                                  ' the stock code below is set on that page.
                                  nextButton.PerformClick()
                                  frmLCDNCD.cmbStockCode.EditValue = "BND96"
                                  ' The name and last coupon date are read right after the stock
                                  ' code is set, which shows that picking the bond fills them.
                                  nameShown = frmLCDNCD.TxtBndName.Text
                                  lcdShown = frmLCDNCD.dtpLCD.DateTime
                                  frmLCDNCD.dtpLCD.DateTime = New Date(2026, 5, 15)
                                  ' Cancel is queued for the question Next asks when the date
                                  ' moves more than three months. The wizard must stay on the bond
                                  ' page.
                                  Answers.Enqueue(DialogResult.Cancel)
                                  nextButton.PerformClick()
                                  pageAfterCancel = frmLCDNCD.WCBondLCDNCD.SelectedPage.Name
                                  frmLCDNCD.dtpLCD.DateTime = New Date(2026, 10, 15)
                                  frmLCDNCD.dtpNCD.DateTime = New Date(2027, 4, 15)
                                  ' These dates are moved less than three months, so Next asks
                                  ' nothing, uses no queued answer and goes on to the coupon page.
                                  nextButton.PerformClick()
                                  pageAfterNext = frmLCDNCD.WCBondLCDNCD.SelectedPage.Name
                                  ' The reversal date is disabled because no coupon needs
                                  ' reversing.
                                  Assert.False(frmLCDNCD.DTPReversalDate.Enabled)
                                  nextButton.PerformClick()
                                  frmLCDNCD.btnProcess.PerformClick()
                              End Sub)
        Assert.Equal("Kiara Capital 4.25% 2030", nameShown)
        Assert.Equal(New Date(2026, 9, 15), lcdShown)
        Assert.Equal("WPGBondSecurity", pageAfterCancel)
        Assert.Equal("WPGBndCouponTrn", pageAfterNext)
        Dim bond As DataRow = Assert.Single(AppServer.Store.Table("aaBndSecurityPdf").Select("qStockCode = 'BND96'"))
        Assert.Equal(New Date(2026, 10, 15), CDate(bond("LCD")))
        Assert.Equal(New Date(2027, 4, 15), CDate(bond("NCD")))
        ' Two messages are expected: the three-month question that was cancelled and the final
        ' result.
        Assert.Equal(2, Messages.Count)
        Assert.Equal("Update Bond LCD NCD Done.", Messages.Last())
    End Sub
    ' Loan > Transaction: the approved loan accounts are offered; a fund picked before the loan account
    ' is refused and cleared; a drawdown on an account takes the account's currency, rate (its stored
    ' fractions: 5.25% plus 2.00%) and interest type (2, Floating), pays out the principal and interest
    ' less the expenses, and Save records it as a loan event of the account. Edit lists the account's
    ' drawdowns of the trade date alone, with the account, and the one chosen is loaded again. The
    ' drawdown opens the loan's position: O/S Holding lists it alone for the account, its principal
    ' outstanding, and a payment installment picked from it moves the next payment date on by the
    ' loan's frequency (annual) and takes its principal off. Reversal of the installment and then the
    ' drawdown takes them off the event list, and the account has no holding left. The sample loan
    ' LNAGE961, picked in O/S Holding's look-up, is repaid from its overdue installment (10/10/2026).
    <Fact>
    Public Sub LoanDrawdownIsSaved()
        SignIn()
        Dim remark As String = "Drawdown " & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRLLoanTransaction
        Dim fundAfterRefusal As String = Nothing
        ' These variables receive what the screen shows after the account is picked. They are
        ' asserted once the whole tab body has run.
        Dim currency As String = Nothing, intType As String = Nothing, spread As String = Nothing
        Dim rate As Decimal
        Dim netProceed As Decimal
        Dim offered As List(Of String) = Nothing, listedEvents As List(Of String) = Nothing, listedAccounts As List(Of String) = Nothing
        Dim accountLoaded As String = Nothing, principalLoaded As Decimal
        Dim holdingsListed As List(Of String) = Nothing, principalListed As List(Of String) = Nothing, principalOS As String = Nothing, principalAfterPayment As String = Nothing
        Dim paymentDates As Date() = Nothing, listedAfterReversal As List(Of String) = Nothing, holdingsAfterReversal As List(Of String) = Nothing
        Dim sampleShown As Object() = Nothing
        Dim clickLink = Sub(caption As String)
                            ' The link is found by its caption among the screen's controls.
                            ' OnLinkClicked is Protected and is raised by reflection with the
                            ' link's first Link, as a user's click on the caption would.
                            Dim link As LinkLabel = UiDriver.AllControls(uc).OfType(Of LinkLabel)().First(Function(l) l.Text = caption)
                            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                        End Sub
        OpenTab(uc, "Loan Transaction", Sub()
                                            ' The Transaction Type links are indented by their margin, not by padding, whose caption Mono's LinkLabel clips.
                                            Assert.All(UiDriver.AllControls(uc).OfType(Of LinkLabel)(), Sub(l) Assert.True(l.Padding.Left = 0 AndAlso l.Left >= 18, l.Text))
                                            uc.cmbFundCode.SetMyValue("FUND01")
                                            ' The fund is picked before any loan account and is
                                            ' read back straight away. An empty value shows the
                                            ' screen refused and cleared it.
                                            fundAfterRefusal = CStr(uc.cmbFundCode.EditValue)
                                            ' the account typed in part is looked up
                                            uc.cmbLoanAccCode.Controls.OfType(Of ComboBox)().First().Text = "L"
                                            GetType(LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.cmbLoanAccCode, Nothing)
                                            offered = CType(uc.cmbLoanAccCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qLoanAccCode"))).ToList()
                                            uc.cmbLoanAccCode.EditValue = "LOANAC02"
                                            currency = uc.txtCurrCode.Text
                                            intType = uc.lblIntTypeDesc.Text
                                            rate = uc.calcIntRate.Value
                                            spread = uc.lblIntPlusDesc.Text
                                            ' The fund is set again now that an account is chosen,
                                            ' because the first attempt was cleared.
                                            uc.cmbFundCode.SetMyValue("FUND01")
                                            uc.dtpTradeDate.EditValue = New Date(2026, 11, 2)
                                            uc.calcPrincipalAmt.Value = 1000000D
                                            uc.calcInterestAmt.Value = 5000D
                                            uc.calcExpenses.Value = 200D
                                            ' Worked: 1,000,000 principal + 5,000 interest − 200
                                            ' expenses = 1,004,800, shown as −1,004,800 because
                                            ' the drawdown pays money out.
                                            netProceed = uc.calcSCNetProceed.Value
                                            uc.mmRemarks.Text = remark
                                            uc.btnSave.PerformClick()
                                            ' The principal reading 0 after Save shows the screen
                                            ' was cleared.
                                            Assert.Equal(0D, uc.calcPrincipalAmt.Value)
                                            ' This handler takes the transaction list that the
                                            ' Edit link below opens. It lists the drawdowns of the
                                            ' account on the trade date and selects the first one.
                                            WhenShown(Of FormRLTransactionList)(Sub(f)
                                                                                    f.cmbLoanAccCode.SetMyValue("LOANAC02")
                                                                                    f.cmbTranCode.SetMyValue("LD")
                                                                                    f.dtpTradeDate.EditValue = New Date(2026, 11, 2)
                                                                                    f.btnList.PerformClick()
                                                                                    listedEvents = ListedIn(f.gcLoanTran, "qEventTrxID")
                                                                                    listedAccounts = ListedIn(f.gcLoanTran, "ContractNote")
                                                                                    f.gvLoanTran.FocusedRowHandle = 0
                                                                                    f.btnSelect.PerformClick()
                                                                                End Sub)
                                            clickLink("Edit")
                                            accountLoaded = CStr(uc.cmbLoanAccCode.EditValue)
                                            principalLoaded = uc.calcPrincipalAmt.Value
                                            clickLink("Payment Installment")
                                            ' This handler takes the holding list that btnHolding
                                            ' opens after the Payment Installment link. It selects
                                            ' the first holding of LOANAC02.
                                            WhenShown(Of FormRLLoanHolding)(Sub(f)
                                                                                f.cmbLoanAccCode.SetMyValue("LOANAC02")
                                                                                f.btnList.PerformClick()
                                                                                holdingsListed = ListedIn(f.gcLoan, "qMasterID")
                                                                                principalListed = ListedIn(f.gcLoan, "UnitFaceValue")
                                                                                f.gvLoan.FocusedRowHandle = 0
                                                                                f.btnSelect.PerformClick()
                                                                            End Sub)
                                            uc.btnHolding.PerformClick()
                                            principalOS = uc.lblPrincipalOS.Text
                                            ' The last and next payment dates are read before the
                                            ' installment is saved. The next date lies one year
                                            ' after the last, because the loan pays annually.
                                            paymentDates = {uc.dtpLPD.DateTime, uc.dtpNPD.DateTime}
                                            ' Worked: 200,000 principal paid against the 1,000,000
                                            ' outstanding leaves 800,000, as the second holding
                                            ' read below shows.
                                            uc.calcPrincipalAmt.Value = 200000D
                                            uc.calcInterestAmt.Value = 6000D
                                            uc.btnSave.PerformClick()
                                            WhenShown(Of FormRLLoanHolding)(Sub(f)
                                                                                f.cmbLoanAccCode.SetMyValue("LOANAC02")
                                                                                f.btnList.PerformClick()
                                                                                f.gvLoan.FocusedRowHandle = 0
                                                                                f.btnSelect.PerformClick()
                                                                            End Sub)
                                            uc.btnHolding.PerformClick()
                                            principalAfterPayment = uc.lblPrincipalOS.Text
                                            ' Each call lists one transaction code on one trade
                                            ' date, ticks the first row's Select and reverses it.
                                            ' The reversal of the list below relies on that first
                                            ' row being the one booked here.
                                            Dim reverse = Sub(f As FormRLTransactionList, code As String, tradeDate As Date)
                                                              f.cmbLoanAccCode.SetMyValue("LOANAC02")
                                                              f.cmbTranCode.SetMyValue(code)
                                                              f.dtpTradeDate.EditValue = tradeDate
                                                              f.btnList.PerformClick()
                                                              f.gvLoanTran.SetRowCellValue(0, "Select", True)
                                                              f.btnReverse.PerformClick()
                                                          End Sub
                                            WhenShown(Of FormRLTransactionList)(Sub(f)
                                                                                    ' The installment is reversed before the drawdown it
                                                                                    ' was booked on. The drawdown is then listed again
                                                                                    ' to check that nothing remains.
                                                                                    reverse(f, "LP", uc.dtpTradeDate.DateTime)
                                                                                    reverse(f, "LD", New Date(2026, 11, 2))
                                                                                    f.cmbLoanAccCode.SetMyValue("LOANAC02")
                                                                                    f.cmbTranCode.SetMyValue("LD")
                                                                                    f.dtpTradeDate.EditValue = New Date(2026, 11, 2)
                                                                                    f.btnList.PerformClick()
                                                                                    listedAfterReversal = ListedIn(f.gcLoanTran, "qEventTrxID")
                                                                                    f.Close()
                                                                                End Sub)
                                            clickLink("Reversal")
                                            ' This handler takes the holding list that btnHolding
                                            ' opens right after the next Payment Installment link.
                                            ' It records LOANAC02's holdings, which must now be
                                            ' empty.
                                            WhenShown(Of FormRLLoanHolding)(Sub(f)
                                                                                f.cmbLoanAccCode.SetMyValue("LOANAC02")
                                                                                f.btnList.PerformClick()
                                                                                holdingsAfterReversal = ListedIn(f.gcLoan, "qMasterID")
                                                                                f.Close()
                                                                            End Sub)
                                            clickLink("Payment Installment")
                                            uc.btnHolding.PerformClick()
                                            ' This second handler is registered only after the
                                            ' first holding list has closed, so it takes the list
                                            ' that the next btnHolding opens and picks the sample
                                            ' loan there.
                                            WhenShown(Of FormRLLoanHolding)(Sub(f)
                                                                                PickFromList(f, "cmbLoanAccCode", "LNAGE961")
                                                                                f.btnList.PerformClick()
                                                                                f.gvLoan.FocusedRowHandle = 0
                                                                                f.btnSelect.PerformClick()
                                                                            End Sub)
                                            uc.btnHolding.PerformClick()
                                            ' Worked: the sample loan shows 355,000 outstanding,
                                            ' and its next payment date falls one month after its
                                            ' last, because it pays monthly.
                                            sampleShown = {uc.lblPrincipalOS.Text, uc.dtpLPD.DateTime, uc.dtpNPD.DateTime}
                                            uc.calcPrincipalAmt.Value = 10000D
                                            uc.calcInterestAmt.Value = 1775D
                                            uc.mmRemarks.Text = remark & " LNAGE961"
                                            uc.btnSave.PerformClick()
                                        End Sub)
        Assert.Subset(New HashSet(Of String)(offered), New HashSet(Of String) From {"LOANAC01", "LOANAC02", "LN2026003", "LNAGE961", "LNAGE962"})
        Assert.Equal("", fundAfterRefusal)
        Assert.Equal("USD", currency)
        Assert.Equal("Floating", intType)
        ' The rate is the sum of the stored fractions, 0.0525 + 0.02 = 0.0725, shown in the calc
        ' edit as a fraction and not as a percent.
        Assert.Equal(0.0725D, rate)
        Assert.Equal("2.00%", spread)
        Assert.Equal(-1004800D, netProceed)
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("BoAAAPositionTrn").Select("Remarks = '" & remark & "'"))
        Assert.Equal("LD", CStr(saved("qTrnCode")))
        Assert.Equal("LOANAC02", CStr(saved("ContractNote")))
        Assert.Equal("FUND01", CStr(saved("qFundCode")))
        Assert.Equal(New Date(2026, 11, 2), CDate(saved("AccDate")))
        Assert.Equal(1000000D, CDec(saved("UnitFaceValue")))
        Assert.Equal(-1004800D, CDec(saved("SCNetProceed")))
        Assert.Equal({CStr(saved("qEventTrxID"))}, listedEvents.ToArray())
        Assert.Equal({"LOANAC02"}, listedAccounts.ToArray())
        Assert.Equal("LOANAC02", accountLoaded)
        Assert.Equal(1000000D, principalLoaded)
        Assert.Equal({CStr(saved("qEventTrxID"))}, holdingsListed.ToArray())
        Assert.Equal(1000000D, CDec(principalListed.Single()))
        Assert.Equal("1,000,000.00", principalOS)
        Assert.Equal("800,000.00", principalAfterPayment)
        ' The two payment dates sit one year apart, matching the annual frequency, and were read
        ' before the installment moved them on.
        Assert.Equal({New Date(2026, 1, 3), New Date(2027, 1, 4)}, paymentDates)
        Assert.Empty(listedAfterReversal)
        Assert.Empty(holdingsAfterReversal)
        Assert.Equal(New Object() {"355,000.00", New Date(2026, 10, 10), New Date(2026, 11, 10)}, sampleShown)
        Dim repaid As DataRow = Assert.Single(AppServer.Store.Table("BoAAAPositionTrn").Select("Remarks = '" & remark & " LNAGE961'"))
        ' The repayment of the sample loan is booked under FUND02 and its own master id, both
        ' taken from the holding picked and not from the earlier account.
        Assert.Equal({"LP", "LNAGE961", "LONAGE961", "FUND02"}, {CStr(repaid("qTrnCode")), CStr(repaid("ContractNote")), CStr(repaid("qMasterID")), CStr(repaid("qFundCode"))})
        Assert.Equal({"Please Select Loan Account Code!", "Record(s) Save!", "Record(s) Save!", "Reversal Done!", "Reversal Done!", "Record(s) Save!"}, Messages.ToArray())
    End Sub
    ' Loan > Approval: List shows the applications pending or rejected applied for within the dates,
    ' with the borrower's name, and sums them by status; Reject answered No leaves the focused one
    ' pending, answered Yes rejects it.
    <Fact>
    Public Sub LoanApplicationIsRejected()
        SignIn()
        Dim uc As New UcRLAppApproval
        Dim listed As List(Of DataRow) = Nothing
        Dim pendingSum As DataRow = Nothing
        Dim statusAfterNo As String = Nothing
        Dim afterYes As DataRow = Nothing
        Dim codes As Func(Of List(Of String)) = Function() CType(uc.gcLoanApp.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qLoanAccCode"))).ToList()
        ' the Reject button of the grid's row, as the grid raises its click
        Dim clickReject As Action = Sub() GetType(DevExpress.XtraEditors.Repository.RepositoryItem).GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.btnReject, {uc.btnReject, EventArgs.Empty})
        OpenTab(uc, "Loan Approval", Sub()
                                         ' The application list is the document filling the room the filter panels leave.
                                         Assert.Equal({uc.panelContainer1.Right, uc.ClientSize.Width}, {uc.dpAppList.Left, uc.dpAppList.Right})
                                         uc.dtpAppStartDate.EditValue = New Date(2026, 8, 1)
                                         uc.dtpAppEndDate.EditValue = New Date(2026, 8, 5)
                                         uc.btnList.PerformClick()
                                         ' The table is copied so the captured rows keep their
                                         ' values. The Reject that follows changes the grid's own
                                         ' rows.
                                         listed = CType(uc.gcLoanApp.DataSource, DataTable).Copy().Rows.Cast(Of DataRow)().ToList()
                                         pendingSum = CType(uc.gcLoanAppSum.DataSource, DataTable).Copy().Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("LoanDetail")) = "Pending")
                                         ' The application is focused by its index in the listed
                                         ' table before each Reject, because Reject acts on the
                                         ' focused row.
                                         uc.gvLoanApp.FocusedRowHandle = codes().IndexOf("LOANAP96")
                                         Answers.Enqueue(DialogResult.No)
                                         clickReject()
                                         ' The status is read from the store right after the No
                                         ' answer, so the assert checks that nothing was written,
                                         ' not only the screen.
                                         statusAfterNo = CStr(AppServer.Store.Table("BoLonApplicationSdf").Select("qLoanAccCode = 'LOANAP96'")(0)("Status"))
                                         Answers.Enqueue(DialogResult.Yes)
                                         clickReject()
                                         afterYes = CType(uc.gcLoanApp.DataSource, DataTable).Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("qLoanAccCode")) = "LOANAP96")
                                     End Sub)
        Dim mine As DataRow = Assert.Single(listed)
        Assert.Equal("LOANAP96", CStr(mine("qLoanAccCode")))
        Assert.Equal("Pending", CStr(mine("StatusDesc")))
        Assert.Equal(750000D, CDec(mine("LoanAmount")))
        Assert.Equal("Sunrise Development Sdn Bhd", CStr(mine("BorrowerName")))
        Assert.Equal(1, CInt(pendingSum("DataCount")))
        Assert.Equal(750000D, CDec(pendingSum("Value")))
        Assert.Equal("P", statusAfterNo)
        Assert.Equal("Rejected", CStr(afterYes("StatusDesc")))
        Assert.Equal("R", CStr(AppServer.Store.Table("BoLonApplicationSdf").Select("qLoanAccCode = 'LOANAP96'")(0)("Status")))
        ' Messages starting with "Are you sure" are the confirmation questions and are filtered
        ' out. What remains is the cancellation and the rejection.
        Assert.Equal({"Action cancelled!", "Loan application account code LOANAP96 rejected."}, Messages.Where(Function(m) Not m.StartsWith("Are you sure")).ToArray())
    End Sub
    ' Loan > Approval: the Approve button of a pending application's row, clicked in the grid, opens the
    ' approval dialog on it; saved with its terms filled in, the application is approved (gone from the
    ' pending list, listed in Edit Approval) and its loan master is stored for the loan's borrower and
    ' currency, which the other loan screens read; its Edit button opens the master's terms again, as
    ' it opens the sample approved loan LOANAC01's, and LNAGE961's. Projected Schedule then works the
    ' loan's schedule out from its terms as edited: monthly payments of 1,900 principal and interest from
    ' 2026-10-22 (the first 412.50 interest at 5% on 99,000 and 1,487.50 principal) repay it by 2031-08-22,
    ' the 59th, a month before its maturity. Approved from the grid's own click as the last one listed, it
    ' leaves the list empty and no error box.
    <Fact>
    Public Sub LoanApplicationIsApproved()
        SignIn()
        Dim code As String = "LP" & DateTime.Now.ToString("HHmmssfff")
        Dim apps As DataTable = AppServer.Store.Table("BoLonApplicationSdf")
        Dim app As DataRow = apps.NewRow()
        ' The new application copies every value of LOANAP98 and changes only the code and the
        ' applied date. This places it inside the range listed below as the run's own pending
        ' application.
        app.ItemArray = apps.Select("qLoanAccCode = 'LOANAP98'")(0).ItemArray
        app("qLoanAccCode") = code
        app("AppDate") = New Date(2026, 9, 22)
        apps.Rows.Add(app)
        Dim uc As New UcRLAppApproval
        Dim pendingAfter As List(Of String) = Nothing
        Dim approvedListed As List(Of String) = Nothing
        Dim dialogCode As String = Nothing
        Dim editedFreq As Integer = -1
        Dim cutOff As List(Of String) = Nothing
        Dim sampleShown As Object() = Nothing, agedShown As Object() = Nothing
        ' the button cell of an application's row, clicked as the user clicks it (the grid's own mouse click)
        Dim clickCell As Action(Of String, String) = Sub(caption, account)
                                                 ' The grid's inner DataGridView is used so that the
                                                 ' click lands on a real cell rectangle. The column
                                                 ' is the visible one whose header matches the
                                                 ' caption, and the row is the account's index in the
                                                 ' listed table.
                                                 Dim rows As DataGridView = uc.gcLoanApp.Controls.OfType(Of DataGridView)().First()
                                                 Dim column As Integer = rows.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible AndAlso c.HeaderText = caption).Index
                                                 Dim cell As System.Drawing.Rectangle = rows.GetCellDisplayRectangle(column, ListedIn(uc.gcLoanApp, "qLoanAccCode").IndexOf(account), False)
                                                 ' A left click five pixels inside the cell's
                                                 ' top-left corner is raised through OnMouseClick.
                                                 ' DoEvents then lets any work posted by that click
                                                 ' run before the next step reads the grid.
                                                 GetType(DataGridView).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rows, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)})
                                                 Application.DoEvents()
                                             End Sub
        OpenTab(uc, "Loan Approval", Sub()
                                         uc.dtpAppStartDate.EditValue = New Date(2026, 9, 21)
                                         uc.dtpAppEndDate.EditValue = New Date(2026, 9, 30)
                                         uc.btnList.PerformClick()
                                         ' A row's Approve button, with no width of its own, is as wide as its caption.
                                         Dim rows As DataGridView = uc.gcLoanApp.Controls.OfType(Of DataGridView)().First()
                                         Dim approveCell As System.Drawing.Rectangle = rows.GetCellDisplayRectangle(rows.Columns("gccApprove").Index, 0, False)
                                         ' CellButtons is a non-public view method returning each
                                         ' editor button with its drawn rectangle. Single asserts
                                         ' the cell draws exactly one button.
                                         Dim approveButton As System.Drawing.Rectangle = CType(GetType(DevExpress.XtraGrid.Views.Base.ColumnView).GetMethod("CellButtons", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.gvLoanApp, {uc.btnApprove, approveCell}), List(Of KeyValuePair(Of DevExpress.XtraEditors.Controls.EditorButton, System.Drawing.Rectangle))).Single().Value
                                         Assert.True(approveButton.Width >= TextRenderer.MeasureText("Approve", rows.Font).Width, "Approve is " & approveButton.Width & " px wide")
                                         WhenShown(Of FormRLAppApproval)(Sub(f)
                                                                             dialogCode = f.txtLoanAccCode.Text
                                                                             ' every field lies whole in its panel, as each panel in the scaled layout
                                                                             cutOff = AllControls(f.lcLoanApproval).Where(Function(c) c.Visible AndAlso Not c.Parent.ClientRectangle.Contains(c.Bounds)).Select(Function(c) c.Name & " " & c.Bounds.ToString()).ToList()
                                                                             f.txtLoanName.Text = "Warehouse term loan"
                                                                             f.txtLoanKind.Text = "Term"
                                                                             f.txtLoanStructure.Text = "Bullet"
                                                                             f.cmbLoanType.SelectedIndex = 1
                                                                             f.cmbLoanNature.SelectedIndex = 0
                                                                             f.cmbLoanCallable.SelectedIndex = 0
                                                                             f.dtpFirstPymtDate.EditValue = New Date(2026, 10, 22)
                                                                             f.dtpIntAccrualDate.EditValue = New Date(2026, 9, 22)
                                                                             f.dtpNextPymtDate.EditValue = New Date(2026, 10, 22)
                                                                             f.dtpMaturityDate.EditValue = New Date(2031, 9, 22)
                                                                             f.calcIntRate.Value = 0.05D
                                                                             f.cmbIntType.SelectedIndex = 1
                                                                             f.cmbPymtStructure.SelectedIndex = 2
                                                                             ' Payment frequency index 2 is stored as "M". The
                                                                             ' same index, 2, must come back when the approval is
                                                                             ' edited.
                                                                             f.cmbPymtFreq.SelectedIndex = 2
                                                                             f.cmbIntCmpdFreq.SelectedIndex = 2
                                                                             f.txtLoanTerm.Text = "60"
                                                                             f.txtAmortisationPeriod.Text = "5"
                                                                             f.calcPymtAmt.Value = 1870D
                                                                             f.btnSave.PerformClick()
                                                                         End Sub)
                                         clickCell("Approve", code)
                                         pendingAfter = ListedIn(uc.gcLoanApp, "qLoanAccCode")
                                         ' Mode index 1 lists approved applications. The Edit
                                         ' button cell is then clicked on this list, both for this
                                         ' run's application and for the two samples.
                                         uc.rgMode.SelectedIndex = 1
                                         uc.btnList.PerformClick()
                                         approvedListed = ListedIn(uc.gcLoanApp, "qLoanAccCode")
                                         WhenShown(Of FormRLAppApproval)(Sub(f)
                                                                             editedFreq = f.cmbPymtFreq.SelectedIndex
                                                                             ' Only the payment amount is changed on edit, to
                                                                             ' 1,900. The master keeps the monthly frequency,
                                                                             ' which the asserts after the tab check twice.
                                                                             f.calcPymtAmt.Value = 1900D
                                                                             f.btnSave.PerformClick()
                                                                         End Sub)
                                         clickCell(MainMdl.MYLanguage.Col_Edit, code)
                                         ' The start date is moved back so that the listing also
                                         ' includes the older sample loans, whose Edit cells are
                                         ' clicked next.
                                         uc.dtpAppStartDate.EditValue = New Date(2026, 1, 1)
                                         uc.btnList.PerformClick()
                                         ' Each handler is registered just before the Edit click
                                         ' that opens its dialog, so it reads the terms of that
                                         ' loan alone.
                                         WhenShown(Of FormRLAppApproval)(Sub(f) sampleShown = {f.cmbLoanType.Text, f.cmbLoanNature.Text, f.txtLoanKind.Text, f.txtLoanName.Text, f.cmbPymtFreq.Text, f.cmbIntCmpdFreq.Text, f.calcAuthorizedAmt.Value})
                                         clickCell(MainMdl.MYLanguage.Col_Edit, "LOANAC01")
                                         WhenShown(Of FormRLAppApproval)(Sub(f) agedShown = {f.txtLoanName.Text, f.cmbPymtFreq.Text, f.calcAuthorizedAmt.Value, f.dtpNextPymtDate.DateTime})
                                         clickCell(MainMdl.MYLanguage.Col_Edit, "LNAGE961")
                                     End Sub)
        Assert.Equal(code, dialogCode)
        Assert.Empty(cutOff)
        Assert.DoesNotContain(code, pendingAfter)
        Assert.Contains(code, approvedListed)
        Assert.Equal("A", CStr(apps.Select("qLoanAccCode = '" & code & "'")(0)("Status")))
        Dim master As DataRow = Assert.Single(AppServer.Store.Table("BoLonApplicationMstSdf").Select("qLoanAccCode = '" & code & "'"))
        Assert.Equal("Warehouse term loan", CStr(master("LoanName")))
        Assert.Equal("M", CStr(master("PymtFreq")))
        Assert.Equal(0.05D, CDec(master("IntRate")))
        Assert.Equal(99000D, CDec(master("AuthorizedAmt")))
        Assert.Equal("BORROW01", CStr(master("qBorrowerCode")))
        Assert.Equal("MYR", CStr(master("qCurrencyCode")))
        Assert.Equal(2, editedFreq)
        Assert.Equal(1900D, CDec(master("PymtAmt")))
        Assert.Equal("M", CStr(master("PymtFreq")))
        Assert.Equal({String.Format(MainMdl.MYLanguage.Str_LoanApproved, code), "Record Saved"}, Messages.ToArray())
        Assert.Equal(New Object() {"Conventional", "Syndication", "Term", "Working capital term loan", "Annually", "Annually", 10000D}, sampleShown)
        Assert.Equal(New Object() {"Bridging loan LNAGE961", "Monthly", 365000D, New Date(2026, 10, 10)}, agedShown)
        Dim schedule As New UcRLProjectedSchedule
        Dim projected As String() = Nothing
        OpenTab(schedule, "Projected Schedule", Sub()
                                                    schedule.cmbLoanAccCode.SetMyValue(code)
                                                    schedule.btnProject.PerformClick()
                                                    Dim column = Function(name As String) ListedIn(schedule.gcProjSchedule, name)
                                                    ' The schedule is reduced to its row count, the
                                                    ' first payment date, the first principal and
                                                    ' interest, the last payment date and the final
                                                    ' balance. Format "0.##" drops trailing zeros, so
                                                    ' 1,487.50 becomes "1487.5".
                                                    projected = {CStr(column("NPD").Count), CDate(column("NPD").First()).ToString("yyyy-MM-dd"), CDec(column("PrincipalPaid").First()).ToString("0.##"), CDec(column("IntPaid").First()).ToString("0.##"),
                                                                 CDate(column("NPD").Last()).ToString("yyyy-MM-dd"), CDec(column("EndBal").Last()).ToString("0.##")}
                                                End Sub)
        Assert.Equal({"59", "2026-10-22", "1487.5", "412.5", "2031-08-22", "0"}, projected)
    End Sub
    ' Derivative > Linked Note Order (Private Banking > Linked Note Order opens the same screen): the
    ' note's code is made of its settlement currency and the counterparty's code; an order whose fund
    ' lines miss the principal by a cent is refused, one that does is saved line by line under a
    ' new order number and the screen is cleared; so is a DCI order (USD/MYR, BNK01, base USD, yield to
    ' bank 5%, 91 days, strike 4.25, FUND01 20,000.20 + FUND02 10,000.10 = 30,000.30). DERIVATIVE > Linked
    ' Note Allocation's List > Edit of the DCI order, then Clear, or List again, clears the screen with
    ' no error box; its Save at yield 0 is refused, and at 5% again deals it with each line's maturity
    ' interest worked out again (249.32, 124.66). List > Edit opens a second
    ' order, priced at 98%, with its yield to bank (4.85%), LN price and its line's interest
    ' received (10,000); dealt at 450,000.50 (invested 441,000.49, 105,882.47 units at
    ' strike 4.25, rate 0.8, interest 9,000.01) it is stored and listed at that amount, its investment
    ' amount as paid (negative), units, start and expiry dates, rate, LN price and maturity interest,
    ' and Edit reopens it with them. The first order's List >
    ' Cancel (current market yield 4.6) marks its line cancelled and keeps its fund, amount and yield.
    <Fact>
    Public Sub LinkedNoteOrderIsSaved()
        SignIn()
        Dim remark As String = "LN order " & DateTime.Now.ToString("HHmmssfff")
        Dim dealtRemark As String = remark & " dealt", dciRemark As String = remark & " DCI"
        Dim uc As New UcRDLNKOrder
        Dim stockCode As String = Nothing
        Dim orderAfterSave As String = Nothing
        Dim enterOrder = Sub(fund As String, note As String)
                             uc.cmbCP.SetMyValue("CPP5")
                             uc.cmbSettCurr.SetMyValue("USD")
                             ' The stock code is read just after the counterparty and settlement
                             ' currency are set, the two parts the note's code is built from.
                             stockCode = uc.txtStockCode.Text
                             uc.txtTenor.Text = "120"
                             uc.cmbExcelBasis.SelectedIndex = 1
                             uc.cmbUnderlyingAsset.SetMyValue("GOLD")
                             uc.calcStrikePrice.Value = 4.25D
                             uc.calcPrincipalAmt.Value = 500000D
                             uc.gvLNKOrder.FocusedRowHandle = 0
                             uc.gvLNKOrder.SetRowCellValue(0, uc.gccFundCode, fund)
                             uc.gvLNKOrder.SetRowCellValue(0, uc.gccOrderAmount, 500000.0)
                             uc.mmRemakrs.Text = note
                             uc.calcWSYield.Value = 0.0485D
                         End Sub
        OpenTab(uc, "Linked Note Order", Sub()
                                             enterOrder("FUND01", remark)
                                             ' The principal is set one cent below the fund line's
                                             ' 500,000. This makes the first Save the refused one,
                                             ' and the refusal is the first message asserted.
                                             uc.calcPrincipalAmt.Value = 499999.99D
                                             uc.btnSave.PerformClick()
                                             uc.calcPrincipalAmt.Value = 500000D
                                             uc.btnSave.PerformClick()
                                             ' An empty order id after the second save shows the
                                             ' screen was cleared and assigned the id only to the
                                             ' stored lines.
                                             orderAfterSave = uc.txtLnkOrderID.Text
                                             enterOrder("FUND01", dealtRemark)
                                             ' This order is the second one, priced at 98%. The
                                             ' allocation screen later deals it at 450,000.50.
                                             uc.calcLNPrice.Value = 0.98D
                                             uc.btnSave.PerformClick()
                                             uc.rdgLinkedType.SelectedIndex = 1
                                             uc.cmbCurrencyPair.SetMyValue("USD/MYR")
                                             uc.cmbBaseCurr.SetMyValue("USD")
                                             uc.txtTenor.Text = "91"
                                             uc.cmbExcelBasis.SelectedIndex = 1
                                             uc.calcWSYield.Value = 0.05D
                                             uc.cmbCP.SetMyValue("BNK01")
                                             uc.calcStrikePrice.Value = 4.25D
                                             uc.calcPrincipalAmt.Value = 30000.3D
                                             uc.gvLNKOrder.SetRowCellValue(0, uc.gccFundCode, "FUND01")
                                             uc.gvLNKOrder.SetRowCellValue(0, uc.gccOrderAmount, 20000.2)
                                             ' Enter raised through OnKeyUp on the inner grid adds
                                             ' the second fund line, which is then focused and
                                             ' filled for FUND02.
                                             GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(AllControls(uc.gcLNKOrder).OfType(Of DataGridView)().First(), {New KeyEventArgs(Keys.Enter)})
                                             uc.gvLNKOrder.FocusedRowHandle = 1
                                             uc.gvLNKOrder.SetRowCellValue(1, uc.gccFundCode, "FUND02")
                                             uc.gvLNKOrder.SetRowCellValue(1, uc.gccOrderAmount, 10000.1)
                                             uc.mmRemakrs.Text = dciRemark
                                             uc.btnSave.PerformClick()
                                         End Sub)
        Dim orderMessages As String() = Messages.ToArray()
        ' Each order is found by the remarks it was saved with, which are unique to this run
        ' because of the time stamp.
        Dim orderOf = Function(note As String) CStr(AppServer.Store.Table("FoLnkPositionTrn").Select("Remarks = '" & note & "'")(0)("qLnkOrderID"))
        Dim orderID As String = orderOf(remark), dealtID As String = orderOf(dealtRemark), dciID As String = orderOf(dciRemark)
        Dim pickOrder = Sub(f As FormLNKFoTrnListing, button As String, id As String)
                            Dim view = ViewOf(f, "gcDCIFoTrnList")
                            view.FocusedRowHandle = ShownIn(view, "qLnkOrderID").IndexOf(id)
                            Press(f, button)
                        End Sub
        Dim allocation As New UCRDLNKDealEntry
        Dim ytBank As Decimal = 0
        ' The eight values read are amount, settle amount, units, rate, start date, expiry date,
        ' LN price and interest received. They are converted to strings, so one array compares
        ' with both the listing and the reopened order.
        Dim shown = Function() New Object() {allocation.gvLNKDeal.GetRowCellValue(0, allocation.gccAmount), allocation.gvLNKDeal.GetRowCellValue(0, "SettleAmount"), allocation.gvLNKDeal.GetRowCellValue(0, "AltCurUFV"),
                                             allocation.gvLNKDeal.GetRowCellValue(0, "ExchgRateSF"), allocation.dtpStartSettleDate.EditValue, allocation.dtpExpiryDate.EditValue,
                                             allocation.calcLNPrice.Value, allocation.gvLNKDeal.GetRowCellValue(0, allocation.gccIntReceived)}.Select(Function(v) Convert.ToString(v)).ToArray()
        Dim dealtShown As String() = Nothing, listedShown As String() = Nothing, reopened As String() = Nothing, loaded As String() = Nothing, cleared As String() = Nothing
        OpenTab(allocation, "Linked Note Allocation", Sub()
                                                          WhenShown(Of FormLNKFoTrnListing)(Sub(f) pickOrder(f, "btnEdit", dciID))
                                                          Press(allocation, "btnList")
                                                          ' Clear follows an Edit and List of the DCI order.
                                                          ' The screen must be left with no deal id and a
                                                          ' single empty fund line.
                                                          Press(allocation, "btnClear")
                                                          cleared = {allocation.lblDealIDDesc.Text, CStr(allocation.gvLNKDeal.RowCount), Convert.ToString(allocation.gvLNKDeal.GetRowCellValue(0, allocation.gccFundCode))}
                                                          WhenShown(Of FormLNKFoTrnListing)(Sub(f) pickOrder(f, "btnEdit", dciID))
                                                          Press(allocation, "btnList")
                                                          ' A yield to bank of 0 must be refused on Save.
                                                          ' Saving again at 5% deals the DCI order, with
                                                          ' interest 20,000.20 × 0.05 × 91 / 365 = 249.32 and
                                                          ' 10,000.10 × 0.05 × 91 / 365 = 124.66.
                                                          allocation.calcYTBank.Value = 0D
                                                          Press(allocation, "btnSave")
                                                          allocation.calcYTBank.Value = 0.05D
                                                          Press(allocation, "btnSave")
                                                          WhenShown(Of FormLNKFoTrnListing)(Sub(f) pickOrder(f, "btnEdit", dealtID))
                                                          Press(allocation, "btnList")
                                                          ytBank = Find(Of CalcEdit)(allocation, "calcYTBank").Value
                                                          ' Only the LN price and interest received are kept
                                                          ' from the loaded order, because the amount fields
                                                          ' are about to be overwritten.
                                                          loaded = shown().Skip(6).ToArray()
                                                          allocation.calcPrincipalAmt.Value = 450000.5D
                                                          allocation.gvLNKDeal.FocusedRowHandle = 0
                                                          ' Worked: 450,000.50 × 0.98 = 441,000.49 invested,
                                                          ' 450,000.50 / 4.25 = 105,882.47 units, and
                                                          ' 450,000.50 − 441,000.49 = 9,000.01 interest.
                                                          allocation.gvLNKDeal.SetRowCellValue(0, allocation.gccAmount, 450000.5)
                                                          dealtShown = shown()
                                                          Press(allocation, "btnSave")
                                                          WhenShown(Of FormLNKFoTrnListing)(Sub(f)
                                                                                                Dim view = ViewOf(f, "gcDCIFoTrnList")
                                                                                                Dim row As Integer = ShownIn(view, "qLnkOrderID").IndexOf(dealtID)
                                                                                                ' The listing's columns are read in the same order
                                                                                                ' as the screen values, so the assert can compare
                                                                                                ' them position by position.
                                                                                                listedShown = {"PrincipalAmt", "SettleAmount", "AltCurUFV", "ExchgRateSF", "ValueDate", "ExpiryDate", "LNPrice", "MaturityProfit"}.Select(Function(c) Convert.ToString(view.GetRowCellValue(row, c))).ToArray()
                                                                                                pickOrder(f, "btnEdit", dealtID)
                                                                                            End Sub)
                                                          Press(allocation, "btnList")
                                                          reopened = shown()
                                                      End Sub)
        Dim allocationMessages As String() = Messages.ToArray()
        Dim again As New UcRDLNKOrder
        OpenTab(again, "Linked Note Order", Sub()
                                                WhenShown(Of FormLNKFoTrnListing)(Sub(f)
                                                                                      ' The price prompt is handled inside the listing
                                                                                      ' handler because the Cancel pressed in the listing
                                                                                      ' opens it. The Yes is queued before that press for
                                                                                      ' the cancel question.
                                                                                      WhenShown(Of FormInstructionLastDonePrice)(Sub(p)
                                                                                                                                     Find(Of TextEdit)(p, "txtLastDonePrice").Text = "4.6"
                                                                                                                                     Press(p, "BtnOk")
                                                                                                                                 End Sub)
                                                                                      Answers.Enqueue(DialogResult.Yes)
                                                                                      pickOrder(f, "btnCancel", orderID)
                                                                                  End Sub)
                                                again.btnList.PerformClick()
                                            End Sub)
        Assert.Equal("DLN*USD*CPP5", stockCode)
        Assert.Equal("", orderAfterSave)
        Dim line As DataRow = Assert.Single(AppServer.Store.Table("FoLnkPositionTrn").Select("Remarks = '" & remark & "'"))
        Assert.Equal("FUND01", CStr(line("qFundCode")))
        Assert.Equal(500000.0, CDbl(line("OrderPrincipalAmt")))
        Assert.Equal("DLN*USD*CPP5", CStr(line("qStockCode")))
        Assert.Equal("USD", CStr(line("SettCurrency")))
        Assert.Equal("GOLD", CStr(line("UnderlyingAsset")))
        Assert.Equal("DLN", CStr(line("qDerType")))
        Assert.NotEqual("", CStr(line("qLnkOrderID")))
        Assert.Equal({MainMdl.MYLanguage.Str_DciPrincipalAmtValidate, MainMdl.MYLanguage.Str_SuccessfullySaved_Order, MainMdl.MYLanguage.Str_SuccessfullySaved_Order, MainMdl.MYLanguage.Str_SuccessfullySaved_Order}, orderMessages)
        Assert.Equal({"", "1", ""}, cleared)
        Assert.Equal(0.0485D, ytBank)
        Assert.Equal({"0.98", "10000"}, loaded)
        Assert.Equal({"450000.5", "441000.49", "105882.47", "0.8"}, dealtShown.Take(4))
        Assert.Equal({"0.98", "9000.01"}, dealtShown.Skip(6))
        ' The listing shows the investment amount as −441,000.49, the amount paid out. The other
        ' values must match what the screen showed.
        Assert.Equal({"450000.5", "-441000.49", "105882.47", "0.8"}.Concat(dealtShown.Skip(4)), listedShown)
        Assert.Equal(dealtShown, reopened)
        Assert.Equal({MainMdl.MYLanguage.Str_RecordSaved, MainMdl.MYLanguage.Str_RecordSaved}, allocationMessages)
        Assert.Equal({249.32D, 124.66D}, AppServer.Store.Table("FoLnkPositionTrn").Select("Remarks = '" & dciRemark & "'").Select(Function(r) CDec(r("MaturityProfit"))))
        Assert.Equal("C", CStr(line("Uploaded")))
        ' The 4.6 typed in the prompt is stored as the fraction 0.046.
        Assert.Equal(0.046D, CDec(line("CurrentMktYield")))
        Assert.Equal({MainMdl.MYLanguage.Str_ConfirmCancelOrder & " - " & orderID, MainMdl.MYLanguage.Str_OrderCancelled}, Messages.ToArray())
    End Sub
    ' Loan > Aging Analysis: a tenor of 0 is refused; with a tenor of 7 days the ranges read 1 - 7 to
    ' > 28, and each installment of an account unpaid as the loan's position stands on the value date is
    ' aged by its own days past due, with its Projected Schedule's principal and interest, and the next
    ' not yet due shown as current: on 20/10/2026 LNAGE961 has 355,000 outstanding, 10,000 + 1,775 due
    ' 10/10 and 10,000 + 1,725 current. An installment of LNAGE962 paid in Loan > Transaction on
    ' 17/12/2026 moves it on: picked from the approved loans the look-up lists, it then has 63,000
    ' outstanding, due from 10/12/2026. On 16/12/2026, tenor 30, LNAGE961's installments of 10/10, 10/11 and 10/12 stand in
    ' 61 - 90, 31 - 60 and 1 - 30; on 01/08/2026, before its drawdown, it is not listed. LOANAP97 (420,000
    ' authorised, 105,000 half-yearly at 6%), drawn 200,000 for FUND02 in Loan > Transaction on 17/12/2026, is
    ' aged on what was drawn, tenor 90: 105,000 + 6,000 current; on 01/07/2028, 200,000 in two installments.
    ' Then FUND01 draws 100,000 and the 01/06/2027 installment (105,000 + 9,000) is paid on FUND02's holding
    ' alone: on 01/07/2028 the 195,000 outstanding is aged from that payment, 105,000 + 5,850 due 01/12/2027
    ' and 90,000 + 2,700 due 01/06/2028; 6,000 capitalised on FUND01's holding on 01/08/2028 is aged too.
    <Fact>
    Public Sub LoanPaymentsAreAgedByTenor()
        SignIn()
        ' Loan > Transaction: a drawdown of a loan for a fund, and an event (the link of that name) booked on the
        ' loan's holding in a fund, chosen in the holding list.
        Dim drawDown = Sub(screen As UcRLLoanTransaction, loan As String, fund As String, amount As Decimal)
                           ' The trade date is fixed for every drawdown, so the aging runs below
                           ' compare them against known value dates.
                           screen.cmbLoanAccCode.SetMyValue(loan)
                           screen.cmbFundCode.SetMyValue(fund)
                           screen.dtpTradeDate.EditValue = New Date(2026, 12, 17)
                           screen.calcPrincipalAmt.Value = amount
                           screen.btnSave.PerformClick()
                       End Sub
        Dim book = Sub(screen As UcRLLoanTransaction, linkText As String, loan As String, fund As String, onDate As Date, principal As Decimal, interest As Decimal)
                       Dim link As LinkLabel = UiDriver.AllControls(screen).OfType(Of LinkLabel)().First(Function(l) l.Text = linkText)
                       GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                       WhenShown(Of FormRLLoanHolding)(Sub(f)
                                                           PickFromList(f, "cmbLoanAccCode", loan)
                                                           f.btnList.PerformClick()
                                                           ' The holding is chosen by its fund, because one
                                                           ' loan may have holdings in two funds, as LOANAP97
                                                           ' does after the second drawdown.
                                                           f.gvLoan.FocusedRowHandle = ListedIn(f.gcLoan, "qFundCode").IndexOf(fund)
                                                           f.btnSelect.PerformClick()
                                                       End Sub)
                       screen.btnHolding.PerformClick()
                       screen.dtpTradeDate.EditValue = onDate
                       screen.dtpAccDate.EditValue = onDate
                       screen.calcPrincipalAmt.Value = principal
                       screen.calcInterestAmt.Value = interest
                       screen.btnSave.PerformClick()
                   End Sub
        Dim repayment As New UcRLLoanTransaction
        OpenTab(repayment, "Loan Transaction", Sub()
                                                   drawDown(repayment, "LOANAP97", "FUND02", 200000D)
                                                   book(repayment, "Payment Installment", "LNAGE962", "FUND02", New Date(2026, 12, 17), 5000D, 283.33D)
                                               End Sub)
        Dim uc As New UcRLAgingAnalysis
        ' The sentinel is replaced only if the tab body runs. The Null assert therefore shows that
        ' the tenor-0 Generate left the grid unbound, not that the body was skipped.
        Dim afterZeroTenor As Object = "not generated"
        Dim captions As String() = Nothing
        Dim rows As List(Of DataRow) = Nothing, offered As List(Of String) = Nothing, picked As List(Of DataRow) = Nothing
        Dim several As List(Of DataRow) = Nothing, beforeDrawdown As List(Of DataRow) = Nothing
        Dim drawnInPart As List(Of DataRow) = Nothing, drawnLater As List(Of DataRow) = Nothing
        OpenTab(uc, "Aging Analysis", Sub()
                                          uc.dtpValueDate.EditValue = New Date(2026, 10, 20)
                                          uc.txtTenor.Text = "0"
                                          uc.btnGenerate.PerformClick()
                                          afterZeroTenor = uc.gcAgingAnalysis.DataSource
                                          uc.txtTenor.Text = "7"
                                          ' The captions are read after the tenor is typed but
                                          ' before Generate, so the ranges follow the tenor typed.
                                          ' Worked for tenor 7: 1–7, 8–14, 15–21, 22–28 and over
                                          ' 28.
                                          captions = {uc.gccDaysR1.Caption, uc.gccDaysR2.Caption, uc.gccDaysR5.Caption}
                                          uc.btnGenerate.PerformClick()
                                          rows = CType(uc.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                          PickFromList(uc, "cmbLoanAccCode", "LNAGE962")
                                          offered = CType(uc.cmbLoanAccCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qLoanAccCode"))).ToList()
                                          uc.dtpValueDate.EditValue = New Date(2026, 12, 17)
                                          uc.btnGenerate.PerformClick()
                                          picked = CType(uc.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                          PickFromList(uc, "cmbLoanAccCode", "LNAGE961")
                                          uc.txtTenor.Text = "30"
                                          uc.dtpValueDate.EditValue = New Date(2026, 12, 16)
                                          uc.btnGenerate.PerformClick()
                                          several = CType(uc.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                          uc.dtpValueDate.EditValue = New Date(2026, 8, 1)
                                          uc.btnGenerate.PerformClick()
                                          beforeDrawdown = CType(uc.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                          PickFromList(uc, "cmbLoanAccCode", "LOANAP97")
                                          uc.txtTenor.Text = "90"
                                          uc.dtpValueDate.EditValue = New Date(2026, 12, 17)
                                          uc.btnGenerate.PerformClick()
                                          drawnInPart = CType(uc.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                          uc.dtpValueDate.EditValue = New Date(2028, 7, 1)
                                          uc.btnGenerate.PerformClick()
                                          drawnLater = CType(uc.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                      End Sub)
        Assert.Null(afterZeroTenor)
        Assert.Equal({"1 - 7", "8 - 14", "> 28"}, captions)
        Dim late As DataRow = rows.Single(Function(r) CStr(r("qLoanAccCode")) = "LNAGE961")
        Assert.Equal(10, CInt(late("DayPastDue")))
        Assert.Equal({365000D, 355000D}, {CDec(late("AuthorizedAmt")), CDec(late("UnitFaceValue"))})
        Assert.Equal(3500D, CDec(late("OSPmtInt")))
        ' Worked: LNAGE961 is 10 days past due, which falls in the 8–14 range, so its overdue
        ' installment of 10,000 + 1,775 = 11,775 sits in range 2. The next installment, 10,000 +
        ' 1,725 = 11,725, is current, and together they give the 3,500 outstanding interest.
        Assert.Equal({11775D, 11725D}, {CDec(late("OvrDueRange2")), CDec(late("AmtNotDue"))})
        Assert.Equal("Sunrise Development Sdn Bhd", CStr(late("BorrowerName")))
        Dim current As DataRow = rows.Single(Function(r) CStr(r("qLoanAccCode")) = "LNAGE962")
        Assert.Equal(0, CInt(current("DayPastDue")))
        Assert.Equal(5283.33D, CDec(current("AmtNotDue")))
        Assert.Equal(0D, CDec(current("OvrDueRange1")))
        Assert.Subset(New HashSet(Of String)(offered), New HashSet(Of String) From {"LNAGE961", "LNAGE962"})
        Dim repaid As DataRow = Assert.Single(picked)
        ' Worked: the installment paid in Loan Transaction moves LNAGE962 on. Seven days past its
        ' next due date falls in the 1–7 range, which holds 5,262.50 against 63,000 outstanding.
        Assert.Equal({63000D, 5262.5D}, {CDec(repaid("UnitFaceValue")), CDec(repaid("OvrDueRange1"))})
        Assert.Equal(New Object() {New Date(2026, 12, 10), 7}, New Object() {CDate(repaid("NCD")), CInt(repaid("DayPastDue"))})
        Dim aged As DataRow = Assert.Single(several)
        ' Worked with tenor 30: the oldest unpaid installment is 67 days past due. Four
        ' installments of 10,000 give 40,000 principal, and their interest of 1,775 + 1,725 +
        ' 1,675 + 1,625 = 6,800.
        Assert.Equal(New Object() {New Date(2026, 10, 10), 67, 40000D, 6800D}, New Object() {CDate(aged("NCD")), CInt(aged("DayPastDue")), CDec(aged("OSPmtPrincipal")), CDec(aged("OSPmtInt"))})
        ' Days past due of 67, 36 and 6 put the three unpaid installments in 61–90, 31–60 and
        ' 1–30. Each is 50 less in interest than the one before, and the next one, current, is
        ' 11,625.
        Assert.Equal({11625D, 11675D, 11725D, 11775D}, {CDec(aged("AmtNotDue")), CDec(aged("OvrDueRange1")), CDec(aged("OvrDueRange2")), CDec(aged("OvrDueRange3"))})
        Assert.Empty(beforeDrawdown)
        Dim partly As DataRow = Assert.Single(drawnInPart)
        ' Worked: LOANAP97 is aged on the 200,000 drawn rather than the 420,000 authorised. The
        ' first installment, 105,000 + 6,000 = 111,000, is not yet due.
        Assert.Equal({420000D, 200000D, 105000D, 6000D, 111000D}, {"AuthorizedAmt", "UnitFaceValue", "OSPmtPrincipal", "OSPmtInt", "AmtNotDue"}.Select(Function(c) CDec(partly(c))))
        Dim owed As DataRow = Assert.Single(drawnLater)
        ' Worked with tenor 90: the first installment of 111,000 is over 360 days past due. The
        ' second, 95,000 + 2,850 = 97,850, sits in the 181–270 range, and together they give
        ' 200,000 and 8,850.
        Assert.Equal({200000D, 8850D, 97850D, 111000D}, {"OSPmtPrincipal", "OSPmtInt", "OvrDueRange3", "OvrDueRange5"}.Select(Function(c) CDec(owed(c))))
        Dim more As New UcRLLoanTransaction
        OpenTab(more, "Loan Transaction", Sub()
                                              drawDown(more, "LOANAP97", "FUND01", 100000D)
                                              book(more, "Payment Installment", "LOANAP97", "FUND02", New Date(2026, 12, 17), 105000D, 9000D)
                                              book(more, "Interest Capitalise", "LOANAP97", "FUND01", New Date(2028, 8, 1), 6000D, 6000D)
                                          End Sub)
        Dim again As New UcRLAgingAnalysis
        Dim paidOnOne As List(Of DataRow) = Nothing, capitalised As List(Of DataRow) = Nothing
        OpenTab(again, "Aging Analysis", Sub()
                                             PickFromList(again, "cmbLoanAccCode", "LOANAP97")
                                             again.txtTenor.Text = "90"
                                             again.dtpValueDate.EditValue = New Date(2028, 7, 1)
                                             again.btnGenerate.PerformClick()
                                             paidOnOne = CType(again.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                             again.dtpValueDate.EditValue = New Date(2028, 12, 2)
                                             again.btnGenerate.PerformClick()
                                             capitalised = CType(again.gcAgingAnalysis.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                         End Sub)
        Dim onOne As DataRow = Assert.Single(paidOnOne)
        ' Worked: 300,000 drawn less the 105,000 paid on FUND02 leaves 195,000. Installments of
        ' 105,000 + 5,850 and 90,000 + 2,700 fall in the 181–270 and 1–90 ranges, with 8,550
        ' interest in all.
        Assert.Equal({195000D, 195000D, 8550D, 92700D, 110850D}, {"UnitFaceValue", "OSPmtPrincipal", "OSPmtInt", "OvrDueRange1", "OvrDueRange3"}.Select(Function(c) CDec(onOne(c))))
        Dim grown As DataRow = Assert.Single(capitalised)
        ' Worked: the 6,000 capitalised on FUND01 adds to the 195,000, giving 201,000 outstanding,
        ' all of it in the aged principal.
        Assert.Equal({201000D, 201000D}, {"UnitFaceValue", "OSPmtPrincipal"}.Select(Function(c) CDec(grown(c))))
    End Sub

    ' Portfolio > Issue Size: after a search, a row added for the next day, which the server holds
    ' already, is saved over it when the user agrees; the listed day's stored size stays.
    <Fact>
    Public Sub IssueSizeAddedOverAStoredDayKeepsTheListedDay()
        SignIn()
        Dim listed As New Date(2026, 8, 3), added As New Date(2026, 8, 4)
        ' The rows are filtered in code rather than with a Select expression, so the stored date's
        ' time of day is dropped before the day is compared.
        Dim OfDay = Function(day As Date) AppServer.Store.Table("aaAAAIssueSizeSdf").Select().Where(Function(r) Convert.ToString(r("qStockCode")) = "5347" AndAlso CDate(r("HistoryDate")).Date = day).ToArray()
        ' Two rows are stored for consecutive days. The search covers only the first, so the
        ' second is the stored day that the added row collides with.
        AppServer.Store.Insert("aaAAAIssueSizeSdf", "HistoryDate", listed, "qStockCode", "5347", "IssueSize", 100000000D, "KeyInBy", "admin", "KeyInDate", listed)
        AppServer.Store.Insert("aaAAAIssueSizeSdf", "HistoryDate", added, "qStockCode", "5347", "IssueSize", 200000000D, "KeyInBy", "admin", "KeyInDate", added)
        Try
            Dim frm As New FormIssueSize
            OpenDialog(frm, Sub()
                                frm.CmbStockCode.EditValue = "5347"
                                frm.dtpStartDate.DateTime = listed
                                frm.dtpEndDate.DateTime = listed
                                frm.BtnSearch.PerformClick()
                                ' a row typed into the grid's new row for the next day
                                frm.gcIssueSizeView.AddNewRow()
                                ' The new row's cells are set through the focused row, and
                                ' UpdateCurrentRow commits them to the grid before Save reads
                                ' them.
                                frm.gcIssueSizeView.SetFocusedRowCellValue("HistoryDate", added)
                                frm.gcIssueSizeView.SetFocusedRowCellValue("qStockCode", "5347")
                                frm.gcIssueSizeView.SetFocusedRowCellValue("IssueSize", 250000000D)
                                frm.gcIssueSizeView.UpdateCurrentRow()
                                Answers.Enqueue(DialogResult.Yes)
                                Answers.Enqueue(DialogResult.Yes)
                                frm.BtnSave.PerformClick()
                            End Sub)
            Assert.Equal(MainMdl.MYLanguage.Str_ScriptListSaved, Messages.Last())
            ' The listed day keeps its 100,000,000, so saving over the next day did not touch the
            ' searched row.
            Assert.Equal(100000000D, CDec(Assert.Single(OfDay(listed))("IssueSize")))
            Assert.Equal(250000000D, CDec(Assert.Single(OfDay(added))("IssueSize")))
        Finally
            ' Both days are deleted in Finally, whatever the asserts did, so the inserted rows do
            ' not stay in the shared store.
            AppServer.Store.Delete("aaAAAIssueSizeSdf", "qStockCode", "5347", "HistoryDate", listed)
            AppServer.Store.Delete("aaAAAIssueSizeSdf", "qStockCode", "5347", "HistoryDate", added)
        End Try
    End Sub

    ' Loan > Application: New typed with the code of an application already stored is refused and
    ' stays open; the stored application keeps its amount.
    <Fact>
    Public Sub LoanApplicationWithAStoredCodeIsRefusedAndTheStoredOneKept()
        SignIn()
        Dim before As DataRow = AppServer.Store.Table("BoLonApplicationSdf").Select("qLoanAccCode = 'LOANAP98'")(0)
        Dim amount As Decimal = CDec(before("ProposedLoanAmt"))
        Dim stillOpen As Boolean = False
        Dim frm As New FormRLApplicationSdf
        OpenDialog(frm, Sub()
                            frm.txtLoanAccCode.Text = "LOANAP98"
                            frm.cmbLoanPurpose.SelectedIndex = 0
                            frm.cmbLoanType.SelectedIndex = 1
                            frm.cmbLoanNature.SelectedIndex = 0
                            frm.cmbCurrCode.SetMyValue("MYR")
                            ' The proposed amount is raised by 2,500,000 above the stored one. If
                            ' the refused save had written anything, the amount asserted later
                            ' would differ.
                            frm.calcProposeAmt.Value = amount + 2500000D
                            frm.cmbBorrower.SetMyValue("BORROW01")
                            frm.cmbIntBasis.SelectedIndex = 2
                            frm.calcBasisPtSpread.Value = 25D
                            frm.txtAmortisationPeriod.Text = "36"
                            frm.txtRoundDecPoint.Text = "2"
                            frm.cmbRoundOption.SelectedIndex = 1
                            frm.cmbHoldingBasis.SelectedIndex = 1
                            frm.cmbLoanCallable.SelectedIndex = 0
                            frm.cmbCountryCal.SetMyValue("MY")
                            frm.cmbCollateral.SelectedIndex = 0
                            frm.btnSave.PerformClick()
                            stillOpen = frm.Visible
                        End Sub)
        Assert.True(stillOpen)
        ' Single shows that no second application was added under the stored code, and the amount
        ' shows the stored one was not overwritten.
        Dim after As DataRow = Assert.Single(AppServer.Store.Table("BoLonApplicationSdf").Select("qLoanAccCode = 'LOANAP98'"))
        Assert.Equal(amount, CDec(after("ProposedLoanAmt")))
    End Sub

    ' Loan > Application: with two collateral rows, one press of the Delete key in the collateral
    ' grid deletes the focused row only.
    <Fact>
    Public Sub LoanApplicationDeleteKeyDeletesOneCollateralRow()
        SignIn()
        Dim left As List(Of String) = Nothing
        Dim frm As New FormRLApplicationSdf
        OpenDialog(frm, Sub()
                            frm.xtcLoanApp.SelectedTabPage = frm.xtpCollateral
                            ' Collateral index 1 lets the collateral rows be added. The two Adds
                            ' give rows 0 and 1, with different asset classes so the survivor can
                            ' be told apart.
                            frm.cmbCollateral.SelectedIndex = 1
                            frm.btnAddCollateral.PerformClick()
                            frm.gvCollateralMst.SetFocusedRowCellValue("qAssetClass", "PROPERTY")
                            frm.btnAddCollateral.PerformClick()
                            frm.gvCollateralMst.SetFocusedRowCellValue("qAssetClass", "SHARES")
                            frm.gvCollateralMst.UpdateCurrentRow()
                            frm.gvCollateralMst.FocusedRowHandle = 0
                            Dim rows As Control = frm.gcCollateralMst.Controls.OfType(Of DataGridView)().First()
                            ' Delete is sent as both a key down and a key up on the inner grid,
                            ' one press of the key. Only row 0 may be removed.
                            For Each keyEvent As String In {"OnKeyDown", "OnKeyUp"}
                                GetType(Control).GetMethod(keyEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rows, {New KeyEventArgs(Keys.Delete)})
                            Next
                            left = Enumerable.Range(0, frm.gvCollateralMst.RowCount).Select(Function(i) CStr(frm.gvCollateralMst.GetRowCellValue(i, "qAssetClass"))).ToList()
                        End Sub)
        Assert.Equal({"SHARES"}, left.ToArray())
    End Sub

    ' Loan > Application: an application saved with loan type Other and text holding a hyphen shows
    ' the text whole when opened again, on the application form and on the approval form.
    <Fact>
    Public Sub LoanApplicationOfOtherTypeShowsItsHyphenatedTextWhole()
        SignIn()
        Dim code As String = "LH" & DateTime.Now.ToString("HHmmssfff")
        Dim frm As New FormRLApplicationSdf
        OpenDialog(frm, Sub()
                            frm.txtLoanAccCode.Text = code
                            frm.cmbLoanPurpose.SelectedIndex = 0
                            frm.cmbLoanType.SelectedIndex = 2
                            frm.txtOthLoanType.Text = "Sukuk-linked term"
                            frm.cmbLoanNature.SelectedIndex = 0
                            frm.cmbCurrCode.SetMyValue("MYR")
                            frm.calcProposeAmt.Value = 2500000D
                            frm.cmbBorrower.SetMyValue("BORROW01")
                            frm.cmbIntBasis.SelectedIndex = 2
                            frm.calcBasisPtSpread.Value = 25D
                            frm.txtAmortisationPeriod.Text = "36"
                            frm.txtRoundDecPoint.Text = "2"
                            frm.cmbRoundOption.SelectedIndex = 1
                            frm.cmbHoldingBasis.SelectedIndex = 1
                            frm.cmbLoanCallable.SelectedIndex = 0
                            frm.cmbCountryCal.SetMyValue("MY")
                            frm.cmbCollateral.SelectedIndex = 0
                            frm.btnSave.PerformClick()
                        End Sub)
        Dim onApplication As String = Nothing, onApproval As String = Nothing
        Dim again As New FormRLApplicationSdf
        ' The code is set and Initialise is called before the dialog opens, so the form loads the
        ' saved application rather than opening blank.
        again.SetLoanAccCode(code)
        again.Initialise()
        OpenDialog(again, Sub() onApplication = again.txtOthLoanType.Text)
        Dim approval As New FormRLAppApproval
        approval.SetLoanAccCode(code, "N")
        OpenDialog(approval, Sub() onApproval = approval.txtOthLoanType.Text)
        ' The loan type is stored as "Other-" plus the typed text, which has its own hyphen. The
        ' text shown on both forms must be everything after the first hyphen.
        Assert.Equal("Other-Sukuk-linked term", CStr(AppServer.Store.Table("BoLonApplicationSdf").Select("qLoanAccCode = '" & code & "'")(0)("LoanType")))
        Assert.Equal("Sukuk-linked term", onApplication)
        Assert.Equal("Sukuk-linked term", onApproval)
    End Sub
    ' LOAN > Analysis > Projected Schedule: a loan paid yearly and compounded quarterly shows each
    ' frequency under its own label.
    <Fact>
    Public Sub ProjectedScheduleShowsTheCompoundingFrequencyOfTheLoan()
        SignIn()
        Dim masters As DataTable = AppServer.Store.Table("BoLonApplicationMstSdf")
        Dim master As DataRow = masters.NewRow()
        ' The new master copies LOANAC01 with a code of its own and a quarterly compounding
        ' frequency. LOANAC01's payments stay annual, so the two labels must differ.
        master.ItemArray = masters.Select("qLoanAccCode = 'LOANAC01'")(0).ItemArray
        master("qLoanAccCode") = "LQ" & DateTime.Now.ToString("HHmmssfff")
        master("IntCmpdFreq") = "Q"
        masters.Rows.Add(master)
        Dim uc As New UcRLProjectedSchedule
        Dim terms As String() = Nothing
        Try
            OpenTab(uc, "Projected Schedule", Sub()
                                                  uc.cmbLoanAccCode.SetMyValue(CStr(master("qLoanAccCode")))
                                                  uc.btnProject.PerformClick()
                                                  terms = {uc.lblPymtFreqInfo.Text, uc.lblIntCmpdFreqInfo.Text}
                                              End Sub)
        Finally
            ' The master is removed in Finally, so the extra row does not reach other tests that
            ' list loan masters.
            masters.Rows.Remove(master)
        End Try
        Assert.Equal({"Annually", "Quarterly"}, terms)
    End Sub

    ' Portfolio > Equity Transfer In and Out: a transfer out of two back-dated rows, the first from a
    ' fund holding the stock and the second from one holding none, is refused naming the second row,
    ' and both rows stay listed.
    <Fact>
    Public Sub EquityTransferOutWithALaterRowHoldingNothingIsRefused()
        SignIn()
        Dim positions As DataTable = AppServer.Store.Table("BoAAAPositionMstHst")
        Dim holding As DataRow = positions.NewRow()
        ' The holding is keyed as fund and stock joined by an asterisk, the same form the refusal
        ' message names for FUND02.
        holding("qStockCode") = "FUND01*5347"
        holding("qFundCode") = "FUND01"
        positions.Rows.Add(holding)
        Dim main = MainWindowTests.StartMainWindow()
        Dim listed As Integer = -1
        Try
            MainWindowTests.RunMainWindow(main, Sub()
                                                    main.RibbonControl.Items.Cast(Of DevExpress.XtraBars.BarItem)().Single(Function(i) i.Name = "BtnRPEqtTransferInOut").PerformClick()
                                                    ' The screen is reached through the main window's
                                                    ' ribbon button. Its control is found on the
                                                    ' selected tab of the portfolio MDI child, as the
                                                    ' real handler places it.
                                                    Dim uc As UcRPTransferInOut = Find(Of DevExpress.XtraTab.XtraTabControl)(main.MdiChildren.Single(Function(f) f.Name = "FormRadarPortFolioMain"), "XtcPortFolio").SelectedTabPage.Controls.OfType(Of UcRPTransferInOut)().Single()
                                                    uc.rgTransferType.SelectedIndex = 1
                                                    For Each fund As String In {"FUND01", "FUND02"}
                                                        uc.cmbFundCode.SetMyValue(fund)
                                                        uc.cmbStockCode.SetMyValue("5347")
                                                        uc.dtpAccDate.DateTime = New Date(2026, 3, 2)
                                                        uc.cmbMasterID.SetMyValue("M" & fund)
                                                        uc.CalcPurchasePrice.Value = 2.5D
                                                        uc.CalcUFV.Value = 1000D
                                                        uc.CalcExchangeRate.Value = 1D
                                                        ' Each Add takes the current field values. The loop
                                                        ' gives two rows that differ only in fund and master
                                                        ' id.
                                                        uc.BtnAdd.PerformClick()
                                                    Next
                                                    uc.BtnSave.PerformClick()
                                                    ' Both rows are still listed after the refused save,
                                                    ' so the refusal of the second row left the first
                                                    ' one in the list as well.
                                                    listed = ListedIn(uc.GridControl1, "qFundCode").Count
                                                End Sub)
        Finally
            positions.Rows.Remove(holding)
        End Try
        Assert.Equal(2, listed)
        Assert.DoesNotContain(MainMdl.MYLanguage.Str_RecordSaved, Messages)
        Assert.Contains(Messages, Function(m) m.StartsWith(MainMdl.MYLanguage.Str_NoHolding & "FUND02*5347"))
    End Sub

    ' Portfolio > Bond Transfer In and Out: on a machine whose dates read day first, a transfer in on
    ' 4 March 2027 lists the bond maturing on 31 March 2027 and not one that matured in June 2026.
    <Fact>
    Public Sub BondTransferInOnADayFirstMachineListsTheBondsNotYetMatured()
        SignIn()
        Dim bonds As DataTable = AppServer.Store.Table("aaBndSecurityPdf")
        Dim matured As DataRow = bonds.NewRow()
        matured("qStockCode") = "MGS2026X"
        matured("StockName") = "Matured test bond"
        ' The maturity is stored through Store.Text, the same text form the screen reads. The
        ' day-first culture below then decides how that text is read back.
        matured("MaturityDate") = AppServer.Store.Text(New Date(2026, 6, 30))
        bonds.Rows.Add(matured)
        Dim uc As New UcRPTransferInOut
        Dim listed As List(Of String) = Nothing
        Try
            OpenTab(uc, "Bond Transfer In and Out", Sub()
                                                        uc.rgProductType.SelectedIndex = 0
                                                        uc.rgTransferType.SelectedIndex = 0
                                                        uc.dtpAccDate.DateTime = New Date(2027, 3, 4)
                                                        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                                                        ' The culture is switched to day-first only while
                                                        ' the drop-down loads its bonds, and it is restored
                                                        ' in Finally, because it belongs to the thread that
                                                        ' later tests also use.
                                                        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                                                        Try
                                                            ' The drop-down's Combo button is clicked to load
                                                            ' the bonds and the popup is closed again. Its
                                                            ' DataSource is read after the culture has been
                                                            ' restored.
                                                            uc.cmbStockCode.PerformClick(uc.cmbStockCode.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
                                                            uc.cmbStockCode.ClosePopup()
                                                        Finally
                                                            Threading.Thread.CurrentThread.CurrentCulture = culture
                                                        End Try
                                                        listed = CType(uc.cmbStockCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qStockCode"))).ToList()
                                                    End Sub)
        Finally
            bonds.Rows.Remove(matured)
        End Try
        Assert.Contains("MGS2027", listed)
        Assert.DoesNotContain("MGS2026X", listed)
    End Sub

    ' Property > Buy | Sell: a sale of a held property, after a new code was typed while buying, books
    ' the sale and adds no property or security under the code typed.
    <Fact>
    Public Sub PropertySaleAddsNoPropertyUnderTheCodeTypedWhileBuying()
        SignIn()
        Dim held As String = "PH" & DateTime.Now.ToString("HHmmssfff")
        Dim typed As String = "PT" & DateTime.Now.ToString("HHmmssfff")
        Dim positions As DataTable = AppServer.Store.Table("BoAAAPositionMstHst")
        Dim holding As DataRow = positions.NewRow()
        ' The holding makes FUND01 a holder of one unit of the property under the held code, which
        ' is what lets the sale below go through.
        holding("qMasterID") = "M" & held
        holding("qFundCode") = "FUND01"
        holding("qStockCode") = held
        holding("qProductType") = "PRO"
        holding("UnitFaceValue") = "1"
        positions.Rows.Add(holding)
        Dim uc As New UcRProBuySell
        Dim written As Integer() = Nothing
        Try
            OpenTab(uc, "BUY | SELL", Sub()
                                          uc.CmbFundCode.SetMyValue("FUND01")
                                          Leave(uc.CmbFundCode)
                                          uc.CmbTranMode.SelectedIndex = 0
                                          uc.TxtStockCode.Text = typed
                                          uc.TxtPropertyName.Text = "Menara Typed"
                                          uc.TxtDesc.Text = "Office tower"
                                          uc.CmbCountry.SetMyValue("MY")
                                          uc.CmbFunCurrency.SetMyValue("MYR")
                                          uc.CmbPropertyType.SetMyValue("COMM")
                                          uc.TxtAddress.Text = "3 Jalan Test, Kuala Lumpur"
                                          uc.TxtLocationCode.Text = "KL01"
                                          uc.TxtLocationRating.Text = "A"
                                          ' The mode is switched to selling after the new code and
                                          ' property fields are keyed. This checks that the sale
                                          ' ignores what was typed while buying.
                                          uc.CmbTranMode.SelectedIndex = 1
                                          uc.CmbStockCode.SetMyValue(held)
                                          uc.TxtCostSC.Text = "900000"
                                          uc.TxtExchangeRate.Text = "1"
                                          uc.TxtCommission.Text = "0"
                                          uc.TxtStampDuty.Text = "0"
                                          uc.TxtTaxes.Text = "0"
                                          uc.TxtOtherExpenses.Text = "0"
                                          uc.TxtRealisedGain.Text = "0"
                                          uc.TxtFXGain.Text = "0"
                                          uc.TxtRemark.Text = "Sold"
                                          uc.CmbCP.SetMyValue("BRK01")
                                          uc.BtnSave.PerformClick()
                                          ' The counts are one sale booked under the held code,
                                          ' and no property or security row under the code typed.
                                          written = {AppServer.Store.Table("BoAAAPositionTrn").Select("qStockCode = '" & held & "' AND qTrnCode = 'PS'").Length,
                                                     AppServer.Store.Table("aaProSecurityPdf").Select("qStockCode = '" & typed & "'").Length,
                                                     AppServer.Store.Table("aaAAASecuritySdf").Select("qStockCode = '" & typed & "'").Length}
                                      End Sub)
        Finally
            ' Each table is cleared of both codes in Finally, so neither the held holding nor
            ' anything written under either code stays in the store.
            For Each table As String In {"aaProSecurityPdf", "aaAAASecuritySdf", "BoAAAPositionMstHst", "BoAAAPositionTrn"}
                AppServer.Store.Delete(table, "qStockCode", held)
                AppServer.Store.Delete(table, "qStockCode", typed)
            Next
        End Try
        Assert.Equal({1, 0, 0}, written)
    End Sub

    ' Property > Buy | Sell: the functional currency picked brings the rate from the fund's currency to
    ' it in full, to twelve decimals (shown without a leading zero, as the screen shows amounts).
    <Fact>
    Public Sub PropertyExchangeRateIsShownToTwelveDecimals()
        SignIn()
        Dim rates As DataTable = AppServer.Store.Table("aaAAACurrencyRateSdf")
        Dim rate As DataRow = rates.NewRow()
        rate("qCommodityCurrID") = "MYR"
        rate("qPriceCurrID") = "USD"
        rate("BuyRate") = "0.2345678"
        rate("SellRate") = "0.2345678"
        ' The rate is dated long before any test date, so it is the rate found for the fund's
        ' currency against USD.
        rate("CurrencyDate") = AppServer.Store.Text(New Date(2000, 1, 3))
        rates.Rows.Add(rate)
        Dim uc As New UcRProBuySell
        Dim shown As String = Nothing
        Try
            OpenTab(uc, "BUY | SELL", Sub()
                                          uc.CmbFundCode.SetMyValue("FUND01")
                                          Leave(uc.CmbFundCode)
                                          uc.CmbTranMode.SelectedIndex = 0
                                          uc.CmbFunCurrency.SetMyValue("USD")
                                          ' Leaving the functional currency box is what makes the
                                          ' screen look up the rate and write it into the exchange
                                          ' rate box read next.
                                          Leave(uc.CmbFunCurrency)
                                          shown = uc.TxtExchangeRate.Text
                                      End Sub)
        Finally
            rates.Rows.Remove(rate)
        End Try
        ' Worked: the stored 0.2345678 is shown to twelve decimals as .234567800000, with no
        ' leading zero before the point.
        Assert.Equal(".234567800000", shown)
    End Sub
End Class
