' Drives the portfolio application's transaction screens inside the test process. Each test signs
' in, creates a screen control and opens it in a tab. It then sets the screen's editors, presses
' its buttons and ticks grid cells, and checks the messages shown and the rows left in the
' application store's DataTables. Messages and Answers are shared by the steps of a test: answers
' are queued before the press that asks for them, and messages build up, so some tests clear them
' before the step they check. Tests that change shared store rows, such as the end-of-day setting,
' a fund's cycle or an added deal, put them back in Finally blocks so later tests see the data as
' it was. The private helpers at the end copy user gestures by calling DevExpress and WinForms
' members, some of them non-public and reached through reflection.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' The transaction screens that the ribbon handlers of FormOnePortfolioMain.SetupAndTransactionItems.vb open, each created as its
' handler creates it, driven through its own editors and buttons against the server stand-in.
Public Class ScreensOfContractNotesAndTransactionsTests

    ''' <summary>
    ''' Sets the trade date, picks a counterparty so its deals are listed, and keys a note into the
    ''' second deal only. It then checks that the save writes that note with the signed-in user and
    ''' leaves the other deal's note empty.
    ''' </summary>
    <Fact>
    Public Sub ContractNoteListsTheCounterpartysDealsOfTheDayAndSavesTheNoteKeyedIn()
        ' Signed in before the control is created, so anything the screen reads about the user
        ' while it builds or loads is already in place.
        SignIn()
        Dim oUC As New UcRPEQTContractNoteScr
        ' Every step of the test runs inside this lambda, which is handed the screen once it is
        ' open in its tab under the caption given.
        OpenTabCheckingLoad(oUC, "Contract Note", Sub()
                                      Dim grid As GridControl = Find(Of GridControl)(oUC, "GridTran")
                                      ' The date is set before the counterparty because the pick
                                      ' is what lists the deals. No button is pressed between the
                                      ' pick and the listing check.
                                      Find(Of DateEdit)(oUC, "DtTradedate").DateTime = #11/3/2026#
                                      ' No counterparty chosen: nothing is listed.
                                      Assert.Null(grid.DataSource)
                                      ' Pick opens the look-up's list with its own button and then
                                      ' sets the value, so the list the screen loads must contain
                                      ' BRK01.
                                      Pick(oUC, "CmbCPCode", "BRK01")
                                      ' ListedIn gives the column's values in grid order, so the
                                      ' expected array checks both which deals are listed and
                                      ' their order.
                                      Assert.Equal(New String() {"CNT00001", "CNT00002"}, ListedIn(grid, "qEventTrxID").ToArray())

                                      Dim view As GridView = Find(Of GridControl)(oUC, "GridTran").MainView
                                      ' Row handle 1 is the second deal listed, CNT00002. Only
                                      ' this row's note changes, which lets the save be seen to
                                      ' send only the rows that were edited.
                                      view.SetRowCellValue(1, "ContractNote", "CN-H19B-0002")
                                      ' The Yes is queued before the press because the save asks
                                      ' for confirmation during the press. Queued after it, the
                                      ' answer would come too late.
                                      Answers.Enqueue(DialogResult.Yes)
                                      Press(oUC, "BtnSave")
                                      Assert.Contains(MYLanguage.Str_SuccessfullySaved, Messages)
                                      ' Single fails on zero matches and on more than one, so it
                                      ' also shows that the save did not add a second row for the
                                      ' deal.
                                      Dim saved As DataRow = StoreRows("BoAAAPositionTrn").Single(Function(r) Convert.ToString(r("qEventTrxID")) = "CNT00002")
                                      Assert.Equal("CN-H19B-0002", Convert.ToString(saved("ContractNote")))
                                      ' The keyer recorded is the user signed in at the start of
                                      ' the test.
                                      Assert.Equal("admin", Convert.ToString(saved("KeyInBy")))
                                      ' The deal whose note was not touched is not sent.
                                      Dim untouched As DataRow = StoreRows("BoAAAPositionTrn").Single(Function(r) Convert.ToString(r("qEventTrxID")) = "CNT00001")
                                      ' Convert.ToString turns DBNull into an empty string, so
                                      ' this passes whether the untouched note is stored as empty
                                      ' text or as null.
                                      Assert.Equal("", Convert.ToString(untouched("ContractNote")))
                                  End Sub)
    End Sub

    ''' <summary>
    ''' Lists a stock's holdings and tries to unfreeze one that has nothing frozen, which is
    ''' refused. It then freezes that holding's full 2,500 units through the freeze form and checks
    ''' the stored freeze, the log row and the refreshed grid.
    ''' </summary>
    <Fact>
    Public Sub FreezingBonusUnitsFreezesTheWholeHoldingAndRefusesToUnfreezeWhatIsNotFrozen()
        SignIn()
        Dim oUC As New UcRPFreezeBonusUnitTrn
        OpenTabCheckingLoad(oUC, "Freezing Bonus Unit Screen", Sub()
                                                   Dim grid As GridControl = Find(Of GridControl)(oUC, "GridFreeze")
                                                   ' Typing the stock code into the look-up and leaving
                                                   ' it is what lists the holdings; no list button is
                                                   ' pressed.
                                                   TypeInto(Find(Of LookUpEdit)(oUC, "CmbFreezeStock"), "5347")
                                                   Assert.Equal(New String() {"FRZM0001", "FRZM0002"}, ListedIn(grid, "qMasterID").ToArray())

                                                   ' Nothing frozen on the second holding yet: unfreezing it is refused.
                                                   Dim view As GridView = grid.MainView
                                                   ' The cell button is raised below through the
                                                   ' repository item, which carries no row, so the row
                                                   ' it acts on has to be focused here first.
                                                   view.FocusedRowHandle = 1
                                                   ' GridColumn8's editor carries the row's action
                                                   ' buttons: Buttons(1) unfreezes and Buttons(0) opens
                                                   ' the freeze form, as the two clicks below show.
                                                   Dim action As Repository.RepositoryItemButtonEdit = CType(view.Columns.ColumnByFieldName("GridColumn8").ColumnEdit, Repository.RepositoryItemButtonEdit)
                                                   ' Unfreezing is tried first, while nothing is frozen
                                                   ' on this holding, to reach the refusal message.
                                                   RaiseButtonClick(action, action.Buttons(1))
                                                   Assert.Contains(MYLanguage.Str_NoFreezedUnit, Messages)

                                                   ' Freezing the full amount of the second holding (2,500 units).
                                                   WhenShown(Of FormFreezeUnit)(Sub(f)
                                                                                    ' This body runs when the freeze form opens from the
                                                                                    ' click below. It is registered first because the
                                                                                    ' form is shown during that click.
                                                                                    Assert.Equal("FUND02", Find(Of TextEdit)(f, "TxtFundCode").Text)
                                                                                    Find(Of CheckEdit)(f, "ChkFreeze").Checked = True
                                                                                    ' Ticking the freeze box fills in the whole holding,
                                                                                    ' 2,500 units, formatted with a thousands separator
                                                                                    ' and two decimals.
                                                                                    Assert.Equal("2,500.00", Find(Of TextEdit)(f, "TxtFreezeUnit").Text)
                                                                                    ' The OK is queued before the form's save so that
                                                                                    ' the confirmation raised by the save has its answer
                                                                                    ' waiting.
                                                                                    Answers.Enqueue(DialogResult.OK)
                                                                                    Press(f, "BtnSave")
                                                                                End Sub)
                                                   ' Buttons(0) opens the freeze form, and the handler
                                                   ' registered above fills it in and saves it.
                                                   RaiseButtonClick(action, action.Buttons(0))
                                                   Assert.Contains(MYLanguage.Str_SuccessfullySaved, Messages)
                                                   ' The freeze is stored against the holding's master
                                                   ' ID, FRZM0002, the second row listed.
                                                   Dim frozen As DataRow = StoreRows("aaEqtBonusFreezeUnitTrn").Single(Function(r) Convert.ToString(r("qMasterID")) = "FRZM0002")
                                                   ' The stored amount is the full holding shown on the
                                                   ' form, 2,500.
                                                   Assert.Equal(2500D, Convert.ToDecimal(frozen("FreezeUnit")))
                                                   ' A log row for the stock with freeze type F must
                                                   ' also exist. Assert.Contains with a predicate
                                                   ' passes if any log row matches.
                                                   Assert.Contains(StoreRows("aaEqtFreezeTrnLog"), Function(r) Convert.ToString(r("qStockCode")) = "5347" AndAlso Convert.ToString(r("FreezeType")) = "F")
                                                   ' The list shows the units now frozen.
                                                   Assert.Equal(2500D, CDec(view.GetRowCellValue(1, "Freeze")))
                                               End Sub)
    End Sub

    ''' <summary>
    ''' Lists a fund's deals in a stock from a trade date and shows that nothing is reversed while
    ''' the end-of-day setting reads False or while no deal is ticked. It then reverses one ticked
    ''' deal and checks that a fresh listing drops it.
    ''' </summary>
    <Fact>
    Public Sub TransactionReversalListsOpenDealsAndReversesTheOneSelected()
        SignIn()
        Dim oUC As New UcRPTranReversal
        ' EODCompleted_OP_UW is a shared store row that the reverse button reads. It is changed
        ' below, so its value is kept for the Finally to put back.
        Dim eodDone As DataRow = StoreRows("_Setting").First(Function(r) Convert.ToString(r("S_Name")) = "EODCompleted_OP_UW")
        ' Kept as an Object so that DBNull or any stored value is written back unchanged.
        Dim eodBefore As Object = eodDone("S_Value")
        ' The Finally restores the setting even when an assertion fails part way, so the changed
        ' value cannot leak into later tests.
        Try
            OpenTabCheckingLoad(oUC, "Transaction Reversal Screen", Sub()
                                                        Dim grid As GridControl = Find(Of GridControl)(oUC, "gcTranList")
                                                        ' The listing takes deals traded from this date on,
                                                        ' together with the fund and stock picked next.
                                                        Find(Of DateEdit)(oUC, "dtpTranDate").DateTime = #12/1/2026#
                                                        Pick(oUC, "cmbFundCode", "FUND04")
                                                        Pick(oUC, "cmbStockCode", "5347")
                                                        ' Nothing is listed until this press, unlike the
                                                        ' contract note screen, which lists on the pick.
                                                        Press(oUC, "btnListTran")
                                                        ' The deals traded from that date on, the settled one marked.
                                                        Assert.Equal(New String() {"REVT0001", "REVT0002"}, ListedIn(grid, "qEventTrxID").ToArray())
                                                        ' ListedIn returns the Settled flags as strings, so
                                                        ' the first deal shows as settled and the second as
                                                        ' open.
                                                        Assert.Equal(New String() {"True", "False"}, ListedIn(grid, "Settled").ToArray())

                                                        ' While the end of day integration has not completed, nothing is reversed.
                                                        eodDone("S_Value") = "False"
                                                        ' Pressed while the setting reads False, to reach
                                                        ' the end-of-day refusal.
                                                        Press(oUC, "btnReverse")
                                                        ' The refusal is matched on its whole literal text,
                                                        ' so any change to the wording fails this check.
                                                        Assert.Contains("End of day integration for OnePortfolio and BelbeTor is in process, cannot proceed at this time.", Messages)

                                                        ' The sample company has completed its end of day.
                                                        eodDone("S_Value") = eodBefore
                                                        ' Nothing selected: refused.
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        ' The setting is back to its value from before the
                                                        ' test, which the refusal check above shows is not
                                                        ' False. A Yes is queued, yet the press is refused
                                                        ' because no row is ticked.
                                                        Press(oUC, "btnReverse")
                                                        ' The refusal text is matched exactly, including its
                                                        ' capitals and exclamation mark.
                                                        Assert.Contains("Please Select Transaction To Reverse!", Messages)

                                                        Dim view As GridView = grid.MainView
                                                        ' The second row, REVT0002, is the deal listed as
                                                        ' not settled. Ticking it through the view writes to
                                                        ' the grid's bound row.
                                                        view.SetRowCellValue(1, "Selection", True)
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        ' A second Yes is queued because the first went
                                                        ' unused, or was consumed, at the refused press.
                                                        ' Each press that confirms needs its own answer.
                                                        Press(oUC, "btnReverse")
                                                        ' The message is the count, 1, followed directly by
                                                        ' the localised text, with no space added by the
                                                        ' test.
                                                        Assert.Contains("1" & MYLanguage.Str_TransactionReversed, Messages)
                                                        ' Listed again, the reversed deal is gone.
                                                        Assert.Equal(New String() {"REVT0001"}, ListedIn(grid, "qEventTrxID").ToArray())
                                                    End Sub)
        Finally
            ' Runs on every path out of the Try, putting the shared end-of-day setting back to the
            ' value read before the test.
            eodDone("S_Value") = eodBefore
        End Try
    End Sub

    ''' <summary>
    ''' Lists settlements for reversal, ticks one, clears the reversal date and presses the
    ''' settlement reversal, checking that the message shown names the date conversion that failed.
    ''' </summary>
    <Fact>
    Public Sub TransactionReversalTellsWhyTheTickedSettlementCouldNotBeReversed()
        SignIn()
        Dim oUC As New UcRPTranReversal
        OpenTabCheckingLoad(oUC, "Transaction Reversal Screen", Sub()
                                                    Dim grid As GridControl = Find(Of GridControl)(oUC, "gcTranList")
                                                    Find(Of DateEdit)(oUC, "dtpTranDate").DateTime = #12/1/2026#
                                                    Pick(oUC, "cmbFundCode", "FUND04")
                                                    Pick(oUC, "cmbStockCode", "5347")
                                                    Press(oUC, "btnListTran")
                                                    ' The grid's DataSource is one table of a DataSet,
                                                    ' and Tables(1) of that DataSet holds the
                                                    ' settlements. The tick is written straight into the
                                                    ' settlement row found by qSettleID, and
                                                    ' Select(...)(0) takes the first match.
                                                    CType(grid.DataSource, DataTable).DataSet.Tables(1).Select("qSettleID = 'STLR0001'")(0)("Selection") = True
                                                    ' No reversal date: the settlement is not reversed, and the user is told so.
                                                    Find(Of DateEdit)(oUC, "dtpReversalDate").EditValue = Nothing
                                                    ' Cleared so that the check below can only match a
                                                    ' message raised by this press.
                                                    Messages.Clear()
                                                    ' Queued for the confirmation the reversal raises
                                                    ' before it reads the date.
                                                    Answers.Enqueue(DialogResult.Yes)
                                                    Press(oUC, "btnRevSett")
                                                    ' Matched with StartsWith because the message goes
                                                    ' on past the quoted empty string and the target
                                                    ' type.
                                                    Assert.Contains(Messages, Function(m) m.StartsWith("Conversion from string """" to type 'Date'"))
                                                End Sub)
    End Sub

    ''' <summary>
    ''' Keys a cash reservation, checks the inflow/outflow label as the sign of the amount changes,
    ''' and shows that a start date before the business date is refused and nothing is stored. A
    ''' start on the business date is then saved, the screen is cleared and the reservation is
    ''' listed.
    ''' </summary>
    <Fact>
    Public Sub CashReservationRefusesADatePastAndSavesAndListsTheReservation()
        SignIn()
        Dim oUC As New UCRPCashReservation
        OpenTabCheckingLoad(oUC, "Cash Reservation", Sub()
                                         ' The business date comes from the utility service, so
                                         ' every date below is set relative to it and the test
                                         ' does not depend on the calendar.
                                         Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                                         Pick(oUC, "cmbFundCode", "FUND02")
                                         Pick(oUC, "cmbSettCur", "MYR")
                                         Dim amount As TextEdit = Find(Of TextEdit)(oUC, "txtAmount")
                                         Dim indicator As LabelControl = Find(Of LabelControl)(oUC, "lblAmtIndicator")
                                         ' The label follows the amount text as it changes, so a
                                         ' negative amount shows outflow and a positive one
                                         ' inflow.
                                         amount.Text = "-150"
                                         Assert.Equal(MYLanguage.Str_NegativeOutflow, indicator.Text)
                                         amount.Text = "2500"
                                         Assert.Equal(MYLanguage.Str_PositiveInflow, indicator.Text)
                                         ' The remark is the key the store rows are found by, both
                                         ' for the refusal check and for the saved row.
                                         Find(Of RichTextBox)(oUC, "rtbRemarks").Text = "H19B reserve"

                                         ' A reservation starting before the business date is refused.
                                         Find(Of DateEdit)(oUC, "dtReserveStartDate").DateTime = bizDate.AddDays(-1)
                                         ' The end date is a week after the business date, so only
                                         ' the start date decides the refusal that follows.
                                         Find(Of DateEdit)(oUC, "dtReserveEndDate").DateTime = bizDate.AddDays(7)
                                         ' Saved with the start date one day before the business
                                         ' date, which must be refused.
                                         Press(oUC, "btnSave")
                                         ' The refusal is the general validation message, which
                                         ' gives no sign of which field failed.
                                         Assert.Contains(MYLanguage.Str_MsgDataValidationFail, Messages)
                                         ' No row with this remark may reach the store after the
                                         ' refused save.
                                         Assert.DoesNotContain(StoreRows("BoAAACashReservationTrn"), Function(r) Convert.ToString(r("Remarks")) = "H19B reserve")

                                         ' A start equal to the business date is accepted, so that
                                         ' date itself is allowed and only earlier ones are
                                         ' refused.
                                         Find(Of DateEdit)(oUC, "dtReserveStartDate").DateTime = bizDate
                                         Press(oUC, "btnSave")
                                         ' Accepted this time, with the record-saved message.
                                         Assert.Contains(MYLanguage.Str_RecordSaved, Messages)
                                         Dim saved As DataRow = StoreRows("BoAAACashReservationTrn").Single(Function(r) Convert.ToString(r("Remarks")) = "H19B reserve")
                                         Assert.Equal("FUND02", Convert.ToString(saved("qFundCode")))
                                         ' The amount stored is the 2,500 typed last, not the -150
                                         ' typed first.
                                         Assert.Equal(2500D, Convert.ToDecimal(saved("Amount")))
                                         ' The screen is cleared for the next one, and the list shows the reservation saved.
                                         Assert.Equal("", amount.Text)
                                         ' Pressed after the save to list the reservations, which
                                         ' must now include the one keyed in.
                                         Press(oUC, "btnList")
                                         Assert.Contains("H19B reserve", ListedIn(Find(Of GridControl)(oUC, "gcCshTrn"), "Remarks"))
                                     End Sub)
    End Sub

    ''' <summary>
    ''' Fills every field but the amount and checks that the save shows the validation failure as
    ''' its only message.
    ''' </summary>
    <Fact>
    Public Sub CashReservationWithNoAmountIsRefusedAsIncomplete()
        SignIn()
        Dim oUC As New UCRPCashReservation
        OpenTabCheckingLoad(oUC, "Cash Reservation", Sub()
                                         Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                                         Pick(oUC, "cmbFundCode", "FUND02")
                                         Pick(oUC, "cmbSettCur", "MYR")
                                         Find(Of DateEdit)(oUC, "dtReserveStartDate").DateTime = bizDate
                                         Find(Of DateEdit)(oUC, "dtReserveEndDate").DateTime = bizDate.AddDays(7)
                                         ' The amount is left empty while the fund, currency and
                                         ' dates are all valid.
                                         Find(Of TextEdit)(oUC, "txtAmount").Text = ""
                                         ' Cleared so that the exact-array check below sees only
                                         ' this press's messages.
                                         Messages.Clear()
                                         Press(oUC, "btnSave")
                                         ' Comparing the whole array requires the validation
                                         ' failure to be the one and only message, with nothing
                                         ' shown before or after it.
                                         Assert.Equal({MYLanguage.Str_MsgDataValidationFail}, Messages.ToArray())
                                     End Sub)
    End Sub

    ' The upload checks each row against the business date of its own fund's cash cycle: FUND05, on
    ' the second cycle (business date a month before the first's), reserves from ten days before the
    ' first cycle's date while FUND02 (first cycle) is the fund picked on screen.
    <Fact>
    Public Sub CashReservationUploadChecksEachRowAgainstItsOwnFundsBusinessDate()
        ' The sheet row below is for FUND05, while FUND02 is the fund picked on screen. Each row
        ' must be checked against its own fund's business date for it to pass.
        SignIn()
        ' The fund table is changed below, by adding a FundCycle column if it is missing and by
        ' setting FUND05's cycle, so its state is read first.
        Dim funds As DataTable = AppServer.Store.Table("aaAAAFundSdf")
        ' FUND05's current cycle, or DBNull when the column does not exist yet. The Finally writes
        ' it back.
        Dim previous As Object = If(funds.Columns.Contains("FundCycle"), funds.Select().First(Function(r) AppServer.Store.Same(r("qFundCode"), "FUND05"))("FundCycle"), DBNull.Value)
        ' Records whether FundCycle is absent now, so that the Finally removes the column only
        ' when this test brought it in.
        Dim added As Boolean = Not funds.Columns.Contains("FundCycle")
        ' Whether cycle 1 already has a row. If not, the Finally deletes the row the upsert
        ' creates.
        Dim cycleHeld As Boolean = AppServer.Store.Find("qCycle", "_aaAAACycleSdf", "qCycle", 1) IsNot Nothing
        ' The cycle's stored business date as a string. When empty, the Finally writes DBNull in
        ' its place.
        Dim bizDateBefore As String = AppServer.Store.Find("BoBizDate", "_aaAAACycleSdf", "qCycle", 1)
        ' Read before the cycle row is rewritten. With FUND05's cycle set 30 days earlier, its
        ' start date of this date minus 10 is 20 days after FUND05's own business date and passes.
        ' Checked against this date instead, it would be 10 days before it and be refused.
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' A fresh name for each run, using the Guid's 32-hex-digit N format with no hyphens, so
        ' repeated or parallel runs cannot clash. The file is deleted in the Finally.
        Dim sheetFile As String = "/tmp/h139-cashreservation-" & Guid.NewGuid().ToString("N") & ".xlsx"
        ' The Using disposes the workbook once the file is written, before the screen opens it.
        Using book As New ClosedXML.Excel.XLWorkbook()
            Dim sheet = book.Worksheets.Add("CSH")
            ' Row 1 is a header, and data starts on row 2 with columns in this order: fund, start,
            ' end, amount, currency, remark.
            sheet.Cell("A1").Value = "Fund"
            sheet.Cell("A2").Value = "FUND05"
            ' Ten days before the date read above, later than FUND05's business date once the
            ' cycle row is rewritten.
            sheet.Cell("B2").Value = bizDate.AddDays(-10)
            sheet.Cell("C2").Value = bizDate.AddDays(5)
            ' The amount has no sign and is read as an inflow of 1,000.
            sheet.Cell("D2").Value = 1000
            sheet.Cell("E2").Value = "MYR"
            ' The remark is how the uploaded rows are found afterwards, apart from reservations
            ' stored by other tests.
            sheet.Cell("F2").Value = "H139 upload"
            ' Saved inside the Using, while the workbook is still open.
            book.SaveAs(sheetFile)
        End Using
        ' Puts FUND05 on cycle 1.
        AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND05", "FundCycle", 1)
        ' Sets cycle 1's business date 30 days before the date read above.
        AppServer.SdfStore.Upsert("_aaAAACycleSdf", 1, "qCycle", 1, "BoBizDate", bizDate.AddDays(-30))
        ' Both are declared outside the Try so that the Finally can remove the saved rows and the
        ' asserts after it can still see the funds.
        Dim saved As DataRow() = Nothing
        Dim savedFunds As String() = Nothing
        Try
            Dim oUC As New UCRPCashReservation
            OpenTabCheckingLoad(oUC, "Cash Reservation", Sub()
                                             ' FUND02 is picked on screen, so a check against the
                                             ' picked fund's date would refuse the FUND05 row.
                                             Pick(oUC, "cmbFundCode", "FUND02")
                                             ' The file dialog's answer is set before the upload
                                             ' button is pressed.
                                             ChooseFile(sheetFile)
                                             Press(oUC, "btnExcelUpload")
                                         End Sub)
            ' Collected inside the Try so that the Finally can take the uploaded rows out of the
            ' store whatever happens next.
            saved = StoreRows("BoAAACashReservationTrn").Where(Function(r) Convert.ToString(r("Remarks")) = "H139 upload").ToArray()
            ' The fund codes are copied out as strings before the Finally removes the rows,
            ' because the asserts run after that removal.
            savedFunds = saved.Select(Function(r) Convert.ToString(r("qFundCode"))).ToArray()
        Finally
            ' Restores FUND05's cycle to the value read before the test, or DBNull when there was
            ' none.
            AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND05", "FundCycle", previous)
            ' An empty or missing earlier date is written back as DBNull, not as an empty string.
            AppServer.SdfStore.Upsert("_aaAAACycleSdf", 1, "qCycle", 1, "BoBizDate", If(String.IsNullOrEmpty(bizDateBefore), CObj(DBNull.Value), bizDateBefore))
            ' Removes the FundCycle column only when this test's upsert added it.
            If added Then funds.Columns.Remove("FundCycle")
            ' Deletes cycle 1's row only when it did not exist before the test.
            If Not cycleHeld Then AppServer.Store.Delete("_aaAAACycleSdf", "qCycle", 1)
            ' saved stays Nothing when the Try fails before the rows are collected, and then there
            ' is nothing to remove.
            If saved IsNot Nothing Then
                For Each r As DataRow In saved
                    ' Each row is removed from its own table, so the reservations table ends as it
                    ' was before the upload.
                    r.Table.Rows.Remove(r)
                Next
            End If
            ' The temporary workbook is removed on every path out of the Try.
            IO.File.Delete(sheetFile)
        End Try
        ' Per-row upload errors start with "Row " and the sheet row number. None may be raised for
        ' row 2, the only data row.
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Row 2: "))
        ' Exactly one reservation is stored, and it is for FUND05, the sheet's fund, not for
        ' FUND02, the one picked on screen.
        Assert.Equal({"FUND05"}, savedFunds)
    End Sub

    ''' <summary>
    ''' Lists the corporate events for an ex date, generates the first and checks its filled-in
    ''' currency and the dividend booked for the holding fund. It then deletes the second with a
    ''' confirmed Yes.
    ''' </summary>
    <Fact>
    Public Sub GenerateCorporateEventListsTheDaysEventsGeneratesTheOneSelectedAndDeletesAnother()
        SignIn()
        Dim oUC As New UcRPExeCorpEvt
        OpenTabCheckingLoad(oUC, "Generate Corp. Event", Sub()
                                             Dim grid As GridControl = Find(Of GridControl)(oUC, "GridControlExeCorpEvt")
                                             ' The events listed are those for this ex date.
                                             ' Nothing is listed until Refresh is pressed.
                                             Find(Of DateEdit)(oUC, "dtExDate").DateTime = #11/5/2026#
                                             Press(oUC, "btnCorpRefresh")
                                             Assert.Equal(New String() {"EVH19B01", "EVH19B02"}, ListedIn(grid, "DECLAREID").ToArray())
                                             ' Both events show status F before anything is
                                             ' generated.
                                             Assert.Equal(New String() {"F", "F"}, ListedIn(grid, "DECSTATUS").ToArray())
                                             Assert.Equal("Malayan Banking Berhad", ListedIn(grid, "StockName")(0))

                                             ' The first is generated; its settlement currency, missing, is taken from its stock.
                                             Dim view As GridView = grid.MainView
                                             ' Ticks the first event only. The second stays
                                             ' unticked so that it is left alone by Generate.
                                             view.SetRowCellValue(0, "Select", True)
                                             ' Generate acts on the ticked rows only; the second
                                             ' event keeps status F.
                                             Press(oUC, "btnGenerate")
                                             ' The list refreshes with the generated event at T
                                             ' and the other still at F.
                                             Assert.Equal(New String() {"T", "F"}, ListedIn(grid, "DECSTATUS").ToArray())
                                             Dim generated As DataRow = StoreRows("BoEqtEvtDeclareTrn").Single(Function(r) Convert.ToString(r("qEvtDeclareID")) = "EVH19B01")
                                             ' The event had no settlement currency, and
                                             ' generating it fills in its stock's currency, MYR.
                                             Assert.Equal("MYR", Convert.ToString(generated("SettleCurr")))
                                             ' Its dividend is booked for the fund holding the stock the day before: 20,000 units at 0.12 %.
                                             Dim booked As DataRow = StoreRows("BoAAAPositionTrn").Single(Function(r) r.Table.Columns.Contains("qEvtDeclareID") AndAlso Convert.ToString(r("qEvtDeclareID")) = "EVH19B01")
                                             ' Worked numbers: 20,000 units at a rate of 0.12 %
                                             ' give 20,000 × 0.0012 = 24.00, stored as the net
                                             ' proceeds in MYR under transaction code DV.
                                             Assert.Equal({"XR2F01", "1155", "DV", "20000", "24.00", "MYR"}, {"qFundCode", "qStockCode", "qTrnCode", "CummFV", "SCNetProceed", "SettCurrency"}.Select(Function(c) Convert.ToString(booked(c))).ToArray())
                                             ' The booked transaction must also appear in the view
                                             ' over the position transactions, not only in the
                                             ' base table.
                                             Assert.Contains(StoreRows("v_BoAAAPositionTrn"), Function(r) Convert.ToString(r("qEventTrxID")) = Convert.ToString(booked("qEventTrxID")))
                                             ' The message pairs the event ID with the new
                                             ' transaction's ID, separated by a colon and a space.
                                             Assert.Contains("EVH19B01: " & Convert.ToString(booked("qEventTrxID")), Messages)

                                             ' Delete answered Yes removes the one selected.
                                             view.SetRowCellValue(1, "Select", True)
                                             ' Delete asks for confirmation, and the Yes is queued
                                             ' before the press.
                                             Answers.Enqueue(DialogResult.Yes)
                                             ' The first event is not ticked again, so only the
                                             ' second, which is ticked, is deleted.
                                             Press(oUC, "btnDelete")
                                             ' Only the generated event is left in the list.
                                             Assert.Equal(New String() {"EVH19B01"}, ListedIn(grid, "DECLAREID").ToArray())
                                             ' The deleted declaration is gone from the store
                                             ' itself, not just from the grid.
                                             Assert.DoesNotContain(StoreRows("BoEqtEvtDeclareTrn"), Function(r) Convert.ToString(r("qEvtDeclareID")) = "EVH19B02")
                                         End Sub)
    End Sub

    ''' <summary>
    ''' Lists a fund's placements as of a trade date, shows a rate in percent, refuses an update
    ''' with nothing ticked, then ticks the placement and changes its rate and maturity date and
    ''' checks the stored holding.
    ''' </summary>
    <Fact>
    Public Sub CashAdjustmentListsTheFundsPlacementsAndChangesTheRateOfTheOneSelected()
        SignIn()
        Dim oUC As New UCRPCashAdjustment
        OpenTabCheckingLoad(oUC, "Cash Adjustment", Sub()
                                        Dim grid As GridControl = Find(Of GridControl)(oUC, "GCTrn")
                                        Pick(oUC, "cmbFundCode", "FUND03")
                                        ' Placements that matured before this date are left out of
                                        ' the list.
                                        Find(Of DateEdit)(oUC, "dtTradeDate").DateTime = #11/16/2026#
                                        ' Nothing is listed until Search is pressed.
                                        Press(oUC, "btnSearch")
                                        ' The placement matured before that day is not listed; the rate shows in percent.
                                        Assert.Equal(New String() {"CSHH19B01"}, ListedIn(grid, "qMasterID").ToArray())
                                        ' The grid shows the rate as a percentage, 3.5. The store
                                        ' holds the fraction, as the 4.25 to 0.0425 check below
                                        ' shows.
                                        Assert.Equal(3.5D, CDec(ListedIn(grid, "PurchaseYTM")(0)))
                                        ' The placement listed is a fixed deposit placement, shown
                                        ' by the cash type code.
                                        Assert.Equal("FDP", ListedIn(grid, "qCshType")(0))

                                        ' Nothing selected: nothing is changed.
                                        Press(oUC, "btnUpdate")
                                        ' Update with no row ticked changes nothing and shows the
                                        ' no-record message.
                                        Assert.Contains(MYLanguage.Str_NoRecordSelected, Messages)

                                        ' Listed again before editing, so the edits go into
                                        ' freshly bound rows.
                                        Press(oUC, "btnSearch")
                                        Dim view As GridView = grid.MainView
                                        ' Ticking Selection is what marks the row for Update. The
                                        ' edits below go into the same row.
                                        view.SetRowCellValue(0, "Selection", True)
                                        view.SetRowCellValue(0, "PurchaseYTM", 4.25)
                                        ' A new maturity date for the placement, checked against
                                        ' the stored holding below.
                                        view.SetRowCellValue(0, "MaturityDate", #2/26/2027#)
                                        ' Update sends the ticked row's edited rate and maturity.
                                        Press(oUC, "btnUpdate")
                                        ' Matched with StartsWith because the message goes on past
                                        ' the count.
                                        Assert.Contains(Messages, Function(m) m.StartsWith("1 records updated."))
                                        Dim holding As DataRow = StoreRows("BoAAAPositionMstHst").Single(Function(r) Convert.ToString(r("qMasterID")) = "CSHH19B01")
                                        ' Worked numbers: 4.25 % entered in the grid is stored as
                                        ' 4.25 / 100 = 0.0425.
                                        Assert.Equal(0.0425D, CDec(holding("PurchaseYTM")))
                                        ' Only the date part is compared, so any time of day
                                        ' stored with it does not matter.
                                        Assert.Equal(#2/26/2027#, CDate(holding("MaturityDate")).Date)
                                    End Sub)
    End Sub

    ''' <summary>
    ''' Adds one ledger line, shows that a one-sided journal is out of balance and is not saved,
    ''' then adds the opposite line and saves the pair as one journal. It checks the signs, the
    ''' shared journal ID, the pending approval and the cleared screen.
    ''' </summary>
    <Fact>
    Public Sub ManualJournalTakesBalancedLedgerLinesOnlyAndSavesThemAsOneJournal()
        SignIn()
        Dim oUC As New UcRPManualJournalEntryScr
        ' The shared end-of-day setting is kept here and restored in the Finally.
        Dim eodDone As DataRow = StoreRows("_Setting").First(Function(r) Convert.ToString(r("S_Name")) = "EODCompleted_OP_UW")
        ' Kept as an Object so the exact stored value is written back.
        Dim eodBefore As Object = eodDone("S_Value")
        ' Eight hex digits of a new Guid make the description unique, so rows left by earlier runs
        ' cannot match the checks.
        Dim description As String = "H19C audit fee " & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The Finally restores the end-of-day setting on every path.
        Try
            ' Set to True so that the save is not stopped by the end-of-day check.
            eodDone("S_Value") = "True"
            OpenTabCheckingLoad(oUC, "Manual Journal Entry Screen", Sub()
                                                        Dim grid As GridControl = Find(Of GridControl)(oUC, "gcLedger")
                                                        ' Switches the screen to single-entry mode before
                                                        ' any field is filled.
                                                        Press(oUC, "btnSingleEntry")
                                                        ' Typing the fund code loads the matching funds, and
                                                        ' the value is then picked from that list.
                                                        ListAndPick(oUC, "CmbFundCode", "FUND01")
                                                        ' The currency follows the fund.
                                                        Assert.Equal("MYR", Find(Of LookUpEdit)(oUC, "CmbCurrency").EditValue)
                                                        ' The account list is loaded from the fund's chart
                                                        ' of accounts by the code typed in.
                                                        ListAndPick(oUC, "CmbAccountCode", "610190")
                                                        ' The code keyed finds that account of the fund's chart alone.
                                                        Assert.Equal({"610190"}, CType(Find(Of LookUpEdit)(oUC, "CmbAccountCode").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qGLCode"))).ToArray())
                                                        ' The asset account is the middle part of the GL
                                                        ' code built for the line.
                                                        ListAndPick(oUC, "cmbAssetAccCode", "001")
                                                        Find(Of MemoEdit)(oUC, "mmDescription").Text = description
                                                        ' Index 0 puts the line on the side stored as a
                                                        ' positive amount, and index 1 on the negative side,
                                                        ' as the saved amounts show.
                                                        Find(Of ComboBoxEdit)(oUC, "CmbLedgerType").SelectedIndex = 0
                                                        ' No amount: the line is not added.
                                                        Press(oUC, "btnAddLedger")
                                                        ' Add Ledger with no amount adds nothing to the
                                                        ' grid.
                                                        Assert.Empty(ListedIn(grid, "GLCode"))

                                                        ' The same amount is used on both lines, so the
                                                        ' journal balances only once the second line is in.
                                                        Find(Of CalcEdit)(oUC, "calAmount").Value = 1200.5D
                                                        ' The line is now added, with the account and the
                                                        ' amount.
                                                        Press(oUC, "btnAddLedger")
                                                        ' The grid's Account column shows the bare account
                                                        ' code.
                                                        Assert.Equal(New String() {"610190"}, ListedIn(grid, "Account").ToArray())
                                                        ' The fund's GL prefix, currency and asset account, then the account.
                                                        Assert.Equal("F01-MYR001-610190", ListedIn(grid, "GLCode")(0))
                                                        ' One side only: out of balance by the amount, and it is not saved.
                                                        Assert.Equal(1200.5D, Find(Of CalcEdit)(oUC, "calOutOfBalance").Value)
                                                        ' A one-sided journal, out of balance by the whole
                                                        ' 1,200.50, is refused.
                                                        Press(oUC, "btnMJournalSave")
                                                        Assert.Contains(MYLanguage.Str_LedgerNotBalance, Messages)
                                                        ' Nothing with this description reaches the store
                                                        ' after the refused save.
                                                        Assert.DoesNotContain(StoreRows("BoAAAManualJournalTrn"), Function(r) Convert.ToString(r("Description")) = description)

                                                        ' The second line uses another account of the same
                                                        ' fund, so the fund and currency stay as they are.
                                                        ListAndPick(oUC, "CmbAccountCode", "220190")
                                                        ' The asset account and description are keyed in
                                                        ' again for the second line.
                                                        ListAndPick(oUC, "cmbAssetAccCode", "001")
                                                        Find(Of MemoEdit)(oUC, "mmDescription").Text = description
                                                        ' Index 1 is the opposite side to the first line.
                                                        Find(Of ComboBoxEdit)(oUC, "CmbLedgerType").SelectedIndex = 1
                                                        ' The same amount as the first line, so that the two
                                                        ' lines offset each other.
                                                        Find(Of CalcEdit)(oUC, "calAmount").Value = 1200.5D
                                                        Press(oUC, "btnAddLedger")
                                                        ' Worked numbers: 1,200.50 on one side less 1,200.50
                                                        ' on the other leaves 0 out of balance.
                                                        Assert.Equal(0D, Find(Of CalcEdit)(oUC, "calOutOfBalance").Value)

                                                        ' The save asks for confirmation, answered Yes.
                                                        Answers.Enqueue(DialogResult.Yes)
                                                        ' Saved this time, since the two lines balance.
                                                        Press(oUC, "btnMJournalSave")
                                                        ' Matched with StartsWith because the message
                                                        ' carries more after the localised text.
                                                        Assert.Contains(Messages, Function(m) m.StartsWith(MYLanguage.Str_ManJournalSaved))
                                                        Dim saved As DataRow() = StoreRows("BoAAAManualJournalTrn").Where(Function(r) Convert.ToString(r("Description")) = description).ToArray()
                                                        ' Each grid line becomes one stored row, giving two
                                                        ' for this journal.
                                                        Assert.Equal(2, saved.Length)
                                                        ' Both rows carry the same JournalID, so they are
                                                        ' stored as one journal.
                                                        Assert.Equal(1, saved.Select(Function(r) Convert.ToString(r("JournalID"))).Distinct().Count())
                                                        ' The order of the signs follows the order in which
                                                        ' the lines were added: the first line is positive
                                                        ' and the second negative.
                                                        Assert.Equal(New Decimal() {1200.5D, -1200.5D}, saved.Select(Function(r) Convert.ToDecimal(r("Amount"))).ToArray())
                                                        ' Every saved line waits for approval with status P.
                                                        Assert.All(saved, Sub(r) Assert.Equal("P", Convert.ToString(r("ApprovalStatus"))))
                                                        ' The screen is cleared for the next journal.
                                                        Assert.Empty(ListedIn(grid, "GLCode"))
                                                    End Sub)
        Finally
            ' Puts the end-of-day setting back on every path out of the Try.
            eodDone("S_Value") = eodBefore
        End Try
    End Sub

    ''' <summary>
    ''' Lists unmatured repos, then deposits, refuses an uplift with nothing ticked, and uplifts a
    ''' ticked repo at a rate and interest keyed over the values filled in. It then checks the
    ''' stored holding, the refreshed list and the reversal list for two funds.
    ''' </summary>
    <Fact>
    Public Sub RepoUpliftmentListsUnmaturedPlacementsAndUpliftsTheOneTickedAtTheRateEntered()
        SignIn()
        Dim oUC As New UCRPRepoUpliftmentScr
        OpenTabCheckingLoad(oUC, "Repo Upliftment", Sub()
                                        Dim grid As GridControl = Find(Of GridControl)(oUC, "gcMMUpliftTrn")
                                        ' The business date from the utility service, which the
                                        ' uplifted repo's maturity must equal.
                                        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                                        ' Repos are listed first; deposits when Fixed Deposit is chosen.
                                        Assert.Equal(New String() {"RPH19C01", "RPH19C02"}, ListedIn(grid, "qMasterID").ToArray())
                                        ' Index 1 switches to fixed deposits, which relists the
                                        ' grid at once without any press.
                                        Find(Of RadioGroup)(oUC, "rgMMType").SelectedIndex = 1
                                        Assert.Equal(New String() {"FDH19C01"}, ListedIn(grid, "qMasterID").ToArray())
                                        ' Switched back to repos for the uplift that follows.
                                        Find(Of RadioGroup)(oUC, "rgMMType").SelectedIndex = 0

                                        ' Nothing ticked: nothing is uplifted.
                                        Press(oUC, "btnSaveUplift")
                                        ' Save Uplift with nothing ticked shows the no-record
                                        ' message and changes nothing.
                                        Assert.Contains(MYLanguage.Str_NoRecordSelected, Messages)

                                        ' Ticking a repo brings in its rate (in percent) and the interest accrued.
                                        TickCell(grid, 0, "chkUplift")
                                        ' Ticking the row fills in its rate as a percentage. It is
                                        ' rounded to four places so that binary fractions in the
                                        ' editor do not break the comparison.
                                        Assert.Equal(3.15D, Math.Round(CDec(Find(Of CalcEdit)(oUC, "calcIntRate").Value), 4))
                                        ' Ticking also fills in the interest accrued on the repo.
                                        Assert.Equal(120.5D, CDec(Find(Of CalcEdit)(oUC, "CalcIntReceive").Value))
                                        ' The filled-in rate is overwritten so that the stored
                                        ' value can be told apart from it.
                                        Find(Of CalcEdit)(oUC, "calcIntRate").Value = 2.5D
                                        ' The interest is overwritten too, and the stored interest
                                        ' must be this figure rather than the 120.50 filled in.
                                        Find(Of CalcEdit)(oUC, "CalcIntReceive").Value = 150.75D
                                        ' The uplift asks for confirmation, answered Yes.
                                        Answers.Enqueue(DialogResult.Yes)
                                        ' Saves the uplift of the ticked repo at the rate and
                                        ' interest keyed.
                                        Press(oUC, "btnSaveUplift")
                                        ' The completion message is matched on its literal text.
                                        Assert.Contains("Upliftment Done", Messages)
                                        Dim uplifted As DataRow = StoreRows("v_BoAAAPositionMstHst").Single(Function(r) Convert.ToString(r("qMasterID")) = "RPH19C01")
                                        ' Worked numbers: 2.5 % keyed in is stored as 2.5 / 100 =
                                        ' 0.025, rounded to six places before comparing.
                                        Assert.Equal(0.025D, Math.Round(Convert.ToDecimal(uplifted("PurchaseYTM")), 6))
                                        Assert.Equal(150.75D, Convert.ToDecimal(uplifted("AccruedInterest")))
                                        ' Uplifting sets the repo's maturity to the business date.
                                        Assert.Equal(bizDate.Date, CDate(uplifted("MaturityDate")).Date)
                                        ' Listed again, the uplifted repo is gone.
                                        Assert.Equal(New String() {"RPH19C02"}, ListedIn(grid, "qMasterID").ToArray())
                                        ' The upliftments to reverse are the fund's of the date: FUND02's repo, none of FUND01's.
                                        Dim reversible As List(Of String) = Nothing
                                        ' Registered before the press below, since the reversal
                                        ' list form is shown during that press. The body switches
                                        ' the fund to FUND02, reads the list, then switches to
                                        ' FUND01.
                                        WhenShown(Of FormRPReversePreMatureList)(Sub(f)
                                                                                     Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND02")
                                                                                     ' Read while FUND02 is chosen, and compared outside
                                                                                     ' the form after the press returns.
                                                                                     reversible = ListedIn(Find(Of GridControl)(f, "GridControl1"), "qMasterID")
                                                                                     ' FUND01 has no upliftment to reverse, so choosing
                                                                                     ' it raises the no-data message checked below.
                                                                                     Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND01")
                                                                                 End Sub)
                                        ' Opens the reversal list form, which the handler above
                                        ' works through.
                                        Press(oUC, "btnReverseUpliftment")
                                        ' Only the repo just uplifted is reversible for FUND02.
                                        Assert.Equal(New String() {"RPH19C01"}, reversible.ToArray())
                                        ' The message comes from switching to FUND01 inside the
                                        ' form.
                                        Assert.Contains(MYLanguage.Str_NoDataFound, Messages)
                                    End Sub)
    End Sub

    ''' <summary>
    ''' Declares a new dividend, is refused while no tax rate is given, then saves it with a tax
    ''' rate, answering OK and then No. It checks the stored event, which keeps status F, and then
    ''' works out two ratios for a next event.
    ''' </summary>
    <Fact>
    Public Sub CorporateEventDeclarationRefusesADividendWithNoTaxRateSavesTheNewEventNumberedAndWorksOutARatio()
        SignIn()
        Dim oUC As New UcRPCorpEvtDeclaration
        ' Eight hex digits from a Guid make the remark unique, and the saved row is found by it.
        Dim remark As String = "H19C dividend " & Guid.NewGuid().ToString("N").Substring(0, 8)
        OpenTabCheckingLoad(oUC, "Corporate Event Declaration Screen", Sub()
                                                           ' New event mode, so the save creates an event
                                                           ' instead of editing a listed one.
                                                           Find(Of CheckEdit)(oUC, "ChkNewEvt").Checked = True
                                                           ' SetMyValue sets the stock on the screen's own
                                                           ' look-up control.
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "CmbStock").SetMyValue("1155")
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "CmbTranCode").SetMyValue("DV")
                                                           Find(Of DateEdit)(oUC, "dtExDate").DateTime = #1/15/2027#
                                                           ' The dividend rate is stored as typed, 12.5, not
                                                           ' divided down to a fraction.
                                                           Find(Of TextEdit)(oUC, "txtDividendRate").Text = "12.5"
                                                           Find(Of MemoEdit)(oUC, "MemoEditRemarks").Text = remark
                                                           ' A dividend with no tax rate is refused.
                                                           Press(oUC, "BtnCorpSave")
                                                           ' The missing tax rate is reported, and nothing is
                                                           ' stored.
                                                           Assert.Contains(MYLanguage.Str_PlsProvideTaxRate, Messages)
                                                           ' No row with this remark may be in the store after
                                                           ' the refused save.
                                                           Assert.DoesNotContain(StoreRows("BoEqtEvtDeclareTrn"), Function(r) Convert.ToString(r("Remarks")) = remark)

                                                           ' With a tax rate of 24 the save can go ahead.
                                                           Find(Of TextEdit)(oUC, "txtTax").Text = "24"
                                                           ' Saved; not generated now.
                                                           Answers.Enqueue(DialogResult.OK)
                                                           ' The No declines generation, so the event stays
                                                           ' unexecuted.
                                                           Answers.Enqueue(DialogResult.No)
                                                           ' Saves the declaration; both answers queued above
                                                           ' are used during this press.
                                                           Press(oUC, "BtnCorpSave")
                                                           ' Single both finds the event and shows it was saved
                                                           ' once.
                                                           Dim saved As DataRow = StoreRows("BoEqtEvtDeclareTrn").Single(Function(r) Convert.ToString(r("Remarks")) = remark)
                                                           Dim id As String = Convert.ToString(saved("qEvtDeclareID"))
                                                           ' The new event ID carries the EVD prefix.
                                                           Assert.StartsWith("EVD", id)
                                                           ' The message is built as the localised word, the ID
                                                           ' and the localised sentence, each separated by a
                                                           ' single space.
                                                           Assert.Contains(MYLanguage.Str_Record & " " & id & " " & MYLanguage.Str_HasBeenSucSaved, Messages)
                                                           Assert.Equal("1155", Convert.ToString(saved("qStockCode")))
                                                           Assert.Equal("DV", Convert.ToString(saved("qTrnCode")))
                                                           ' Stored as keyed, 12.5, not as 0.125.
                                                           Assert.Equal(12.5D, Convert.ToDecimal(saved("DivRate")))
                                                           Assert.Equal(24D, Convert.ToDecimal(saved("TaxRate")))
                                                           ' Only the date part is compared, so any time stored
                                                           ' with it does not matter.
                                                           Assert.Equal(#1/15/2027#, CDate(saved("ExecuteDate")).Date)
                                                           ' The settlement currency, left empty, is the stock's.
                                                           Assert.Equal("MYR", Convert.ToString(saved("SettleCurr")))
                                                           ' F records that the event was not generated, which
                                                           ' follows from the No answered at the save.
                                                           Assert.Equal("F", Convert.ToString(saved("Uploaded")))

                                                           ' The next event's ratio is worked out from the units of the ratio type chosen
                                                           ' as a unit field is left: (13 - 10) / 10, then 1 / 4.
                                                           Find(Of CheckEdit)(oUC, "ChkNewEvt").Checked = True
                                                           ' Chooses the ratio type, fills in the old and new
                                                           ' units, then calls the protected
                                                           ' Control.OnValidated on the new-units field through
                                                           ' reflection, which raises Validated just as leaving
                                                           ' the field would. The ratio box's text is returned.
                                                           Dim ratioOf = Function(type As Integer, oldField As String, oldUnits As String, newField As String, newUnits As String) As String
                                                                             Find(Of RadioGroup)(oUC, "RadioGroupRatio").SelectedIndex = type
                                                                             Find(Of TextEdit)(oUC, oldField).Text = oldUnits
                                                                             Find(Of TextEdit)(oUC, newField).Text = newUnits
                                                                             ' GetMethod on GetType(Control) finds the base
                                                                             ' method, and Invoke dispatches it to the editor's
                                                                             ' own override.
                                                                             GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of TextEdit)(oUC, newField), {EventArgs.Empty})
                                                                             Return Find(Of TextEdit)(oUC, "txtRatio").Text
                                                                         End Function
                                                           ' Type 1 works from the old and total units: (13 -
                                                           ' 10) / 10 = 0.3.
                                                           Assert.Equal("0.3", ratioOf(1, "txtOldUnit2", "10", "txtTotalUnit1", "13"))
                                                           ' Type 0 works from the old and new bonus units: 1 /
                                                           ' 4 = 0.25.
                                                           Assert.Equal("0.25", ratioOf(0, "txtOldUnit", "4", "txtNewBonusUnit1", "1"))
                                                       End Sub)
    End Sub

    ''' <summary>
    ''' Lists unsettled equity trades, refuses to settle a ticked trade without a payment mode, then
    ''' settles it. In Reverse mode it checks what is listed for two settlement dates and the fields
    ''' the settlement carries, and reverses it. The trade is then unsettled again, so it is listed
    ''' and settled once more.
    ''' </summary>
    <Fact>
    Public Sub SimpleSettlementListsTheUnsettledTradesSettlesTheOneTickedOnceAPaymentModeIsChosenAndReversesIt()
        SignIn()
        ' The stand-in takes the user who signed in last as the one keying in (another test may have
        ' signed someone else in).
        FendarenServiceRef.FendarenServices.SecurityService.Authentication(FendarenServiceRef.FendarenServices.SecurityManager.BuildAuthenticationString("admin", "Admin@2026"), "127.0.0.1", Environment.MachineName, "", "")
        Dim oUC As New UcRPSimpleSettlement
        ' The shared end-of-day setting is kept for the Finally.
        Dim eodDone As DataRow = StoreRows("_Setting").First(Function(r) Convert.ToString(r("S_Name")) = "EODCompleted_OP_UW")
        Dim eodBefore As Object = eodDone("S_Value")
        Try
            ' Set to True so the settlement and the reversal are not stopped by the end-of-day
            ' check.
            eodDone("S_Value") = "True"
            OpenTabCheckingLoad(oUC, "Simple Settlement Screen", Sub()
                                                     Dim grid As GridControl = Find(Of GridControl)(oUC, "gcUnsettleTran")
                                                     ' Only equity trades are listed, as the product-type
                                                     ' check below shows.
                                                     Pick(oUC, "CmbProductType", "EQT")
                                                     Press(oUC, "btnListTran")
                                                     ' Kept as a list so that IndexOf can give the grid
                                                     ' row of a trade.
                                                     Dim listed As List(Of String) = ListedIn(grid, "qEventTrxID")
                                                     Assert.Contains("STLH19C01", listed)
                                                     Assert.Contains("STLH19C02", listed)
                                                     ' TRX00000001 is settled (SET0001): not listed as unsettled.
                                                     Assert.DoesNotContain("TRX00000001", listed)
                                                     ' Every trade listed has product type EQT, the type
                                                     ' picked.
                                                     Assert.All(ListedIn(grid, "qProductType"), Sub(p) Assert.Equal("EQT", p))

                                                     ' The grid row follows the order of the listed
                                                     ' values. IndexOf returns -1 if the trade is
                                                     ' missing, and ticking that row would fail.
                                                     Dim row As Integer = listed.IndexOf("STLH19C02")
                                                     ' Ticked through the grid's own table, as a user
                                                     ' clicking the check cell would.
                                                     TickCell(grid, row, "Selection")
                                                     ' No payment mode: nothing is settled.
                                                     Press(oUC, "btnSaveSett")
                                                     ' Without a payment mode the save settles nothing.
                                                     Assert.Contains(MYLanguage.Str_PaymentModeEmpty, Messages)
                                                     ' The trade is still in the unsettled view after the
                                                     ' refused save.
                                                     Assert.Contains(StoreRows("pv_BoAAAPositionTrnSelectUnSettleTrn"), Function(r) Convert.ToString(r("qEventTrxID")) = "STLH19C02")

                                                     ' The payment mode is the only thing missing from
                                                     ' the refused attempt.
                                                     Pick(oUC, "cmbPayMode", "PAYMEN01")
                                                     ' The remark is stored with the settlement and
                                                     ' checked in the Reverse listing.
                                                     Find(Of TextEdit)(oUC, "lstRemarks").Text = "Settled in full"
                                                     Press(oUC, "btnSaveSett")
                                                     ' The expected message is formatted with a count of
                                                     ' 1, the single trade ticked.
                                                     Assert.Contains(String.Format(MYLanguage.Str_TotalSettledRecords, 1), Messages)
                                                     ' Listed again, the settled trade is gone and the other stays.
                                                     Assert.DoesNotContain("STLH19C02", ListedIn(grid, "qEventTrxID"))
                                                     ' The other trade is still unsettled and stays
                                                     ' listed.
                                                     Assert.Contains("STLH19C01", ListedIn(grid, "qEventTrxID"))

                                                     ' Reverse lists the settlements settled by the settlement date: on 7 Dec 2026 the sample
                                                     ' SET0001 alone; on the business date also SET0002 and the one stored, with the payment
                                                     ' mode, accounting date, remarks, description and trade sent; reversed, it leaves the list.
                                                     Find(Of ComboBoxEdit)(oUC, "CmbAction").SelectedIndex = 1
                                                     ' In Reverse mode this date picks which settlements
                                                     ' are listed, namely those settled by that date.
                                                     Dim settleDate As DateEdit = Find(Of DateEdit)(oUC, "dtpSettleDate")
                                                     ' The screen's own date is kept so the listing can
                                                     ' go back to it after the earlier date is tried.
                                                     Dim bizDate As Date = settleDate.DateTime
                                                     ' At this earlier date only the sample settlement
                                                     ' SET0001 is listed.
                                                     settleDate.DateTime = #12/7/2026#
                                                     Press(oUC, "btnListTran")
                                                     Assert.Equal({"SET0001"}, ListedIn(grid, "qSettleID").ToArray())
                                                     ' Back at the screen's own date, the later
                                                     ' settlements are listed too.
                                                     settleDate.DateTime = bizDate
                                                     Press(oUC, "btnListTran")
                                                     Assert.Contains("SET0002", ListedIn(grid, "qSettleID"))
                                                     ' Found in the grid's bound table, which here is the
                                                     ' DataSource itself.
                                                     Dim settlement As DataRow = CType(grid.DataSource, DataTable).Select("qEventTrxID = 'STLH19C02'").Single()
                                                     ' The payment mode picked at settlement is carried
                                                     ' by the settlement.
                                                     Assert.Equal("PAYMEN01", Convert.ToString(settlement("qPaymentModeID")))
                                                     ' The accounting date is the business date.
                                                     Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), CDate(settlement("AccDate")))
                                                     ' The remark keyed in before the save.
                                                     Assert.Equal("Settled in full", Convert.ToString(settlement("TrnRemark")))
                                                     ' The description and event ID come from the trade
                                                     ' that was settled.
                                                     Assert.Equal({"Equity sale", "STLH19C02"}, {Convert.ToString(settlement("TrnDesc")), Convert.ToString(settlement("EventID"))})
                                                     ' The settlement ID is only known after the save, so
                                                     ' it is read from the listing here.
                                                     Dim settleID As String = Convert.ToString(settlement("qSettleID"))
                                                     ' Edit Reversal Date's listing names the user who settled it.
                                                     Assert.Equal("admin", Convert.ToString(StoreRows("pBoAAASettTran").Single(Function(r) Convert.ToString(r("qSettleID")) = settleID)("KeyInBy")))
                                                     ' The row is found by its settlement ID, since its
                                                     ' position in the list varies.
                                                     TickCell(grid, ListedIn(grid, "qSettleID").IndexOf(settleID), "Selection")
                                                     ' The same save button reverses the ticked
                                                     ' settlement while Reverse is the action chosen.
                                                     Press(oUC, "btnSaveSett")
                                                     ' The message gives the count reversed as a literal.
                                                     Assert.Contains("Reversed 1 records.", Messages)
                                                     ' The reversed settlement leaves the Reverse
                                                     ' listing.
                                                     Assert.DoesNotContain(settleID, ListedIn(grid, "qSettleID"))

                                                     ' The trade is unsettled again: listed, and it settles once more.
                                                     Find(Of ComboBoxEdit)(oUC, "CmbAction").SelectedIndex = 0
                                                     ' Back in settle mode, listing again shows the trade
                                                     ' unsettled.
                                                     Press(oUC, "btnListTran")
                                                     listed = ListedIn(grid, "qEventTrxID")
                                                     Assert.Contains("STLH19C02", listed)
                                                     ' Ticked again to settle it a second time.
                                                     TickCell(grid, listed.IndexOf("STLH19C02"), "Selection")
                                                     ' The payment mode is picked again for the second
                                                     ' settlement.
                                                     Pick(oUC, "cmbPayMode", "PAYMEN01")
                                                     ' Cleared so that the count message checked below
                                                     ' must come from this second settlement, not the
                                                     ' first.
                                                     Messages.Clear()
                                                     Press(oUC, "btnSaveSett")
                                                     ' Settled again with a count of 1.
                                                     Assert.Contains(String.Format(MYLanguage.Str_TotalSettledRecords, 1), Messages)
                                                     ' Settled once more, the trade leaves the unsettled
                                                     ' list.
                                                     Assert.DoesNotContain("STLH19C02", ListedIn(grid, "qEventTrxID"))
                                                 End Sub)
        Finally
            eodDone("S_Value") = eodBefore
        End Try
    End Sub

    ' Simple Settlement: the forex trades listed offer no forex option.
    <Fact>
    Public Sub SimpleSettlementOffersNoForexOptionForForexTrades()
        ' Lists forex trades and reads whether the forex check box is enabled, asserting outside
        ' the tab.
        SignIn()
        Dim oUC As New UcRPSimpleSettlement
        ' Starts as True, so if the lambda never ran the assertion below would fail instead of
        ' passing without a check.
        Dim forexOffered As Boolean = True
        OpenTabCheckingLoad(oUC, "Simple Settlement Screen", Sub()
                                                     Pick(oUC, "CmbProductType", "FRX")
                                                     Press(oUC, "btnListTran")
                                                     ' Read after the listing, so this is the state the
                                                     ' listing leaves the box in.
                                                     forexOffered = Find(Of CheckEdit)(oUC, "ChkForex").Enabled
                                                 End Sub)
        ' Asserted after the tab body returns, from the value captured inside it.
        Assert.False(forexOffered)
    End Sub

    ' Simple Settlement, Reverse: with the settlements listed filtered down to one, Select All ticks
    ' that one only.
    <Fact>
    Public Sub SimpleSettlementSelectAllTicksOnlyTheSettlementShown()
        ' In Reverse mode, filters the list down to the last settlement, ticks Select All, and
        ' checks that only that settlement is ticked in the bound table.
        SignIn()
        Dim oUC As New UcRPSimpleSettlement
        ' Both start as Nothing, so if the lambda does not run the comparison below fails.
        Dim shown As String = Nothing, ticked As String() = Nothing
        OpenTabCheckingLoad(oUC, "Simple Settlement Screen", Sub()
                                                     Pick(oUC, "CmbProductType", "EQT")
                                                     ' Index 1 is Reverse, so the list shows settlements
                                                     ' rather than unsettled trades.
                                                     Find(Of ComboBoxEdit)(oUC, "CmbAction").SelectedIndex = 1
                                                     Press(oUC, "btnListTran")
                                                     Dim settlements As DataTable = CType(Find(Of GridControl)(oUC, "gcUnsettleTran").DataSource, DataTable)
                                                     ' At least two settlements are needed, otherwise
                                                     ' filtering down to one would hide nothing and prove
                                                     ' nothing.
                                                     Assert.True(settlements.Rows.Count > 1)
                                                     ' The last row's ID is the one kept by the filter.
                                                     shown = CStr(settlements.Rows(settlements.Rows.Count - 1)("qSettleID"))
                                                     ' The filter uses DevExpress criteria syntax on the
                                                     ' reversal view itself, so the bound table keeps
                                                     ' every row while the view shows only one.
                                                     oUC.GridViewReversal.ActiveFilterString = "[qSettleID] = '" & shown & "'"
                                                     ' Select All is ticked while the filter is on.
                                                     Find(Of CheckEdit)(oUC, "chkSelectAll").Checked = True
                                                     ' DataTable.Select reads the bound table, including
                                                     ' rows the filter hides, so a hidden row ticked by
                                                     ' Select All would show up here.
                                                     ticked = settlements.Select("Selection = True").Select(Function(r) CStr(r("qSettleID"))).ToArray()
                                                 End Sub)
        ' Exactly the one shown settlement is ticked.
        Assert.Equal({shown}, ticked)
    End Sub

    ' ---- Helpers ----

    ''' <summary>Opens the screen in a tab as its ribbon handler does; message boxes the screen shows while it
    ''' loads (before the tab host is shown) are closed and recorded too.</summary>
    <Fact>
    Public Sub TheTransferInOutButtonsOpenTheScreenInTheProductOfTheirTab()
        ' Starts the full main window, whose ribbon items open screens in the portfolio form's tab
        ' control.
        Dim main = MainWindowTests.StartMainWindow()
        ' Collects one string per button, compared as a whole after the window closes.
        Dim products As New List(Of String)
        MainWindowTests.RunMainWindow(main, Sub()
                                ' Single fails unless exactly one MDI child has that name. The tab
                                ' control is looked up inside it.
                                Dim tabs = Find(Of DevExpress.XtraTab.XtraTabControl)(main.MdiChildren.Single(Function(f) f.Name = "FormRadarPortFolioMain"), "XtcPortFolio")
                                ' The three transfer buttons, for bond, equity and cash, are
                                ' pressed in that order.
                                For Each name As String In {"BtnRPBndTransferInOut", "BtnRPEqtTransferInOut", "BtnRPCshTransferInOut"}
                                    ' Single finds the ribbon item by name and fails on a missing
                                    ' or duplicated name. PerformClick runs its handler as a click
                                    ' would.
                                    main.RibbonControl.Items.Cast(Of DevExpress.XtraBars.BarItem)().Single(Function(i) i.Name = name).PerformClick()
                                    ' The handler selects the tab page it opened, and its first
                                    ' control is the screen.
                                    Dim screen As Control = tabs.SelectedTabPage.Controls(0)
                                    ' Joins the tab caption, the product index chosen, and whether
                                    ' the bond and money market groups are visible, separated by
                                    ' colons, for the comparison below.
                                    products.Add(tabs.SelectedTabPage.Text & ":" & Find(Of RadioGroup)(screen, "rgProductType").SelectedIndex & ":" & Find(Of Control)(screen, "grpBondDetails").Visible & ":" & Find(Of Control)(screen, "grpMM").Visible)
                                Next
                            End Sub)
        ' Bond (index 0) shows the bond details, equity the ETF layout (1), cash the money market one (2).
        Assert.Equal({"Bond Transfer In and Out:0:True:False", "Equity Transfer In and Out:1:False:False", "Cash Transfer In and Out:2:False:True"}, products)
    End Sub

    ''' <summary>
    ''' Shows that Save To Grid stages nothing while no field is chosen. It then stages a purchase
    ''' with the fee and currency filled in when fields are left, uploads it, and finds it among the
    ''' listed deals. A listed deal is loaded by double-click and staged again with its own broker.
    ''' </summary>
    <Fact>
    Public Sub EquityDealEntryRefusesADealMissingItsFieldsAndStagesAPurchaseForUpload()
        ' Signed in before the screen is created, as in every test.
        SignIn()
        Dim oUC As New UcRPEQTDealEntryScr
        OpenTabCheckingLoad(oUC, "Equity Deal Entry Screen", Sub()
                                                 ' Captured once. Staged deals appear in this same
                                                 ' table until the search rebinds the grid.
                                                 Dim deals As DataTable = CType(Find(Of GridControl)(oUC, "GridMst").DataSource, DataTable)
                                                 ' Entry by hand; nothing chosen yet: the deal is not staged.
                                                 Press(oUC, "BtnEntry")
                                                 ' Save To Grid with nothing chosen adds no row to
                                                 ' the table.
                                                 Press(oUC, "BtnSaveToGrid")
                                                 ' Zero rows: the empty deal was not staged.
                                                 Assert.Equal(0, deals.Rows.Count)

                                                 ' Purchase maps to transaction code SP, as the
                                                 ' staged row shows below.
                                                 Find(Of ComboBoxEdit)(oUC, "CmbTranCode").SelectedItem = "Purchase"
                                                 ' Typing the fund code loads the matching funds, and
                                                 ' FUND02 is picked from that list.
                                                 ListAndPick(oUC, "CmbFundCode", "FUND02")
                                                 ' Leaving the fund takes its custodian, CUST01.
                                                 GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of LookUpEdit)(oUC, "CmbFundCode"), {EventArgs.Empty})
                                                 ' The stock is picked from the list loaded for the
                                                 ' code typed in.
                                                 ListAndPick(oUC, "CmbStockCode", "5347")
                                                 ' Leaving the stock reads the fund's and the stock's rows of their lists, and the
                                                 ' fund's purchase fee at its custodian in the exchange's country (FUND02, CUST01, MY: 15).
                                                 GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of LookUpEdit)(oUC, "CmbStockCode"), {EventArgs.Empty})
                                                 ' No message may be shown while leaving the fund and
                                                 ' the stock.
                                                 Assert.Empty(Messages)
                                                 ' The settlement currency comes from the stock.
                                                 Assert.Equal("MYR", Convert.ToString(Find(Of TextEdit)(oUC, "TxtSettCurrency").EditValue))
                                                 ' The purchase fee of 15 is filled into the
                                                 ' custodian fee once the stock is left.
                                                 Assert.Equal(15D, Convert.ToDecimal(Find(Of CalcEdit)(oUC, "CalcCustodianFee").EditValue))
                                                 ' The broker look-up lists the stock brokers, no custodian.
                                                 Dim brokerCombo As LookUpEdit = Find(Of LookUpEdit)(oUC, "CmbBrokerCode")
                                                 ' The % typed in loads the broker list, which is
                                                 ' read below.
                                                 TypeInto(brokerCombo, "%")
                                                 ' The popup that the typing opened is closed before
                                                 ' the list is read.
                                                 brokerCombo.ClosePopup()
                                                 ' The list loaded into the look-up, as codes for the
                                                 ' checks below.
                                                 Dim brokers As List(Of String) = CType(brokerCombo.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qCPCode"))).ToList()
                                                 ' The broker to be used must be in the list.
                                                 Assert.Contains("BRK01", brokers)
                                                 ' The custodian code must not be in the broker list.
                                                 Assert.DoesNotContain("CUST01", brokers)
                                                 ' Set directly, since BRK01 is known to be in the
                                                 ' list.
                                                 brokerCombo.EditValue = "BRK01"
                                                 ' The custodian is picked with its own list button.
                                                 Pick(oUC, "CmbCustodian", "CUST01")
                                                 ' 1,000 units at 2.50 make the deal to be staged.
                                                 Find(Of CalcEdit)(oUC, "CalcUnitFaceValue").EditValue = 1000D
                                                 Find(Of TextEdit)(oUC, "TxtPrice").EditValue = 2.5D
                                                 ' With every field now filled in, this Save To Grid
                                                 ' stages the deal.
                                                 Press(oUC, "BtnSaveToGrid")
                                                 ' Single requires exactly one staged row, so nothing
                                                 ' was staged by the earlier empty attempt.
                                                 Dim staged As DataRow = deals.Rows.Cast(Of DataRow)().Single()
                                                 ' SP is the code stored for Purchase.
                                                 Assert.Equal("SP", Convert.ToString(staged("qTrnCode")))
                                                 ' The staged row waits with status Pending Upload
                                                 ' until the upload.
                                                 Assert.Equal("FUND02|5347|BRK01|Pending Upload", String.Join("|", staged("qFundCode"), staged("qStockCode"), staged("qCPCode"), staged("Status")))
                                                 Assert.Equal(1000D, Convert.ToDecimal(staged("UnitFaceValue")))
                                                 ' The custodian fee shown on screen is staged as
                                                 ' CustodianFeeCC.
                                                 Assert.Equal(15D, Convert.ToDecimal(staged("CustodianFeeCC")))
                                                 ' The transaction ID is given when the deal is
                                                 ' staged, before the upload.
                                                 Assert.NotEqual("", Convert.ToString(staged("qEventTrxID")))

                                                 ' Uploaded, the deal is listed again with the sample deals traded since 1 Dec 2026.
                                                 Answers.Enqueue(DialogResult.Yes)
                                                 ' The upload asks for confirmation, answered Yes.
                                                 Press(oUC, "BtnUpload")
                                                 ' The message gives the count uploaded and the
                                                 ' reminder, matched on its literal text.
                                                 Assert.Contains("1 Transaction(s) Uploaded. Please roll EQT Transaction for any backdated transaction(s).", Messages)
                                                 ' The search lists deals traded from this date on.
                                                 Find(Of DateEdit)(oUC, "DtpTradeDate").EditValue = #12/1/2026#
                                                 ' The search rebinds the grid, so its DataSource is
                                                 ' read again below.
                                                 Press(oUC, "BtnSearch")
                                                 ' Read again after the search, since the deals
                                                 ' captured earlier no longer back the grid.
                                                 Dim listed As DataTable = CType(Find(Of GridControl)(oUC, "GridMst").DataSource, DataTable)
                                                 ' All listed IDs, for the membership checks.
                                                 Dim ids As List(Of String) = listed.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qEventTrxID"))).ToList()
                                                 Assert.Contains("J45CEQT01", ids)
                                                 Assert.Contains("J45CEQT02", ids)
                                                 ' Exactly one listed deal matches the uploaded fund,
                                                 ' stock, broker, quantity and price, so it was
                                                 ' uploaded once.
                                                 Assert.Single(listed.Rows.Cast(Of DataRow)(), Function(r) String.Join("|", r("qFundCode"), r("qStockCode"), r("qCPCode"), CDec(r("UnitFaceValue")), CDec(r("TranPrice"))) = "FUND02|5347|BRK01|1000|2.5")

                                                 ' A listed deal double-clicked is loaded for editing with its quantity, price and dates.
                                                 Dim view = ViewOf(oUC, "GridMst")
                                                 ' ShownIn gives the IDs in the view's order, so the
                                                 ' index is the row handle of J45CEQT01 for the
                                                 ' double-click.
                                                 view.FocusedRowHandle = ShownIn(view, "qEventTrxID").IndexOf("J45CEQT01")
                                                 ' The double-click loads the focused listed deal
                                                 ' into the editors.
                                                 DoubleClickGrid(Find(Of GridControl)(oUC, "GridMst"))
                                                 ' The quantity, the price and both dates come from
                                                 ' the listed deal. The dates are formatted
                                                 ' yyyy-MM-dd so the comparison does not depend on
                                                 ' the culture.
                                                 Assert.Equal("5000|13.2|2026-12-10|2026-12-14", String.Join("|", Find(Of CalcEdit)(oUC, "CalcUnitFaceValue").EditValue, Find(Of TextEdit)(oUC, "TxtPrice").EditValue, CDate(Find(Of DateEdit)(oUC, "DtpTradeDate").EditValue).ToString("yyyy-MM-dd"), CDate(Find(Of DateEdit)(oUC, "DtpSettDate").EditValue).ToString("yyyy-MM-dd")))
                                                 ' ... with its own broker, BRK02, which Save To Grid stages it with again.
                                                 Assert.Equal("BRK02", Convert.ToString(Find(Of LookUpEdit)(oUC, "CmbBrokerCode").EditValue))
                                                 ' Staging the loaded deal again without changes.
                                                 Press(oUC, "BtnSaveToGrid")
                                                 ' The restaged row is found in the table the search
                                                 ' bound.
                                                 Dim restaged As DataRow = listed.Rows.Cast(Of DataRow)().Single(Function(r) Convert.ToString(r("qEventTrxID")) = "J45CEQT01")
                                                 ' It keeps its own broker and waits for upload
                                                 ' again.
                                                 Assert.Equal("BRK02|Pending Upload", String.Join("|", restaged("qCPCode"), restaged("Status")))
                                             End Sub)
    End Sub

    ' A sale: the stock look-up lists the held parcels of the stock (the master positions with their
    ' securities' name, currency and exchange); leaving the stock takes the picked parcel's holding as
    ' the quantity, and the sale is staged and uploaded with the parcel's master ID.
    <Fact>
    Public Sub EquityDealEntryEntersASaleOfAHeldParcel()
        ' Enters a sale of a held parcel, checks the parcel list and the quantity taken, stages
        ' it, uploads it, and compares the new stored transaction after removing it from the
        ' store.
        SignIn()
        Dim oUC As New UcRPEQTDealEntryScr
        ' Filled in inside the tab and used in the comparison after it.
        Dim parcelID As String = Nothing
        ' The IDs before the upload, so that the new row can be found as the one not among them.
        Dim before As String() = StoreRows("BoAAAPositionTrn").Select(Function(r) Convert.ToString(r("qEventTrxID"))).ToArray()
        OpenTabCheckingLoad(oUC, "Equity Deal Entry Screen", Sub()
                                                 Press(oUC, "BtnEntry")
                                                 Find(Of ComboBoxEdit)(oUC, "CmbTranCode").SelectedItem = "Sale"
                                                 ' The fund is picked, then left below so that its
                                                 ' details are taken.
                                                 ListAndPick(oUC, "CmbFundCode", "FUND02")
                                                 ' Validated is raised on the fund as if it were
                                                 ' left.
                                                 GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of LookUpEdit)(oUC, "CmbFundCode"), {EventArgs.Empty})
                                                 Dim stockCombo As LookUpEdit = Find(Of LookUpEdit)(oUC, "CmbStockCode")
                                                 ' For a sale, picking the stock loads its held
                                                 ' parcels into the look-up.
                                                 ListAndPick(oUC, "CmbStockCode", "5347")
                                                 ' The list of parcels loaded into the stock look-up.
                                                 Dim parcels As DataTable = CType(stockCombo.Properties.DataSource, DataTable)
                                                 ' Master positions of the stock with product EQT and
                                                 ' master flag 1, sorted by ID. These are the parcels
                                                 ' expected in the list.
                                                 Dim held As String() = StoreRows("BoAAAPositionMstHst").Where(Function(r) Convert.ToString(r("qStockCode")) = "5347" AndAlso Convert.ToString(r("qProductType")) = "EQT" AndAlso Convert.ToString(r("qMasterFlag")) = "1").Select(Function(r) Convert.ToString(r("qMasterID"))).OrderBy(Function(id) id).ToArray()
                                                 ' Not empty, so the comparison below cannot pass on
                                                 ' two empty lists.
                                                 Assert.NotEmpty(held)
                                                 ' Both sides are sorted, so only which parcels are
                                                 ' listed matters, not their order.
                                                 Assert.Equal(held, parcels.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r("qMasterID"))).OrderBy(Function(id) id).ToArray())
                                                 ' Every parcel carries its security's name, currency
                                                 ' and exchange.
                                                 Assert.All(parcels.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("Tenaga Nasional Berhad|MYR|KLSE", String.Join("|", r("StockName"), r("StockCurrency"), r("Exchange"))))
                                                 ' Leaving the stock takes the picked parcel's
                                                 ' holding as the quantity.
                                                 GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stockCombo, {EventArgs.Empty})
                                                 ' No message may be shown while the stock is left.
                                                 Assert.Empty(Messages)
                                                 ' ItemIndex is the look-up's picked row, so this is
                                                 ' the parcel whose holding was taken.
                                                 Dim parcel As DataRow = parcels.Rows(stockCombo.ItemIndex)
                                                 parcelID = Convert.ToString(parcel("qMasterID"))
                                                 ' The quantity shown is the parcel's holding.
                                                 Assert.Equal(CDec(parcel("UnitFaceValue")), CDec(Find(Of CalcEdit)(oUC, "CalcUnitFaceValue").EditValue))
                                                 ' The settlement currency comes from the stock.
                                                 Assert.Equal("MYR", Convert.ToString(Find(Of TextEdit)(oUC, "TxtSettCurrency").EditValue))
                                                 Dim brokerCombo As LookUpEdit = Find(Of LookUpEdit)(oUC, "CmbBrokerCode")
                                                 ' The % typed in loads the broker list.
                                                 TypeInto(brokerCombo, "%")
                                                 brokerCombo.ClosePopup()
                                                 ' BRK01 is set directly.
                                                 brokerCombo.EditValue = "BRK01"
                                                 Pick(oUC, "CmbCustodian", "CUST01")
                                                 ' The quantity is overwritten with 1,000, less than
                                                 ' the parcel's holding.
                                                 Find(Of CalcEdit)(oUC, "CalcUnitFaceValue").EditValue = 1000D
                                                 ' The price keyed for the sale, 11.
                                                 Find(Of TextEdit)(oUC, "TxtPrice").EditValue = 11D
                                                 Press(oUC, "BtnSaveToGrid")
                                                 ' Single requires exactly one staged row.
                                                 Dim staged As DataRow = CType(Find(Of GridControl)(oUC, "GridMst").DataSource, DataTable).Rows.Cast(Of DataRow)().Single()
                                                 ' SS is the code stored for Sale. The staged sale
                                                 ' carries the parcel's master ID.
                                                 Assert.Equal("SS|FUND02|5347|BRK01|" & parcelID, String.Join("|", staged("qTrnCode"), staged("qFundCode"), staged("qStockCode"), staged("qCPCode"), staged("qMasterID")))
                                                 ' The 1,000 units are staged as -1,000 for a sale.
                                                 Assert.Equal(-1000D, CDec(staged("UnitFaceValue")))
                                                 Answers.Enqueue(DialogResult.Yes)
                                                 ' The upload asks for confirmation, answered Yes.
                                                 Press(oUC, "BtnUpload")
                                                 ' One transaction is uploaded.
                                                 Assert.Contains("1 Transaction(s) Uploaded. Please roll EQT Transaction for any backdated transaction(s).", Messages)
                                             End Sub)
        ' Single fails unless exactly one new transaction appeared in the store.
        Dim saved As DataRow = StoreRows("BoAAAPositionTrn").Single(Function(r) Not before.Contains(Convert.ToString(r("qEventTrxID"))))
        ' Read into a string before the row is removed from the store.
        Dim sale As String = String.Join("|", saved("qTrnCode"), saved("qFundCode"), saved("qStockCode"), saved("qCPCode"), saved("qMasterID"), CDec(saved("UnitFaceValue")), CDec(saved("TranPrice")))
        ' the sale would be listed by the deal search of the screen's other test
        saved.Table.Rows.Remove(saved)
        ' The expected string has -1000 units and price 11 against the parcel's ID.
        Assert.Equal("SS|FUND02|5347|BRK01|" & parcelID & "|-1000|11", sale)
    End Sub

    ' A listed short sell, loaded for editing and staged again, keeps the master ID of its parcel.
    <Fact>
    Public Sub EquityDealEntryRestagesALoadedShortSellWithItsMasterID()
        ' Copies a listed deal into a short sell with its own ID, loads it by double-click, stages
        ' it again, and checks that it keeps its code and master ID.
        SignIn()
        ' The transaction table is changed directly: a row is added here and removed in the
        ' Finally.
        Dim stored As DataTable = AppServer.Store.Table("BoAAAPositionTrn")
        ' NewRow gives a row with the table's columns that is not yet added.
        Dim shortSell As DataRow = stored.NewRow()
        ' Copies every value from J45CEQT01 so the short sell is listed under the same search.
        shortSell.ItemArray = stored.Select("qEventTrxID = 'J45CEQT01'")(0).ItemArray
        ' Overwrites the ID, sets the transaction code to SY, sets the units to -500 and gives it
        ' its own master ID.
        shortSell("qEventTrxID") = "EQTSY01" : shortSell("qTrnCode") = "SY" : shortSell("UnitFaceValue") = -500 : shortSell("qMasterID") = "MSTSY01"
        ' Added, so the search finds it.
        stored.Rows.Add(shortSell)
        Dim oUC As New UcRPEQTDealEntryScr
        Dim restaged As String = Nothing
        ' The Finally removes the added row on every path.
        Try
            OpenTabCheckingLoad(oUC, "Equity Deal Entry Screen", Sub()
                                                     Press(oUC, "BtnEntry")
                                                     ' Searching from this date on lists the copied deal.
                                                     Find(Of DateEdit)(oUC, "DtpTradeDate").EditValue = #12/1/2026#
                                                     Press(oUC, "BtnSearch")
                                                     Dim view = ViewOf(oUC, "GridMst")
                                                     ' The row handle of EQTSY01 in the view's order.
                                                     view.FocusedRowHandle = ShownIn(view, "qEventTrxID").IndexOf("EQTSY01")
                                                     ' Loads the short sell into the editors.
                                                     DoubleClickGrid(Find(Of GridControl)(oUC, "GridMst"))
                                                     ' Stages it again from the editors.
                                                     Press(oUC, "BtnSaveToGrid")
                                                     Dim deals As DataTable = CType(Find(Of GridControl)(oUC, "GridMst").DataSource, DataTable)
                                                     ' Joins every matching row, so a duplicate restage
                                                     ' would show as two entries and fail the check.
                                                     restaged = String.Join("|", deals.Rows.Cast(Of DataRow)().Where(Function(r) Convert.ToString(r("qEventTrxID")) = "EQTSY01").Select(Function(r) r("qTrnCode") & ":" & Convert.ToString(r("qMasterID"))))
                                                 End Sub)
        Finally
            ' Removes the added row whether or not the test passed.
            stored.Rows.Remove(shortSell)
        End Try
        ' One entry with code SY and master ID MSTSY01.
        Assert.Equal("SY:MSTSY01", restaged)
    End Sub

    ' The other fee keyed in shows rounded to the settlement currency, as the net counts it; a new
    ' quantity clears it, on screen as in the net.
    <Fact>
    Public Sub EquityDealEntryShowsTheOtherFeeAsTheNetCountsIt()
        ' Keys in an other fee and checks that it is rounded to two places, that the net takes off
        ' the fees as shown, and that a new quantity clears the fee.
        SignIn()
        Dim oUC As New UcRPEQTDealEntryScr
        OpenTabCheckingLoad(oUC, "Equity Deal Entry Screen", Sub()
                                                 Press(oUC, "BtnEntry")
                                                 Find(Of ComboBoxEdit)(oUC, "CmbTranCode").SelectedItem = "Purchase"
                                                 ListAndPick(oUC, "CmbFundCode", "FUND02")
                                                 ' Leave raises the editor's leave on the fund
                                                 ' look-up, so the fund's details are taken.
                                                 Leave(Find(Of LookUpEdit)(oUC, "CmbFundCode"))
                                                 ListAndPick(oUC, "CmbStockCode", "5347")
                                                 ' Left as well, so that the currency and fees are
                                                 ' filled in.
                                                 Leave(Find(Of LookUpEdit)(oUC, "CmbStockCode"))
                                                 Assert.Equal("MYR", Convert.ToString(Find(Of TextEdit)(oUC, "TxtSettCurrency").EditValue))
                                                 Dim units As CalcEdit = Find(Of CalcEdit)(oUC, "CalcUnitFaceValue")
                                                 ' 1,000 units at 2.50 give a gross of 2,500 paid
                                                 ' out.
                                                 units.EditValue = 1000D
                                                 Find(Of TextEdit)(oUC, "TxtPrice").EditValue = 2.5D
                                                 ' The other fee editor, typed into below.
                                                 Dim otherFee As TextEdit = Find(Of TextEdit)(oUC, "TxtOtherFee")
                                                 ' The net is the gross less the fees as they are shown.
                                                 Dim shownNet = Function(gross As Decimal) gross - {"CalcBrokerageFee", "CalcClearingFee", "CalcStampDuty", "TxtOtherFee", "TxtGST", "TxtVATF", "TxtSalesTax", "TxtTransactionLevy"}.Sum(Function(n) CDec(Find(Of TextEdit)(oUC, n).EditValue))
                                                 ' Keyed in with three decimals.
                                                 otherFee.Text = "1.234"
                                                 ' Rounded to two places, the MYR precision: 1.234
                                                 ' becomes 1.23.
                                                 Assert.Equal(1.23D, CDec(otherFee.EditValue))
                                                 ' The net is -2,500 less every fee as it is shown,
                                                 ' so the rounded 1.23 is the amount taken off.
                                                 Assert.Equal(shownNet(-2500D), CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))

                                                 ' A new quantity of 2,000.
                                                 units.EditValue = 2000D
                                                 ' The protected OnLostFocus is invoked through
                                                 ' reflection, as leaving the quantity would, so the
                                                 ' deal is recalculated.
                                                 GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(units, {EventArgs.Empty})
                                                 ' The new quantity clears the other fee to 0.
                                                 Assert.Equal(0D, CDec(otherFee.EditValue))
                                                 ' The net is -5,000 less the fees, which now include
                                                 ' the cleared other fee.
                                                 Assert.Equal(shownNet(-5000D), CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))
                                             End Sub)
    End Sub

    ' A buy back pays out as a purchase does: 1,000 units at 2.50 gross -2,500.00, the fees taken
    ' off that.
    <Fact>
    Public Sub EquityDealEntryCountsABuyBacksGrossAsAnOutflow()
        ' A buy back, at 1,000 units and 2.50, gives a gross of -2,500, and the net is that less
        ' the fees shown.
        SignIn()
        Dim oUC As New UcRPEQTDealEntryScr
        OpenTabCheckingLoad(oUC, "Equity Deal Entry Screen", Sub()
                                                 Press(oUC, "BtnEntry")
                                                 ' Buy Back is chosen, which is counted as an
                                                 ' outflow.
                                                 Find(Of ComboBoxEdit)(oUC, "CmbTranCode").SelectedItem = "Buy Back"
                                                 ListAndPick(oUC, "CmbFundCode", "FUND02")
                                                 Leave(Find(Of LookUpEdit)(oUC, "CmbFundCode"))
                                                 ListAndPick(oUC, "CmbStockCode", "5347")
                                                 Leave(Find(Of LookUpEdit)(oUC, "CmbStockCode"))
                                                 ' 1,000 units.
                                                 Find(Of CalcEdit)(oUC, "CalcUnitFaceValue").EditValue = 1000D
                                                 Dim price As TextEdit = Find(Of TextEdit)(oUC, "TxtPrice")
                                                 price.EditValue = 2.5D
                                                 ' The protected OnLostFocus is invoked on the price,
                                                 ' as leaving it would, so the gross and net are
                                                 ' recalculated.
                                                 GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(price, {EventArgs.Empty})
                                                 ' The fees shown, added together, to work out the
                                                 ' net expected.
                                                 Dim fees As Decimal = {"CalcBrokerageFee", "CalcClearingFee", "CalcStampDuty", "TxtOtherFee", "TxtGST", "TxtVATF", "TxtSalesTax", "TxtTransactionLevy"}.Sum(Function(n) CDec(Find(Of TextEdit)(oUC, n).EditValue))
                                                 ' Worked numbers: 1,000 × 2.50 = 2,500, paid out, so
                                                 ' -2,500.
                                                 Assert.Equal(-2500D, CDec(Find(Of CalcEdit)(oUC, "CalcGross").EditValue))
                                                 ' The net is -2,500 less the fees.
                                                 Assert.Equal(-2500D - fees, CDec(Find(Of CalcEdit)(oUC, "CalcNet").EditValue))
                                             End Sub)
    End Sub

    ''' <summary>
    ''' Sets a start date 70 days before the end date, past the 30-day limit, and cancels the
    ''' question this raises, checking that nothing else is shown.
    ''' </summary>
    <Fact>
    Public Sub RollTransactionAsksBeforeRollingARangeLongerThanTheThresholdAndStopsWhenCancelled()
        SignIn()
        Dim oUc As New UcRPRollTransaction
        OpenTabCheckingLoad(oUc, "Roll Transaction Screen", Sub()
                                                ' The end date is set first.
                                                Find(Of DateEdit)(oUc, "dtpEndDate").DateTime = #12/10/2026#
                                                ' The start is 70 days before the end, past the 30
                                                ' days that raise the question.
                                                Find(Of DateEdit)(oUc, "dtpStartdate").DateTime = #10/1/2026#
                                                ' Cancel answers the question, so the roll stops.
                                                Answers.Enqueue(DialogResult.Cancel)
                                                ' Rolling asks first because the range is too long.
                                                Press(oUc, "BtnRolling")
                                                ' The message joins its two parts with two CRLFs,
                                                ' and the text must match exactly.
                                                Assert.Contains("The selected Start Date is more than 30 days earlier than End Date. Processing may take longer." & vbCrLf & vbCrLf & "Do you want to continue?", Messages)
                                                ' Cancelled: nothing else is run or shown.
                                                Assert.Single(Messages)
                                            End Sub)
    End Sub

    ''' <summary>Opens a look-up's list with its own button (which loads it) and picks the value.</summary>
    Private Shared Sub Pick(ByVal root As Control, ByVal name As String, ByVal value As Object)
        ' Find locates the look-up by name under the given root control.
        Dim combo As LookUpEdit = Find(Of LookUpEdit)(root, name)
        ' First fails if the look-up has no Combo, DropDown or Ellipsis button. Pressing that
        ' button is what loads the list.
        Dim listButton As Controls.EditorButton = combo.Properties.Buttons.Cast(Of Controls.EditorButton)().First(Function(b) b.Kind = Controls.ButtonPredefines.Combo OrElse b.Kind = Controls.ButtonPredefines.DropDown OrElse b.Kind = Controls.ButtonPredefines.Ellipsis)
        ' PerformClick raises the button's click, which the screen handles by loading the list.
        combo.PerformClick(listButton)
        ' The popup the click opened is closed before the value is set.
        combo.ClosePopup()
        ' The value is set once the list is loaded.
        combo.EditValue = value
        ' Assert.Equal on Object compares with Equals, so a string and a number holding the same
        ' digits would not match.
        Assert.Equal(value, combo.EditValue)
    End Sub

    ''' <summary>Keys the text into a look-up (its handler loads the list of what matches), then picks the value from that list.</summary>
    Private Shared Sub ListAndPick(ByVal root As Control, ByVal name As String, ByVal value As Object)
        ' Find locates the look-up by name under the given root control.
        Dim combo As LookUpEdit = Find(Of LookUpEdit)(root, name)
        ' The text typed in is the value as a string, which loads the matching rows.
        TypeInto(combo, CStr(value))
        ' The popup that the typing opened is closed.
        combo.ClosePopup()
        ' The value must be among the rows loaded, so a failed load fails here instead of at the
        ' later checks.
        Assert.NotNull(combo.Properties.GetDataSourceRowByKeyValue(value))
        ' Set to the key once it is known to be in the list.
        combo.EditValue = value
        ' Assert.Equal on Object checks the editor kept the value as given.
        Assert.Equal(value, combo.EditValue)
    End Sub

    ''' <summary>Ticks a check cell of the grid as the user does (the grid's own table takes the value).</summary>
    Private Shared Sub TickCell(ByVal grid As GridControl, ByVal rowHandle As Integer, ByVal field As String)
        ' The first DataGridView among the grid's child controls; First fails if there is none.
        Dim table As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        ' The column whose Tag is a GridColumn with the field name given. First fails if no column
        ' matches.
        Dim column As DataGridViewColumn = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) TypeOf c.Tag Is Columns.GridColumn AndAlso CType(c.Tag, Columns.GridColumn).FieldName = field)
        ' Focus is given so that the cell edits behave as a user's would.
        table.Focus()
        ' The current cell is set before the value, so handlers that read the current row see this
        ' one.
        table.CurrentCell = table(column.Index, rowHandle)
        ' The value is written into the grid's own table.
        table(column.Index, rowHandle).Value = True
        ' DoEvents processes the queued messages so that handlers posted by the change run before
        ' the test moves on.
        Application.DoEvents()
    End Sub

    ''' <summary>Types the text into the look-up's box and leaves it, as a user keying a code in.</summary>
    Private Shared Sub TypeInto(ByVal combo As LookUpEdit, ByVal text As String)
        ' The first ComboBox inside the look-up, the box that the text goes into.
        Dim box As ComboBox = AllControls(combo).OfType(Of ComboBox)().First()
        ' The text is set as a user typing it would set it.
        box.Text = text
        ' Invokes the protected Control.OnLeave through reflection, which raises Leave and lets
        ' the handler load the list.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks one button of a grid cell's button editor.</summary>
    Private Shared Sub RaiseButtonClick(ByVal editor As Repository.RepositoryItemButtonEdit, ByVal button As Controls.EditorButton)
        ' Invokes the non-public RaiseButtonClick of the repository item, with the item itself as
        ' sender and the button wrapped in ButtonPressedEventArgs.
        GetType(Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(editor, New Object() {editor, New Controls.ButtonPressedEventArgs(button)})
    End Sub

    ''' <summary>
    ''' Returns the rows of a store table by name.
    ''' </summary>
    Private Shared Function StoreRows(ByVal table As String) As DataRow()
        ' Select with no filter returns every row as an array, taken when it is called. Rows added
        ' after the call are not in the array, but the rows in it stay live.
        Return AppServer.Store.Table(table).Select()
    End Function
End Class
