' Drives the Process Unit Pricing screen and the dialogs its buttons open, checking both what
' those dialogs show and what ends up in AppServer.Store. Each test registers its WhenShown
' handlers before the click that shows the dialog, nesting them where one dialog opens another.
' Answers to confirmations are queued in Answers before the press that asks for them, and Messages
' collects what the screens report, so tests count or clear it to separate one step's output from
' the next. Some tests add store rows first and take them out in Finally. The private helpers read
' a view's rows, type into a grid cell as a user does, press a wizard's Next, and turn mail parts
' into text.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' The unit pricing and allocation dialogs joined to their callers (../shared/inventory/unreached.txt,
' section F), each opened from its calling screen as the ribbon handler opens that screen.
Public Class JoinedPricingScreensTests

    ' UNIT PRICING > Process Unit Pricing > Re-Open with no fund group: the dialog lists the funds
    ' closed on the pricing date; Re-Open with none ticked does nothing, a ticked fund is re-opened
    ' in the store and drops out of the list.
    <Fact>
    Public Sub ReOpenMultiFundListsTheClosedFundsOfTheDateAndReOpensTheTickedOne()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        ' The rows listed before any re-open, the messages raised by a re-open with nothing
        ' ticked, and the rows listed after the ticked re-open.
        Dim listed As List(Of String) = Nothing, afterNone As List(Of String) = Nothing, listedAgain As List(Of String) = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                ' Pricing mode index 1 with an empty fund group, so
                                                ' Re-Open goes through the multi-fund dialog; the
                                                ' pricing date decides which closed funds it lists.
                                                uc.cboPricingMode.SelectedIndex = 1
                                                uc.CmbFundGrp.EditValue = ""
                                                uc.DateEditPricingDate.DateTime = #2031-03-05#
                                                WhenShown(Of FormReOpenMultiFund)(Sub(dialog)
                                                                                      listed = Shown(dialog.GridView1, "qFundCode")
                                                                                      ' Messages are counted before the press, so
                                                                                      ' afterNone keeps only what this press raises.
                                                                                      Dim before As Integer = Messages.Count
                                                                                      Press(dialog, "BtnReOpen")
                                                                                      afterNone = Messages.Skip(before).ToList()
                                                                                      ' The row handle comes from the listed order;
                                                                                      ' setting Select on the view ticks the fund.
                                                                                      dialog.GridView1.SetRowCellValue(listed.IndexOf("UPJR01"), "Select", True)
                                                                                      ' Queued before the press, so the Re-Open
                                                                                      ' confirmation is answered Yes.
                                                                                      Answers.Enqueue(DialogResult.Yes)
                                                                                      Press(dialog, "BtnReOpen")
                                                                                      ' Read inside the handler after the re-open, once
                                                                                      ' the list has been refreshed.
                                                                                      listedAgain = Shown(dialog.GridView1, "qFundCode")
                                                                                  End Sub)
                                                uc.btnReOpenUP.PerformClick()
                                            End Sub)
        ' On failure, the collected messages show what the screen reported instead of opening the
        ' dialog.
        Assert.True(listed IsNot Nothing, "The re-open dialog was not shown: " & String.Join(" | ", Messages))
        Assert.Equal({"UPJR01", "UPJR02"}, listed.ToArray())
        Assert.Empty(afterNone)
        Assert.Equal({"UPJR02"}, listedAgain.ToArray())
        ' The confirmation names the ticked fund and not the other one.
        Assert.Contains(Messages, Function(m) m.StartsWith("Confirm Re-Open?") AndAlso m.Contains("UPJR01") AndAlso Not m.Contains("UPJR02"))
        ' The store row of the re-opened fund holds N; the fund left alone still holds T.
        Assert.Equal("N", CStr(AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'UPJR01'")(0)("CloseFlag")))
        Assert.Equal("T", CStr(AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'UPJR02'")(0)("CloseFlag")))
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Re-Open with a fund group, in fund pricing mode: the
    ' closed fund ticked on the last row of the list is re-opened in the store.
    <Fact>
    Public Sub ReOpenWithAFundGroupReOpensTheFundTickedOnTheLastRow()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim pricingDate As Date = #2032-08-16#
        ' The live store table; added keeps each row inserted here so Finally can take them out
        ' again.
        Dim store As DataTable = AppServer.Store.Table("BoAAAUPricingTrn")
        Dim added As New List(Of DataRow)
        For Each fund As String In {"UPJR01", "UPJR02"}
            Dim row As DataRow = store.NewRow()
            row("qFundCode") = fund
            row("qValDate") = pricingDate
            ' Both funds are closed (T) on this pricing date before the screen opens.
            row("CloseFlag") = "T"
            store.Rows.Add(row)
            added.Add(row)
        Next
        Dim listed As List(Of String) = Nothing
        Dim flags As String() = Nothing
        Try
            OpenTab(uc, "Process Unit Pricing", Sub()
                                                    uc.cboPricingMode.SelectedIndex = 1
                                                    ' With fund group ALLFUNDS, the funds are listed on
                                                    ' the screen's own grid, and Re-Open acts on the
                                                    ' rows ticked there.
                                                    uc.CmbFundGrp.EditValue = "ALLFUNDS"
                                                    uc.DateEditPricingDate.DateTime = pricingDate
                                                    listed = ListedIn(uc.GridMain, "qFundCode")
                                                    ' The last listed row is ticked; with two funds that
                                                    ' is handle 1.
                                                    uc.BandedGridView1.SetRowCellValue(listed.Count - 1, "chkSelect", True)
                                                    ' Yes answers the confirmation that the re-open
                                                    ' raises.
                                                    Answers.Enqueue(DialogResult.Yes)
                                                    uc.btnReOpenUP.PerformClick()
                                                End Sub)
            ' Read while the added rows are still in the store. The qValDate filter keeps out the
            ' same funds' rows on other dates, and Single fails if this date has two.
            flags = listed.Select(Function(f) CStr(store.Select("qFundCode = '" & f & "'").Single(Function(r) CDate(r("qValDate")) = pricingDate)("CloseFlag"))).ToArray()
        Finally
            For Each row As DataRow In added
                ' Rows no longer in the table (Detached) are left alone; the rest are removed so
                ' later tests see the table as it was.
                If row.RowState <> DataRowState.Detached Then store.Rows.Remove(row)
            Next
        End Try
        Assert.Equal(2, listed.Count)
        ' In listed order: the first fund still closed, the last, ticked one re-opened.
        Assert.Equal({"T", "N"}, flags)
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Multi Class SDF, edited by base fund: Next with no fund is
    ' refused; the base fund's classes are listed (linked ones apart, other class types left out),
    ' a class is added and the linked one removed, and Finish saves the links to the store.
    <Fact>
    Public Sub MultiClassSdfLinksAClassToABaseFundAndDropsTheOldLink()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim refusedOn As String = Nothing, available As List(Of String) = Nothing, linked As List(Of String) = Nothing
        Dim linkedAfter As List(Of String) = Nothing, finishedOn As String = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                WhenShown(Of FormUnitPricingMultiClassSdf)(Sub(f)
                                                                                               ' The first Next leaves the opening page; type and
                                                                                               ' mode are then set to their first entries.
                                                                                               WizardNext(f.Wizard)
                                                                                               f.cmbType.SelectedIndex = 0
                                                                                               f.CmbMode.SelectedIndex = 0
                                                                                               ' Next pressed with no fund chosen: the wizard stays
                                                                                               ' where it is, and that page's name is recorded in
                                                                                               ' refusedOn.
                                                                                               WizardNext(f.Wizard)
                                                                                               refusedOn = f.Wizard.SelectedPage.Name
                                                                                               f.CmbFund.EditValue = "UPJB01"
                                                                                               ' With base fund UPJB01 chosen, Next moves on and
                                                                                               ' the two class lists are filled.
                                                                                               WizardNext(f.Wizard)
                                                                                               available = Shown(f.gvMultiClassFundList, "qFundCode")
                                                                                               linked = Shown(f.gvMultiClassFundListSelected, "qFundCode")
                                                                                               ' UPJM02 is focused in the available list and added,
                                                                                               ' then UPJM01, linked before, is removed.
                                                                                               f.gvMultiClassFundList.FocusedRowHandle = available.IndexOf("UPJM02")
                                                                                               f.btnMCFundAdd.PerformClick()
                                                                                               ' Handles are read again from the selected list,
                                                                                               ' since the add just changed its rows.
                                                                                               f.gvMultiClassFundListSelected.FocusedRowHandle = Shown(f.gvMultiClassFundListSelected, "qFundCode").IndexOf("UPJM01")
                                                                                               f.btnMCFundRemove.PerformClick()
                                                                                               linkedAfter = Shown(f.gvMultiClassFundListSelected, "qFundCode")
                                                                                               ' Next reaches the completion page; the press after
                                                                                               ' it, shown with the Finish text, saves.
                                                                                               WizardNext(f.Wizard)
                                                                                               finishedOn = f.Wizard.SelectedPage.Name
                                                                                               WizardNext(f.Wizard)
                                                                                           End Sub)
                                                uc.btnMultiClassSDF.PerformClick()
                                            End Sub)
        Assert.Equal("PageMode", refusedOn)
        Assert.Equal({"UPJM02"}, available.ToArray())
        Assert.Equal({"UPJM01"}, linked.ToArray())
        Assert.Equal({"UPJM02"}, linkedAfter.ToArray())
        Assert.Equal("PageComplete", finishedOn)
        Assert.Contains(MainMdl.MYLanguage.Str_MultiClassChanegsSaved, Messages)
        ' The store's links for UPJB01 after Finish: UPJM02 alone, so the removed link was
        ' deleted.
        Dim links = AppServer.Store.Table("BoAAAUPricingMultiClassSdf").Select("BaseFundCode = 'UPJB01'").Select(Function(r) CStr(r("qFundCode"))).ToArray()
        Assert.Equal({"UPJM02"}, links)
    End Sub

    ' UNIT PRICING > Process Unit Pricing, a fund's row double-clicked: the pricing record shows the
    ' fund's prices and parameters, and its unit and cost check drills down to the fund's
    ' transactions since the last pricing date; a rate keyed as text is refused, Fee Calc. Method
    ' set to F is saved and opens the fee formula form, whose formula is saved and read back when
    ' the F row is double-clicked again.
    <Fact>
    Public Sub UnitPricingRecordSetsFormulaFeeMethodAndTheFormulaIsReadBack()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim title As String = Nothing, buyPrice As String = Nothing, parameters As List(Of String) = Nothing
        Dim refused As List(Of String) = Nothing, saved As List(Of String) = Nothing, readBack As String = Nothing, drilled As List(Of String) = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                ' The pricing date is set first, so the main grid
                                                ' lists the funds priced on that date.
                                                uc.DateEditPricingDate.DateTime = #2031-06-10#
                                                uc.BandedGridView1.FocusedRowHandle = ListedIn(uc.GridMain, "qFundCode").IndexOf("UPF6R1")
                                                ' The fund code column is focused along with the row
                                                ' before the double-click that opens the record.
                                                uc.BandedGridView1.FocusedColumn = uc.BandedGridView1.Columns("qFundCode")
                                                ' The pricing record handler holds the nested
                                                ' handlers below, each registered before the step
                                                ' that opens its form.
                                                WhenShown(Of FormUnitPricingRec)(Sub(rec)
                                                                                     title = rec.LbTitle.Text
                                                                                     buyPrice = rec.lblBuyPrice.Text
                                                                                     parameters = Shown(rec.GridView5, "Items")
                                                                                     ' The drill-down's rows are read as Settle ID|Stock
                                                                                     ' Name|Fund Curr.|Cost SC strings. The form opens on
                                                                                     ' the next line, from a double-click on the unit and
                                                                                     ' cost check grid.
                                                                                     WhenShown(Of FormUnitPricingDrill)(Sub(d) drilled = CType(d.GridDrill.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Settle ID") & "|" & r("Stock Name") & "|" & r("Fund Curr.") & "|" & r("Cost SC"))).ToList())
                                                                                     DoubleClickGrid(rec.GridCheckZeroAll)
                                                                                     ' "one" is typed into the Management Fee Rate value
                                                                                     ' cell; UpdateCurrentRow commits the row, which is
                                                                                     ' what raises the refusal.
                                                                                     TypeIntoCell(rec.Grid5, parameters.IndexOf("Management Fee Rate"), "Value", "one")
                                                                                     rec.GridView5.UpdateCurrentRow()
                                                                                     ' The refusal is kept and Messages cleared, so saved
                                                                                     ' holds only what the F entry raises.
                                                                                     refused = Messages.ToList()
                                                                                     Messages.Clear()
                                                                                     ' Registered before the method is set to F, since
                                                                                     ' setting it opens the fee formula form; the handler
                                                                                     ' types both rates and saves.
                                                                                     WhenShown(Of FormFormulaFee)(Sub(f)
                                                                                                                      f.TxtMngFee.Text = "0.0125"
                                                                                                                      f.TxtTrusFee.Text = "0.0008"
                                                                                                                      f.BtnSave.PerformClick()
                                                                                                                  End Sub)
                                                                                     ' The row is found by its Items text in the
                                                                                     ' parameters read from GridView5.
                                                                                     TypeIntoCell(rec.Grid5, parameters.IndexOf("Fee Calc. Method"), "Value", "F")
                                                                                     rec.GridView5.UpdateCurrentRow()
                                                                                     saved = Messages.ToList()
                                                                                     ' A second handler for the same form reads back the
                                                                                     ' saved rates. The double-click on Grid5 opens it on
                                                                                     ' the row still focused, the F row.
                                                                                     WhenShown(Of FormFormulaFee)(Sub(f) readBack = f.TxtMngFee.Text & "|" & f.TxtTrusFee.Text)
                                                                                     DoubleClickGrid(rec.Grid5)
                                                                                 End Sub)
                                                DoubleClickGrid(uc.GridMain)
                                            End Sub)
        Assert.True(title IsNot Nothing, "The pricing record was not shown: " & String.Join(" | ", Messages))
        Assert.StartsWith("UPF6R1(", title)
        Assert.Equal("1.5230", buyPrice)
        Assert.Equal({"Unit Creation Method", "Fee Calc. Method", "Management Fee Rate"}, parameters.ToArray())
        ' One transaction in the drill-down, its cost shown with digit grouping and two decimals.
        Assert.Equal({"UPF6S01|Harapan Jaya Berhad|MYR|4,100.00"}, drilled.ToArray())
        Assert.Equal({"Please key in number for Management Fee Rate!"}, refused.ToArray())
        Assert.Equal({"Updating Value Of Fee Calc. Method To: F", "Updated!", "Formula Saved Successfully."}, saved.ToArray())
        Assert.Equal("0.0125|0.0008", readBack)
        ' The stored record is found by fund and date, the date written as an ISO literal in the
        ' DataTable filter.
        Dim record As DataRow = AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'UPF6R1' AND qValDate = '2031-06-10T00:00:00'")(0)
        Assert.Equal("F", CStr(record("FeeCalcMethod")))
        ' Val reads the stored rate as a number whatever the column's type.
        Assert.Equal(0.0125, Val(record("MngFeeRate")))
    End Sub

    ' The pricing record's transaction drill-down (as GridCheckZeroAll's double-click creates it) on a
    ' machine whose dates read day first: UPF6R1's period after 9 June 2031 up to 10 June lists the
    ' transaction accounted on 10 June.
    <Fact>
    Public Sub TransactionDrillOnADayFirstMachineListsTheTransactionsOfThePeriod()
        SignIn()
        ' The thread's culture is saved so it can be put back.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim drill As FormUnitPricingDrill
        ' en-GB reads dates day first. It is set just around the constructor, which fills the
        ' drill-down grid.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            drill = New FormUnitPricingDrill("UPF6R1", #2031-06-10#, #2031-06-09#, "Transaction", "", 0, 1, 1, "MYR", "UPF6R1")
        Finally
            ' Restored in Finally even if the constructor throws, so day-first parsing doesn't
            ' carry into later tests.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' Read after the culture is restored; the grid was already filled during construction.
        Dim drilled As String() = CType(drill.GridDrill.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Settle ID"))).ToArray()
        drill.Dispose()
        Assert.Equal({"UPF6S01"}, drilled)
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Change Date, Price Change and Update Dormant: a fund whose
    ' new date is taken, or whose record is closed, keeps its date; an open one is moved and listed
    ' at the new date; the price check mail lists the funds left on the old date; a dormant fund's
    ' NAV is saved and read back, a fund not dormant is refused.
    <Fact>
    Public Sub PricingDateIsChangedPriceCheckMailedAndDormantNavSavedAndReadBack()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim listed As List(Of String) = Nothing, refusals As List(Of String) = Nothing, changed As List(Of String) = Nothing, listedAfter As List(Of String) = Nothing
        Dim dormantRefused As List(Of String) = Nothing, loadedNav As Object = Nothing, navReadBack As Object = Nothing, unitsReadBack As Object = Nothing
        ' The folder mail drafts are written to. The file names present before are kept so the
        ' draft made by this test can be picked out afterwards.
        Dim outbox As String = Microsoft.Office.Interop.Outlook.MailItem.OutboxFolder
        IO.Directory.CreateDirectory(outbox)
        Dim before As New HashSet(Of String)(IO.Directory.GetFiles(outbox))
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                WhenShown(Of FormUnitPricingChangeValDate)(Sub(f)
                                                                                               ' Searching on the old date lists the funds priced
                                                                                               ' on it.
                                                                                               f.DateEditValueDate.DateTime = #2031-06-17#
                                                                                               f.BtnSearch.PerformClick()
                                                                                               listed = Shown(f.gcUnitPricingView, "qFundCode")
                                                                                               ' Both funds are selected, then OK is pressed twice
                                                                                               ' with two different new dates; each try is expected
                                                                                               ' to raise one refusal.
                                                                                               f.gcUnitPricingView.SelectRow(listed.IndexOf("UPF6C1"))
                                                                                               f.gcUnitPricingView.SelectRow(listed.IndexOf("UPF6C2"))
                                                                                               Messages.Clear()
                                                                                               ' First new date: the refusal says the date already
                                                                                               ' exists for UPF6C2.
                                                                                               f.DateEditNewValueDate.DateTime = #2031-06-18#
                                                                                               f.BtnOk.PerformClick()
                                                                                               ' Second new date: refused with the open-state
                                                                                               ' message.
                                                                                               f.DateEditNewValueDate.DateTime = #2031-06-19#
                                                                                               f.BtnOk.PerformClick()
                                                                                               refusals = Messages.ToList()
                                                                                               ' With UPF6C2 unselected, OK moves UPF6C1 alone.
                                                                                               f.gcUnitPricingView.UnselectRow(listed.IndexOf("UPF6C2"))
                                                                                               f.BtnOk.PerformClick()
                                                                                               ' Only the messages after the two refusals are kept,
                                                                                               ' the success message.
                                                                                               changed = Messages.Skip(refusals.Count).ToList()
                                                                                               ' Searching on the new date shows which fund moved.
                                                                                               f.DateEditValueDate.DateTime = #2031-06-19#
                                                                                               f.BtnSearch.PerformClick()
                                                                                               listedAfter = Shown(f.gcUnitPricingView, "qFundCode")
                                                                                           End Sub)
                                                uc.BtnChangeDate.PerformClick()
                                                ' The price check form on the old date;
                                                ' BtnGenerateEmail writes the draft searched for
                                                ' below.
                                                WhenShown(Of FormUnitPricingDateInput)(Sub(f)
                                                                                           f.DateEditValueDate.DateTime = #2031-06-17#
                                                                                           f.BtnGenerateEmail.PerformClick()
                                                                                       End Sub)
                                                uc.btnPriceChange.PerformClick()
                                                WhenShown(Of FormUnitPricingDormant)(Sub(f)
                                                                                         ' The value date is set before each fund pick, since
                                                                                         ' picking the fund loads that fund's record for the
                                                                                         ' date shown.
                                                                                         f.DateEditValueDate.EditValue = #2031-06-24#
                                                                                         Messages.Clear()
                                                                                         ' UPF6C2 is not dormant; the message raised by
                                                                                         ' picking it is kept in dormantRefused.
                                                                                         f.cmbFund.EditValue = "UPF6C2"
                                                                                         dormantRefused = Messages.ToList()
                                                                                         f.DateEditValueDate.EditValue = #2031-06-24#
                                                                                         f.cmbFund.EditValue = "UPF6D1"
                                                                                         loadedNav = f.CalcEditNAV.EditValue
                                                                                         ' NAV 520,000 at price 0.52 gives 520,000 / 0.52 =
                                                                                         ' 1,000,000 units, the figure read back below.
                                                                                         f.CalcEditNAV.EditValue = 520000
                                                                                         f.CalcEditPrice.EditValue = 0.52
                                                                                         f.BtnSave.PerformClick()
                                                                                         ' Date and fund are picked again to load the saved
                                                                                         ' record afresh for reading back.
                                                                                         f.DateEditValueDate.EditValue = #2031-06-24#
                                                                                         f.cmbFund.EditValue = "UPF6D1"
                                                                                         navReadBack = f.CalcEditNAV.EditValue
                                                                                         unitsReadBack = f.CalcEditUnit.EditValue
                                                                                     End Sub)
                                                uc.BtnUpdDormant.PerformClick()
                                            End Sub)
        Assert.True(listed IsNot Nothing, "The change date form was not shown: " & String.Join(" | ", Messages))
        Assert.Equal({"UPF6C1", "UPF6C2"}, listed.OrderBy(Function(s) s).ToArray())
        Assert.Equal(2, refusals.Count)
        Assert.Contains("For Fund UPF6C2 Already Exist", refusals(0))
        Assert.Equal("Record Must be in Open State", refusals(1))
        Assert.Equal({MainMdl.MYLanguage.Str_ValueDateSuccChanged}, changed.ToArray())
        Assert.Equal({"UPF6C1"}, listedAfter.ToArray())
        ' UPF6C2 still has its record on the old date after its refused moves.
        Assert.Equal(1, AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'UPF6C2' AND qValDate = '2031-06-17T00:00:00'").Length)
        ' Exactly one file in the outbox that was not there before: this test's draft.
        Dim drafts As String() = IO.Directory.GetFiles(outbox).Where(Function(d) Not before.Contains(d)).ToArray()
        ' The draft is split on blank lines and each part passed through MailPart, so a base64
        ' body is searched as decoded text.
        Dim mail As String = String.Join("", IO.File.ReadAllText(Assert.Single(drafts)).Split({vbCrLf & vbCrLf}, StringSplitOptions.None).Select(Function(part) MailPart(part)))
        Assert.Contains("UPF6C2", mail)
        Assert.DoesNotContain("UPF6C1", mail)
        Assert.Equal({"Kindly Please select Dormant Fund"}, dormantRefused.ToArray())
        ' The NAV loaded for the dormant fund before it was changed.
        Assert.Equal(500000D, CDec(loadedNav))
        Assert.Contains("Record Saved", Messages)
        Assert.Equal(520000D, CDec(navReadBack))
        Assert.Equal(1000000D, CDec(unitsReadBack))
    End Sub

    ''' <summary>Types the text into a cell of the grid as the user does: clicks the cell, edits it, leaves it.</summary>
    Private Shared Sub TypeIntoCell(ByVal grid As GridControl, ByVal rowHandle As Integer, ByVal field As String, ByVal text As String)
        ' Editing is done on the DataGridView inside the grid control. The GridView's focused row
        ' and column are set too, so both agree on the cell.
        Dim table As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        Dim view As GridView = CType(grid.MainView, GridView)
        table.Focus()
        view.FocusedRowHandle = rowHandle
        view.FocusedColumn = view.Columns(field)
        ' The DataGridView column is found through the GridColumn held in its Tag, matched by
        ' FieldName.
        table.CurrentCell = table(table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field).Index, rowHandle)
        ' BeginEdit(True) starts editing with the text selected; it returns False where the cell
        ' gives no text editor.
        If table.BeginEdit(True) Then
            table.EditingControl.Text = text
            table.EndEdit()
        Else
            ' a cell edited through a drop-down list: the entry is picked from the list laid over it
            Application.DoEvents()
            ' DoEvents first lets the drop-down list be laid over the cell, so it is among the
            ' table's controls here.
            Dim list As ComboBox = table.Controls.OfType(Of ComboBox)().FirstOrDefault()
            Assert.True(list IsNot Nothing, field & " can't be edited")
            ' The entry is picked by its text. Setting SelectedIndex from code doesn't raise
            ' SelectionChangeCommitted, so the next line invokes the protected method by
            ' reflection, as a user's pick would.
            list.SelectedIndex = list.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToList().IndexOf(text)
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
        End If
        ' Pending window messages are pumped, so the handlers the edit set off run before the
        ' caller reads results.
        Application.DoEvents()
    End Sub

    ''' <summary>A part of a mail file as text (a base64 part decoded).</summary>
    Private Shared Function MailPart(ByVal part As String) As String
        Try
            ' The text before the first CRLF-- boundary is taken as the part's body and decoded
            ' from base64 as UTF-8.
            Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(part.Split({vbCrLf & "--"}, StringSplitOptions.None)(0)))
        Catch ex As FormatException
            ' A part that isn't base64, such as headers or plain text, throws FormatException and
            ' is returned unchanged.
            Return part
        End Try
    End Function

    ' UNIT PRICING > Process Unit Pricing > Fund Income Dist.: the events going ex on the pricing date
    ' are listed; New keeps an event with no fund unsaved, adds a distribution type through the UTF
    ' attribute form (+ of the type box), takes the fund's company as supplier, picks the type from
    ' the DistType list, works out the net distribution and saves the event; an event
    ' double-clicked in the list is loaded, changed and listed again.
    <Fact>
    Public Sub FundIncomeDistributionIsAddedWithItsNetAmountAndEditedFromTheList()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim listed As List(Of String) = Nothing, listedAfterNew As List(Of String) = Nothing
        ' stillOpenWhenRefused is read right after a save with no fund; False would mean the form
        ' closed on it.
        Dim stillOpenWhenRefused As Boolean = False, netShown As Decimal, perUnitShown As Decimal
        Dim loadedDescription As String = Nothing, listedAgain As DataTable = Nothing
        Dim supplierShown As Object = Nothing, shownOnFund As List(Of String) = Nothing, typesListed As List(Of String) = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.DateEditPricingDate.DateTime = #2031-06-16#
                                                ' The list handler holds the record form's handler,
                                                ' registered before New is pressed on the list.
                                                WhenShown(Of FormUnitPricingFundIncomeDist)(Sub(list)
                                                                                                listed = Shown(list.BandedGridViewFIDInput, "qEventID")
                                                                                                WhenShown(Of FormUnitPricingFundIncomeDistRec)(Sub(f)
                                                                                                                                                   ' Save with nothing entered: the form must stay
                                                                                                                                                   ' open.
                                                                                                                                                   f.BtnSave.PerformClick()
                                                                                                                                                   stillOpenWhenRefused = f.Visible
                                                                                                                                                   ' Registered before the + button (button index 2 of
                                                                                                                                                   ' the type box) opens the attribute form, where the
                                                                                                                                                   ' new type SPCL is saved under code DistType.
                                                                                                                                                   WhenShown(Of FormUTFAttributeSDF)(Sub(a)
                                                                                                                                                                                         a.TxtAttribute.Text = "SPCL"
                                                                                                                                                                                         a.TxtDescription.Text = "Special income"
                                                                                                                                                                                         a.BtnSave.PerformClick()
                                                                                                                                                                                     End Sub)
                                                                                                                                                   f.cmbDistType.PerformClick(f.cmbDistType.Properties.Buttons(2))
                                                                                                                                                   ' Counted before the fund pick, so shownOnFund holds
                                                                                                                                                   ' only messages the pick raises; none are expected.
                                                                                                                                                   Dim before As Integer = Messages.Count
                                                                                                                                                   f.cmbFundCode.SetMyValue("FUND04")
                                                                                                                                                   ' The supplier code filled in from the picked fund,
                                                                                                                                                   ' read right after the pick.
                                                                                                                                                   supplierShown = f.cmbSupplierCode.EditValue
                                                                                                                                                   shownOnFund = Messages.Skip(before).ToList()
                                                                                                                                                   ' Button index 1 is pressed before the type list is
                                                                                                                                                   ' read from the box's DataSource, which must then
                                                                                                                                                   ' include SPCL.
                                                                                                                                                   f.cmbDistType.PerformClick(f.cmbDistType.Properties.Buttons(1))
                                                                                                                                                   typesListed = CType(f.cmbDistType.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Attribute"))).ToList()
                                                                                                                                                   ' The type is chosen by its position in the list
                                                                                                                                                   ' just read.
                                                                                                                                                   f.cmbDistType.ItemIndex = typesListed.IndexOf("SPCL")
                                                                                                                                                   f.txtDescription.Text = "Year-end distribution"
                                                                                                                                                   f.txtDistNo.Text = "2"
                                                                                                                                                   f.dtpExDate.EditValue = #2031-06-16#
                                                                                                                                                   f.calcTotUnits.Value = 500000D
                                                                                                                                                   f.calcTaxIncome.Value = 12000D
                                                                                                                                                   f.calcNonTaxInc.Value = 3000D
                                                                                                                                                   f.calcNonAllowExp.Value = 1000D
                                                                                                                                                   ' With these figures the expected net is 12,000 +
                                                                                                                                                   ' 3,000 − 1,000 − 2,880 = 11,120, and 11,120 /
                                                                                                                                                   ' 500,000 units = 0.02224 per unit.
                                                                                                                                                   f.calcLocTaxation.Value = 2880D
                                                                                                                                                   netShown = f.calcNetDist.Value
                                                                                                                                                   perUnitShown = f.calcDistPerUnit.Value
                                                                                                                                                   ' The second save, now with a fund, is the one
                                                                                                                                                   ' expected to create the event.
                                                                                                                                                   f.BtnSave.PerformClick()
                                                                                                                                               End Sub)
                                                                                                ' New opens the record form handled above; the list
                                                                                                ' is read again once it closes.
                                                                                                list.ToolStripButtonNew.PerformClick()
                                                                                                listedAfterNew = Shown(list.BandedGridViewFIDInput, "qEventID")
                                                                                                ' FIDB0002 is focused before the double-click, with
                                                                                                ' a new handler for the record form that opens.
                                                                                                list.BandedGridViewFIDInput.FocusedRowHandle = listedAfterNew.IndexOf("FIDB0002")
                                                                                                WhenShown(Of FormUnitPricingFundIncomeDistRec)(Sub(f)
                                                                                                                                                   loadedDescription = f.txtDescription.Text
                                                                                                                                                   f.txtDescription.Text = "Half-year distribution, revised"
                                                                                                                                                   f.BtnSave.PerformClick()
                                                                                                                                               End Sub)
                                                                                                DoubleClickGrid(list.GridUPInput)
                                                                                                ' The list grid's DataTable after the edit, used to
                                                                                                ' find the revised description.
                                                                                                listedAgain = CType(list.GridUPInput.DataSource, DataTable)
                                                                                            End Sub)
                                                uc.btnFundIncDist.PerformClick()
                                            End Sub)
        Assert.True(listed IsNot Nothing, "The fund income distribution list was not shown: " & String.Join(" | ", Messages))
        Assert.Equal({"FIDB0001", "FIDB0002"}, listed.ToArray())
        Assert.True(stillOpenWhenRefused, String.Join(" | ", Messages))
        Assert.Equal(11120D, netShown)
        Assert.Equal(0.02224D, perUnitShown)
        Assert.Contains(MainMdl.MYLanguage.Str_SuccessfullySaved, Messages)
        Assert.Equal("Special income", CStr(AppServer.Store.Table("aaUTFAttributeSdf").Select("AttributeCode = 'DistType' AND Attribute = 'SPCL'")(0)("Description")))
        ' The new event is found by its description; Single fails if the refused save had stored
        ' one as well.
        Dim added As DataRow = Assert.Single(AppServer.Store.Table("aaAAAFundIncomeDistEvent").Select("Description = 'Year-end distribution'"))
        ' The creation message names the generated event ID, read from the stored row.
        Assert.Contains(Messages, Function(m) m = "New Fund Income Distribution Event ID created: " & CStr(added("qEventID")))
        Assert.Equal("SPCL", CStr(added("DistType")))
        Assert.Equal("FDR", supplierShown)
        Assert.Empty(shownOnFund)
        Assert.Equal({"CAP", "INC", "SPCL"}, typesListed.ToArray())
        Assert.Equal("FDR", CStr(added("SupplierCode")))
        Assert.Equal(11120D, Convert.ToDecimal(added("NetDistAmount")))
        ' Three events after New: the two listed at first plus the new one.
        Assert.Equal(3, listedAfterNew.Count)
        Assert.Contains(CStr(added("qEventID")), listedAfterNew)
        Assert.Equal("Half-year distribution", loadedDescription)
        Assert.Contains("Fund Income Distribution Event ID: FIDB0002 Saved.", Messages)
        Assert.Equal("Half-year distribution, revised", CStr(listedAgain.Select("qEventID = 'FIDB0002'")(0)("Description")))
        ' Still three rows after the edit, so FIDB0002 was saved over and not added again.
        Assert.Equal(3, listedAgain.Rows.Count)
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Unit Input > Fund Switch: New keeps a switch with no base
    ' fund unsaved, converts the amount switched by the currency pair's rate and saves the switch; the
    ' switch double-clicked in the list is changed and saved over the one stored, listed once again.
    <Fact>
    Public Sub ClassFundSwitchIsConvertedSavedAndChangedFromTheUnitInputList()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim savedWhenRefused As Integer = -1, amountTo As Object = Nothing, listed As List(Of String) = Nothing
        Dim loadedAmountFrom As Object = Nothing, amountToAfterEdit As Object = Nothing, listedAgain As DataTable = Nothing
        ' A lambda, so the store is queried afresh each time: the switches stored on the pricing
        ' date.
        Dim switchesOfTheDay = Function() AppServer.Store.Table("BoAAAUPricingSwitchTrn").Rows.Cast(Of DataRow).Where(Function(r) AppServer.Store.Same(r("qValDate"), #2031-06-16#)).ToArray()
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.cboPricingMode.SelectedIndex = 1
                                                uc.DateEditPricingDate.DateTime = #2031-06-16#
                                                WhenShown(Of FormUnitPricingUnitInput)(Sub(input)
                                                                                           WhenShown(Of FormUnitPricingClassFundSwitch)(Sub(f)
                                                                                                                                            ' OK with the form empty; no switch row should be
                                                                                                                                            ' stored.
                                                                                                                                            f.BtnOk.PerformClick()
                                                                                                                                            savedWhenRefused = switchesOfTheDay().Length
                                                                                                                                            f.cmbBaseFundCode.SetMyValue("FUND01")
                                                                                                                                            f.cmbFundCodeFrom.SetMyValue("FUND01")
                                                                                                                                            f.cmbFundCodeTo.SetMyValue("FUND03")
                                                                                                                                            f.cmbCurrPair.SetMyValue("USD/MYR")
                                                                                                                                            ' Rate 4 with amount from 1,020 gives amount to
                                                                                                                                            ' 1,020 / 4 = 255.
                                                                                                                                            f.calcSwitchExRate.EditValue = 4D
                                                                                                                                            f.CalcEditUnitFrom.EditValue = 1000D
                                                                                                                                            f.CalcEditUnitTo.EditValue = 250D
                                                                                                                                            f.CalcEditAmountFrom.EditValue = 1020D
                                                                                                                                            amountTo = f.CalcEditAmountTo.EditValue
                                                                                                                                            f.BtnOk.PerformClick()
                                                                                                                                        End Sub)
                                                                                           ' The fund switch tab is selected and messages
                                                                                           ' pumped, so the tab is loaded before its New button
                                                                                           ' is pressed.
                                                                                           input.xtcUPInput.SelectedTabPage = input.xtpUPMCFundSwitch
                                                                                           Application.DoEvents()
                                                                                           input.ToolStripButtonSWNew.PerformClick()
                                                                                           ' The switch just saved, listed on the tab by its To
                                                                                           ' fund.
                                                                                           listed = ListedIn(input.gcFundSwitch, "FundTo")
                                                                                           WhenShown(Of FormUnitPricingClassFundSwitch)(Sub(f)
                                                                                                                                            loadedAmountFrom = f.CalcEditAmountFrom.EditValue
                                                                                                                                            ' Amount from doubled to 2,040 gives 2,040 / 4 = 510
                                                                                                                                            ' at the loaded rate.
                                                                                                                                            f.CalcEditAmountFrom.EditValue = 2040D
                                                                                                                                            amountToAfterEdit = f.CalcEditAmountTo.EditValue
                                                                                                                                            f.BtnOk.PerformClick()
                                                                                                                                        End Sub)
                                                                                           ' The double-click opens the focused switch in the
                                                                                           ' form handled just above.
                                                                                           DoubleClickGrid(input.gcFundSwitch)
                                                                                           listedAgain = CType(input.gcFundSwitch.DataSource, DataTable)
                                                                                       End Sub)
                                                uc.btnInput.PerformClick()
                                            End Sub)
        ' 0 means the refused OK stored nothing; -1 would mean the form never opened.
        Assert.True(savedWhenRefused = 0, "The switch form was not shown: " & String.Join(" | ", Messages))
        Assert.Equal(255D, Convert.ToDecimal(amountTo))
        Assert.Equal({"FUND03"}, listed.ToArray())
        Assert.Equal(1020D, Convert.ToDecimal(loadedAmountFrom))
        Assert.Equal(510D, Convert.ToDecimal(amountToAfterEdit))
        ' A single listed row, and a single stored one below, so the edit replaced the switch
        ' instead of adding one.
        Dim row As DataRow = Assert.Single(listedAgain.Select())
        Assert.Equal(2040D, Convert.ToDecimal(row("AmountFrom")))
        Assert.Equal(510D, Convert.ToDecimal(row("AmountTo")))
        Assert.Equal("USD/MYR", CStr(row("qCurrencyPair")))
        Assert.Single(switchesOfTheDay())
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Multi Class Currency UP: a price with no ratio is not saved;
    ' a class's unit ratio saved for two days is read back for the first; the screen then finds the
    ' class open on both days, lists them in the open-state dialog, and Clear keeps only the earliest.
    <Fact>
    Public Sub MultiClassCurrencyRatioIsSavedAndTheExtraOpenStateIsCleared()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim messagesWhenRefused As Integer = -1, ratioReadBack As String = Nothing, deleteEnabled As Boolean = False
        Dim openFunds As List(Of String) = Nothing, openDates As List(Of String) = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                WhenShown(Of FormUnitPricingMultiClassCur)(Sub(f)
                                                                                               f.cmbFundCode.SetMyValue("UPKB01")
                                                                                               f.cmbMultiClassFund.SetMyValue("UPKM01")
                                                                                               ' Saved with fund and class but no ratio; the
                                                                                               ' message count stays 0.
                                                                                               f.btnSave.PerformClick()
                                                                                               messagesWhenRefused = Messages.Count
                                                                                               ' Two value dates with ratios 0.25 and 0.5, each
                                                                                               ' entered in full and saved.
                                                                                               For Each entry As Object() In {New Object() {#2031-06-16#, "0.25"}, New Object() {#2031-06-17#, "0.5"}}
                                                                                                   f.cmbFundCode.SetMyValue("UPKB01")
                                                                                                   f.cmbMultiClassFund.SetMyValue("UPKM01")
                                                                                                   f.dtpValueDate.EditValue = entry(0)
                                                                                                   f.txtUnitRatio.Text = CStr(entry(1))
                                                                                                   f.btnSave.PerformClick()
                                                                                               Next
                                                                                               ' Picking the fund, class and first date again
                                                                                               ' reloads the saved record: ratio 0.25, with Delete
                                                                                               ' enabled.
                                                                                               f.cmbFundCode.SetMyValue("UPKB01")
                                                                                               f.cmbMultiClassFund.SetMyValue("UPKM01")
                                                                                               f.dtpValueDate.EditValue = #2031-06-16#
                                                                                               ratioReadBack = f.txtUnitRatio.Text
                                                                                               deleteEnabled = f.btnDelete.Enabled
                                                                                           End Sub)
                                                uc.btnUPMCCur.PerformClick()
                                                ' Registered before the pricing date change at the
                                                ' end of the callback, the step that shows the
                                                ' open-state dialog.
                                                WhenShown(Of FormUnitPricingMultiOpenState)(Sub(dialog)
                                                                                                openFunds = Shown(dialog.GridViewMultiOpenState, "qFundCode")
                                                                                                openDates = Enumerable.Range(0, dialog.GridViewMultiOpenState.RowCount).Select(Function(h) CDate(dialog.GridViewMultiOpenState.GetRowCellValue(h, "qValDate")).ToString("yyyy-MM-dd")).ToList()
                                                                                                ' OK answers the confirmation that the Clear press
                                                                                                ' raises.
                                                                                                Answers.Enqueue(DialogResult.OK)
                                                                                                Press(dialog, "BtnClear")
                                                                                            End Sub)
                                                uc.DateEditPricingDate.DateTime = #2031-06-18#
                                            End Sub)
        Assert.Equal(0, messagesWhenRefused)
        ' The first two messages are the two successful saves.
        Assert.Equal({"Done!", "Done!"}, Messages.Take(2).ToArray())
        Assert.Equal("0.25", ratioReadBack)
        Assert.True(deleteEnabled)
        Assert.Equal({"UPKM01", "UPKM01"}, openFunds.ToArray())
        ' Dates are sorted before comparing, since the dialog's row order is not fixed by the
        ' test.
        Assert.Equal({"2031-06-16", "2031-06-17"}, openDates.OrderBy(Function(d) d).ToArray())
        Assert.Contains(MainMdl.MYLanguage.Str_OpenStateRecRemoved, Messages)
        ' A single UPKM01 record stays: the one on the earlier date, linked to base fund UPKB01.
        Dim kept As DataRow = Assert.Single(AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'UPKM01'"))
        Assert.True(AppServer.Store.Same(kept("qValDate"), #2031-06-16#))
        Assert.Equal("UPKB01", CStr(kept("RefFundCode")))
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Payment: the non unit trust funds are listed with nothing to
    ' pay; the fees entered for two funds are journalled on the GL codes of the PMT journal setting (an
    ' item with none is left out), in each fund's currency, one journal a fund and none for a fund with
    ' nothing paid; the list then starts again at 0.
    <Fact>
    Public Sub UnitPricingPaymentJournalsEachFundsFeesOnTheirGLCodes()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim funds As List(Of String) = Nothing, mngFeeAfter As Object = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.cboPricingMode.SelectedIndex = 1
                                                uc.DateEditPricingDate.DateTime = #2031-06-20#
                                                WhenShown(Of FormUnitPricingPayment)(Sub(f)
                                                                                         ' UT flag index 0 lists the funds that aren't unit
                                                                                         ' trusts, with nothing entered to pay.
                                                                                         f.cboUTFlag.SelectedIndex = 0
                                                                                         funds = Shown(f.BandedGridViewUPPayment, "qFundCode")
                                                                                         ' Fees are set straight into the view's cells:
                                                                                         ' FUND01 1,000 management and 200 trustee, FUND03
                                                                                         ' 500 management and 80 taxation, FUND02 nothing.
                                                                                         f.BandedGridViewUPPayment.SetRowCellValue(funds.IndexOf("FUND01"), "MngFee", 1000.0)
                                                                                         f.BandedGridViewUPPayment.SetRowCellValue(funds.IndexOf("FUND01"), "TrusteeFee", 200.0)
                                                                                         f.BandedGridViewUPPayment.SetRowCellValue(funds.IndexOf("FUND03"), "MngFee", 500.0)
                                                                                         f.BandedGridViewUPPayment.SetRowCellValue(funds.IndexOf("FUND03"), "Taxation", 80.0)
                                                                                         f.BtnSave.PerformClick()
                                                                                         ' Read after the save: the list starts again at 0.
                                                                                         mngFeeAfter = f.BandedGridViewUPPayment.GetRowCellValue(funds.IndexOf("FUND01"), "MngFee")
                                                                                     End Sub)
                                                uc.btnPayment.PerformClick()
                                            End Sub)
        Assert.True(funds IsNot Nothing, "The payment form was not shown: " & String.Join(" | ", Messages))
        Assert.Contains("FUND01", funds)
        Assert.Contains("FUND02", funds)
        Assert.DoesNotContain("FUND04", funds)
        ' Journal lines accounted on the pricing date.
        Dim journals = AppServer.Store.Table("BoAAAManualJournalTrn").Rows.Cast(Of DataRow).Where(Function(r) AppServer.Store.Same(r("AccDate"), #2031-06-20#)).ToList()
        ' Each line as GL code:amount:currency, in store order.
        Dim linesOf = Function(fund As String) journals.Where(Function(r) CStr(r("qFundCode")) = fund).Select(Function(r) CStr(r("GLCode")) & ":" & Convert.ToDouble(r("Amount")) & ":" & CStr(r("qCurrencyCode"))).ToArray()
        ' Each fee gives a pair of lines: its own GL code with the amount, and 500000 with the
        ' amount negated. FUND01's two fees give four lines in MYR.
        Assert.Equal({"220000:1000:MYR", "500000:-1000:MYR", "221000:200:MYR", "500000:-200:MYR"}, linesOf("FUND01"))
        ' FUND03's 80 of taxation has no line, and its fee is journalled in USD.
        Assert.Equal({"220000:500:USD", "500000:-500:USD"}, linesOf("FUND03"))
        Assert.Empty(linesOf("FUND02"))
        Dim journalOf = Function(fund As String) CStr(journals.First(Function(r) CStr(r("qFundCode")) = fund)("JournalID"))
        ' FUND01's four lines share one JournalID.
        Assert.Single(journals.Where(Function(r) CStr(r("qFundCode")) = "FUND01").Select(Function(r) CStr(r("JournalID"))).Distinct())
        ' A single message sums up the journals of every fund paid.
        Dim summary As String = Assert.Single(Messages)
        Assert.Contains("FUND01 " & MainMdl.MYLanguage.Str_PaymentSuccessfullyJournalID & " = '" & journalOf("FUND01") & "'", summary)
        Assert.Contains("FUND03 " & MainMdl.MYLanguage.Str_PaymentSuccessfullyJournalID & " = '" & journalOf("FUND03") & "'", summary)
        Assert.DoesNotContain("FUND02", summary)
        Assert.Equal(0.0, Convert.ToDouble(mngFeeAfter))
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Cycle Lock: the cycles are listed with their EOD lock; a
    ' cycle ticked is saved locked and listed so again, and unticked is saved unlocked once more.
    <Fact>
    Public Sub CycleEodLockIsSavedAndListedAgain()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim cycles As List(Of String) = Nothing, lockedAfterSave As Object = Nothing, storedLocked As Object = Nothing, lockedAfterUndo As Object = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                WhenShown(Of FormUnitPricingEODLockCtrl)(Sub(f)
                                                                                             cycles = Shown(f.gvEODLock, "qCycle")
                                                                                             ' Cycle 1 is ticked by its listed position. The
                                                                                             ' handle is looked up again after each save, in case
                                                                                             ' the list was reloaded.
                                                                                             f.gvEODLock.SetRowCellValue(cycles.IndexOf("1"), "EODLock", True)
                                                                                             f.btnSave.PerformClick()
                                                                                             lockedAfterSave = f.gvEODLock.GetRowCellValue(Shown(f.gvEODLock, "qCycle").IndexOf("1"), "EODLock")
                                                                                             ' The lock as stored, read right after the first
                                                                                             ' save.
                                                                                             storedLocked = AppServer.Store.Table("_aaAAACycleSdf").Rows.Cast(Of DataRow).First(Function(r) AppServer.Store.Same(r("qCycle"), 1))("EODLock")
                                                                                             f.gvEODLock.SetRowCellValue(Shown(f.gvEODLock, "qCycle").IndexOf("1"), "EODLock", False)
                                                                                             f.btnSave.PerformClick()
                                                                                             lockedAfterUndo = f.gvEODLock.GetRowCellValue(Shown(f.gvEODLock, "qCycle").IndexOf("1"), "EODLock")
                                                                                         End Sub)
                                                uc.btnEODLock.PerformClick()
                                            End Sub)
        Assert.True(cycles IsNot Nothing, "The cycle lock form was not shown: " & String.Join(" | ", Messages))
        Assert.Contains("0", cycles)
        Assert.Contains("1", cycles)
        ' One Done for each of the two saves.
        Assert.Equal({MainMdl.MYLanguage.Str_Done, MainMdl.MYLanguage.Str_Done}, Messages.ToArray())
        Assert.True(CBool(lockedAfterSave))
        Assert.True(AppServer.Store.Same(storedLocked, True))
        Assert.False(CBool(lockedAfterUndo))
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Unit Input > Fund Switch, New: a switch saved on the value
    ' date the user entered leaves the form on that date, so the next switch is saved on it as well.
    <Fact>
    Public Sub ClassFundSwitchFormKeepsTheEnteredValueDateForTheNextSwitch()
        SignIn()
        Dim f As New FormUnitPricingClassFundSwitch
        ' The switch form is built and initialised directly with a starting value date, without
        ' going through the screen.
        f.Init(False, #2031-07-01#, "", "", "")
        Dim shownAfterSave As Date
        ' Fills the same switch each time except for the From and To funds, then presses OK.
        Dim fillAndSave = Sub(fundFrom As String, fundTo As String)
                              f.cmbBaseFundCode.SetMyValue("FUND01")
                              f.cmbFundCodeFrom.SetMyValue(fundFrom)
                              f.cmbFundCodeTo.SetMyValue(fundTo)
                              f.cmbCurrPair.SetMyValue("USD/MYR")
                              f.calcSwitchExRate.EditValue = 4D
                              f.CalcEditUnitFrom.EditValue = 1000D
                              f.CalcEditUnitTo.EditValue = 250D
                              f.CalcEditAmountFrom.EditValue = 1020D
                              f.BtnOk.PerformClick()
                          End Sub
        OpenDialog(f, Sub()
                          ' The value date is changed as a user would before the first save.
                          f.DateEditValueDate.DateTime = #2031-07-02#
                          fillAndSave("FUND01", "FUND03")
                          ' Read after the first save: the form must still show the entered date.
                          shownAfterSave = f.DateEditValueDate.DateTime
                          fillAndSave("FUND03", "FUND01")
                      End Sub)
        Assert.Equal(#2031-07-02#, shownAfterSave)
        Dim saved As String() = AppServer.Store.Table("BoAAAUPricingSwitchTrn").Rows.Cast(Of DataRow).Where(Function(r) AppServer.Store.Same(r("qValDate"), #2031-07-02#)).Select(Function(r) CStr(r("FundFrom"))).ToArray()
        ' Both switches are stored on the entered date, one for each From fund.
        Assert.Equal({"FUND01", "FUND03"}, saved.OrderBy(Function(c) c).ToArray())
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Fund Income Distribution: an event opened from the list and
    ' deleted before it is saved is not reported as saved; the user is told it was not found.
    <Fact>
    Public Sub FundIncomeDistributionEventDeletedBeforeSavingIsNotReportedAsSaved()
        SignIn()
        ' An event whose ex date matches the pricing date set below, so the list shows it.
        AppServer.Store.Insert("aaAAAFundIncomeDistEvent", "qEventID", "FIDB0901", "qFundCode", "FUND02", "SupplierCode", "CUST02", "Description", "Interim distribution", "DistType", "INC", "DistNo", "1",
                               "EntitlementDate", #2031-08-17#, "ExDate", #2031-08-18#, "PaymentDate", #2031-08-25#, "ReInvestDate", #2031-08-25#, "CumPrice", 1.02, "ExPrice", 1, "GrossDistPerUnit", 0.02,
                               "DistributionPerUnit", 0.0152, "NAVBeforeDistribution", 1020000, "NAVAfterDistribution", 1000000, "ReinvestAmt", 0, "ReinvestUnit", 0, "TotalUnits", 1000000, "TaxableIncome", 20000,
                               "TaxRate", 0.24, "LocalTaxation", 4800, "ForeignTaxation", 0, "NonAllowableExp", 0, "NonTaxableInc", 0, "DividendEqualization", 0, "TotalDistribution", 20000, "WTHTaxRate", 0,
                               "WTHTaxUnit", 0, "WTHTaxAmt", 0, "NetDistAmount", 15200, "UnitSplitFactor", 1, "Status", "A", "StatusDesc", "A")
        Dim uc As New UcRUPProcUnitPricing
        Dim opened As String = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.cboPricingMode.SelectedIndex = 1
                                                uc.DateEditPricingDate.DateTime = #2031-08-18#
                                                WhenShown(Of FormUnitPricingFundIncomeDist)(Sub(list)
                                                                                                list.BandedGridViewFIDInput.FocusedRowHandle = Shown(list.BandedGridViewFIDInput, "qEventID").IndexOf("FIDB0901")
                                                                                                WhenShown(Of FormUnitPricingFundIncomeDistRec)(Sub(f)
                                                                                                                                                   opened = f.txtDescription.Text
                                                                                                                                                   ' Removed from the store while the form holds it,
                                                                                                                                                   ' then Save is pressed.
                                                                                                                                                   AppServer.Store.Delete("aaAAAFundIncomeDistEvent", "qEventID", "FIDB0901")
                                                                                                                                                   f.BtnSave.PerformClick()
                                                                                                                                               End Sub)
                                                                                                DoubleClickGrid(list.GridUPInput)
                                                                                            End Sub)
                                                uc.btnFundIncDist.PerformClick()
                                            End Sub)
        Assert.Equal("Interim distribution", opened)
        ' No saved message for the deleted event; the not-found message comes instead.
        Assert.DoesNotContain("Fund Income Distribution Event ID: FIDB0901 Saved.", Messages)
        Assert.Contains("Event not found.", Messages)
    End Sub

    ' UNIT PRICING > Process Unit Pricing, a fund's pricing record: two checks failed by equal and opposite
    ' amounts (BS vs GAV 5, BS vs PL -5) show the record's state as an error, not as clear.
    <Fact>
    Public Sub UnitPricingRecordShowsAnErrorWhenTwoChecksFailByOppositeAmounts()
        SignIn()
        ' Two days for UPF6X1: the earlier closed with its checks at 0, the pricing date open with
        ' CheckTB 5 and CheckBS −5, two amounts that sum to 0.
        For Each day As Object() In {New Object() {#2031-07-09#, 0D, 0D, "Y"}, New Object() {#2031-07-10#, 5D, -5D, "N"}}
            AppServer.Store.Insert("BoAAAUPricingTrn", "qFundCode", "UPF6X1", "qValDate", day(0), "CloseFlag", day(3), "NAV", 3046000, "GAV", 3056000, "BuyPrice", 1.523, "SellPrice", 1.545,
                                   "TotalUnits", 2000000, "PubPriceRnding", 4, "UnitRatio", 1, "ExchgRate", 1, "RefFundCode", "UPF6X1", "qCurrencyCode", "MYR", "UPMethod", 1, "ExtFlag", 0,
                                   "CheckZero", 0, "CheckTB", day(1), "CheckBS", day(2), "CheckZeroAll", 0, "CheckBFTB", 0, "CheckVal", 0, "PriceChange", 0, "PriceChangeChk", 0, "UnitCreationMethod", "NAV")
        Next
        Dim state As Integer = -1
        ' Built directly with the fund, the pricing date and the previous date.
        Dim rec As New FormUnitPricingRec("UPF6X1", #2031-07-10#, #2031-07-09#, 0)
        ' The indicator is a non-public property, read by reflection while the dialog is open.
        OpenDialog(rec, Sub() state = CType(GetType(FormUnitPricingRec).GetProperty("StateIndicatorComponent4", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rec), DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent).StateIndex)
        Assert.Equal(1, state)
    End Sub

    ''' <summary>The values of a column in the rows the view shows, in their order.</summary>
    Private Shared Function Shown(ByVal view As GridView, ByVal field As String) As List(Of String)
        ' Rows 0 to RowCount − 1 in the order the view shows them; Convert.ToString turns Nothing
        ' and DBNull into "".
        Return Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, field))).ToList()
    End Function

    ''' <summary>Presses the wizard's Next (or Finish) button as shown.</summary>
    Private Shared Sub WizardNext(ByVal wizard As DevExpress.XtraWizard.WizardControl)
        ' Only visible buttons whose text is the wizard's Next or Finish text are taken.
        Dim buttons = AllControls(wizard).OfType(Of Button)().Where(Function(b) b.Visible AndAlso (b.Text = wizard.NextText OrElse b.Text = wizard.FinishText))
        ' On failure, the message lists every button's text and visibility along with the current
        ' page's name.
        Assert.True(buttons.Any(), "no Next on " & wizard.SelectedPage.Name & ": " & String.Join(" | ", AllControls(wizard).OfType(Of Button)().Select(Function(b) b.Text & "/" & b.Visible)))
        buttons.First().PerformClick()
        ' Pumps messages so the page change and its handlers finish before the caller reads the
        ' page.
        Application.DoEvents()
    End Sub

End Class
