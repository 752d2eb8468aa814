' Opens the bond deal entry screens, the front office batch upload, the bond edit/reversal wizard
' and the stock security wizard the way the application opens them, and drives each through its
' own editors, grids and buttons. Each test signs in and builds its control or form. It then works
' the screen inside the callback of OpenTabCheckingLoad or OpenDialog, saves what it needs into
' locals, and asserts on those and on the AppServer.Store tables once the screen is closed.
' Messages gathers what the screens say, and Answers holds the reply queued before the press that
' raises a prompt. Rows a test adds carry a time-based stamp so the Finally blocks can find and
' delete them.
Imports DevExpress.XtraEditors
Imports ObreRo

' The bond deal entry screens and the stock security wizard that the ribbon handlers of
' FormOnePortfolioMain.SetupAndTransactionItems.vb (and the BOND and PRIVATE BANKING pages) open, each created as its
' handler creates it, driven through its own editors and buttons against the server stand-in.
Public Class ScreensOfBondDealsAndStockWizardTests

    ' ---- Bond deal entry ----

    <Fact>
    Public Sub BondDealEntryFromPortfolioOffersBuyAndSellAndAsksForTheStock()
        SignIn()
        ' The portfolio variant of the screen: with the flag off it offers only Buy and Sell,
        ' keeps the dealer name shut and lets the accounting date be edited, which are the checks
        ' below.
        Dim oUc As New UcRBBondTransaction
        oUc.set_Flag(False)
        ' The checks run inside the callback while the tab is open; the title is the one the tab
        ' is expected to carry.
        OpenTabCheckingLoad(oUc, "Bond Deal Entry", Sub()
                                        Dim mode As ComboBoxEdit = Find(Of ComboBoxEdit)(oUc, "CmbBndTranMode")
                                        ' Compares the combo's item texts in order, so both an
                                        ' extra mode and a reordering fail the test.
                                        Assert.Equal(New String() {MYLanguage.Str_Buy, MYLanguage.Str_Sell}, mode.Properties.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
                                        Assert.False(Find(Of TextEdit)(oUc, "TxtDealerName").Enabled)
                                        Assert.True(Find(Of DateEdit)(oUc, "dtpAccDate").Enabled)
                                        ' Saving with no stock chosen is refused.
                                        Press(oUc, "btnBondSave")
                                        ' Contains rather than Equal: only the stock-code refusal
                                        ' must be among whatever the save said.
                                        Assert.Contains(MYLanguage.Str_StockCodeRequired, Messages)
                                    End Sub)
    End Sub

    ' A purchase of 500,000 MGS2027 at 99.2 for FUND01 within its limit, booked as the trade screens book it (its ID the stamp).
    Private Shared Function BookedTrade(ByVal stamp As String) As String
        ' BondPurchaseTrn starts with no columns; the limit call below is made on it before any
        ' row is added, so the columns set afterwards come from that call.
        Dim allocation As New DataTable("BondPurchaseTrn")
        FendarenServiceRef.FendarenServices.RadarBondService.BndDTwithLimit(allocation, "MGS2027", "B", 2, New Date(2026, 12, 17), "A", True, False)
        Dim row As DataRow = allocation.NewRow()
        ' The figures agree with the price: 500,000 at 99.2 is a market value of 496,000, and with
        ' 3,369.86 accrued the proceeds are 496,000 + 3,369.86 = 499,369.86. UpFlag F and the
        ' stamp as the instruction ID go with it.
        row("qFundCode") = "FUND01" : row("AllocateUnit") = 500000.0 : row("MarketValue") = 496000.0 : row("AccruedInt") = 3369.86 : row("Proceed") = 499369.86 : row("UpFlag") = "F" : row("InstructionID") = stamp
        allocation.Rows.Add(row)
        ' Trade date 17 Dec 2026, settling 19 Dec 2026, at 99.2 with counterparty BRK01; of what
        ' the server returns, only the first entry's qBndTrnID is handed back.
        Return FendarenServiceRef.FendarenServices.RadarBondService.AddFoBndTransaction(allocation, "MGS2027", 1, "BP", "2", New Date(2026, 12, 17), New Date(2026, 12, 19), "MYR", 0.03D, 0.0365, "BRK01", 99.2, 99.2D, New Date(2026, 9, 30), New Date(2027, 3, 31), True, New Date(2027, 3, 31), "", "", New Date(2026, 12, 17), 99.0, 0, "", stamp, "Dealer", False, "")(0).qBndTrnID
    End Function

    ' Edit > Uploaded Trans, the trade picked and Edit: the screen shows its fund, price and room (the room the server
    ' answers for the fund and bond, which holds the trade's own proceeds, and those proceeds added back: the room
    ' before that trade); Update at the price (and at the units given).
    Private Shared Function EditAt(ByVal uc As Control, ByVal trnID As String, ByVal price As Decimal, Optional ByVal units As Decimal = 0) As String
        ' Index 2 is Edit, the third mode, which only the Bond page variant lists.
        Find(Of ComboBoxEdit)(uc, "CmbBndTranMode").SelectedIndex = 2
        ' The handler is set before Uploaded Trans is pressed, because the list form opens during
        ' that press and is worked from the handler.
        WhenShown(Of FormRBBndUploadedTrans)(Sub(f)
                                                 Dim view = ViewOf(f, "gcBndUploadedTrn")
                                                 ' Focuses the row whose shown qBndTrnID is the
                                                 ' wanted trade, selects it and presses Edit, which
                                                 ' loads that trade back into the screen.
                                                 view.FocusedRowHandle = ShownIn(view, "qBndTrnID").IndexOf(trnID)
                                                 view.SelectRow(view.FocusedRowHandle)
                                                 Press(f, "btnBndEditTrn")
                                             End Sub)
        Press(uc, "btnUploadedTrn")
        ' Read before anything is changed, as "fund/price/room". For the booked trade this is
        ' FUND01/99.2/1000000: MaxLimitAdj is the server's room plus the trade's own 499,369.86,
        ' so the full 1,000,000 limit shows again.
        Dim loaded As String = ViewOf(uc, "gcBondPurchase").GetRowCellDisplayText(0, "qFundCode") & "/" & Find(Of CalcEdit)(uc, "CalcPrice").Value & "/" & ViewOf(uc, "gcBondPurchase").GetRowCellValue(0, "MaxLimitAdj")
        Find(Of CalcEdit)(uc, "CalcPrice").Value = price
        ' Units of 0 (the default) leave the loaded face value and allocation as they are.
        If units > 0 Then
            Dim face As TextEdit = Find(Of TextEdit)(uc, "TxtTotalFaceValue")
            face.Text = units.ToString()
            ' Setting Text alone does not run the box's leave handling, so the protected
            ' OnLostFocus is called through reflection as if the user had tabbed away.
            GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(face, {EventArgs.Empty})
            ' The single allocation row is set to the same units so that the grid matches the new
            ' face value.
            ViewOf(uc, "gcBondPurchase").SetRowCellValue(0, "AllocateUnit", units)
        End If
        ' In Edit mode the save button updates the loaded trade instead of booking a new one.
        Press(uc, "btnBondSave")
        Return loaded
    End Function

    ''' <summary>
    ''' Edits at a price of 99; the bond screen tests use it both to reprice and to resize a trade.
    ''' </summary>
    Private Shared Function EditAt99(ByVal uc As Control, ByVal trnID As String, Optional ByVal units As Decimal = 0) As String
        Return EditAt(uc, trnID, 99D, units)
    End Function

    ' The sample sale BNDC03 (FUND01 sells 5,000,000 MGS2030 at 101.25) amended in Edit at 101.40: a sale uses no limit
    ' (the server answers 0, LimitFlag off, and the screen then takes its proceeds as its limit), so it is updated and
    ' stays uploaded (F) with no breach. Answers what Edit showed, the messages and the trade stored; the sample trade
    ' is put back as it was.
    Private Shared Function SaleAmendedAt10140(ByVal uc As Control) As String
        ' The sample sale's row and the breach count are taken first, so both the restore in
        ' Finally and the breach delta in the answer start from them.
        Dim store As DataTable = AppServer.Store.Table("FoBndPositionTrn")
        Dim before As Object() = store.Select("qBndTrnID = 'BNDC03'").Single().ItemArray
        Dim breaches As Integer = AppServer.Store.Table("_FoAAABreachAprTrn").Rows.Count
        Try
            Messages.Clear()
            Dim loaded As String = EditAt(uc, "BNDC03", 101.4D)
            Dim sale As DataRow = store.Select("qBndTrnID = 'BNDC03'").Single()
            ' Joined as loaded/messages/price/proceeds/uploaded/breach ID/new breaches. The tests
            ' expect FUND01/101.25/0/Updated Done/101.4/5168301.37/F/N/A/0: room 0 for a sale, a
            ' single message, N/A as the breach ID and no breach row added.
            Return String.Join("/", loaded, String.Join("|", Messages), CDec(sale("Price")), CDec(sale("Proceed")), sale("Uploaded"), sale("qOrderBreachID"), AppServer.Store.Table("_FoAAABreachAprTrn").Rows.Count - breaches)
        Finally
            Dim sale As DataRow = store.Select("qBndTrnID = 'BNDC03'").Single()
            ' Every column is put back from the snapshot. A column the store gained after the
            ' snapshot was taken has no saved value and is set to DBNull.
            For i As Integer = 0 To store.Columns.Count - 1
                sale(i) = If(i < before.Length, before(i), DBNull.Value)
            Next
        End Try
    End Function

    ' BOND > Bond Transaction: Edit loads a trade picked from its uploaded trades and Update amends that trade, within
    ' its limit kept uploaded (F); amended again to 1,600,000, over the room FUND01's 1,000,000 limit leaves it, it waits
    ' in Breach Approval with a breach. A second buy of 600,000 then finds the room that amended trade
    ' leaves (none: the limit less its proceeds) and, saved on OK to the breach warning, waits with a breach of its own.
    ' The sample sale BNDC03 amended in Edit at 101.40 stays uploaded with no breach.
    <Fact>
    Public Sub BondTransactionFromBondPageAlsoOffersEditAndResetKeepsIt()
        SignIn()
        Dim UC As New UcRBBondTransaction
        UC.set_Flag(True)
        ' Only the tick count's digits after the tenth are kept. They change from run to run, so
        ' each run's trades and remarks are its own.
        Dim stamp As String = "BT" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim trnID As String = BookedTrade(stamp), loaded As String = Nothing
        Dim room As Object = Nothing, editsSaid As String() = Nothing, secondSaved As String() = Nothing, saleAmended As String = Nothing
        ' A function, not a list, so it queries the store again each time: after the save for the
        ' checks, and in Finally for the cleanup.
        Dim second As Func(Of DataRow()) = Function() AppServer.Store.Table("FoBndPositionTrn").Select().Where(Function(r) Convert.ToString(r("Remarks")) = stamp & "B").ToArray()
        OpenTabCheckingLoad(UC, "Bond Transaction Screen", Sub()
                                               Dim mode As ComboBoxEdit = Find(Of ComboBoxEdit)(UC, "CmbBndTranMode")
                                               Assert.Equal(New String() {MYLanguage.Str_Buy, MYLanguage.Str_Sell, MYLanguage.Str_Edit}, mode.Properties.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
                                               ' With the flag on, the dealer name opens and the
                                               ' accounting date shuts, the reverse of the
                                               ' portfolio variant.
                                               Assert.True(Find(Of TextEdit)(UC, "TxtDealerName").Enabled)
                                               Assert.False(Find(Of DateEdit)(UC, "dtpAccDate").Enabled)
                                               ' Reset has to leave Edit among the three modes and
                                               ' go back to Buy.
                                               Press(UC, "btnReset")
                                               Assert.Equal(3, mode.Properties.Items.Count)
                                               Assert.Equal(0, mode.SelectedIndex)
                                               ' The first edit reprices the booked trade to 99
                                               ' within its room; what the screen loaded is kept
                                               ' for the checks after the tab closes.
                                               loaded = EditAt99(UC, trnID)
                                               Dim trade As DataRow = Assert.Single(AppServer.Store.Table("FoBndPositionTrn").Select("qBndTrnID = '" & trnID & "'"))
                                               ' 500,000 at 99 costs 495,000; with the same
                                               ' 3,369.86 accrued, the proceeds are stored as
                                               ' -(495,000 + 3,369.86) = -498,369.86. The trade
                                               ' stays uploaded (F) with no breach (N/A).
                                               Assert.Equal("500000/99/495000/-498369.86/F/N/A", String.Join("/", CDec(trade("FaceValue")), CDec(trade("Price")), CDec(trade("Cost")), CDec(trade("Proceed")), trade("Uploaded"), trade("qOrderBreachID")))
                                               ' The second edit takes the trade to 1,600,000
                                               ' units, more than FUND01's 1,000,000 limit; the
                                               ' checks after the tab show it stored as AB with a
                                               ' pending breach.
                                               EditAt99(UC, trnID, 1600000D)
                                               ' Both edits are expected to say only Updated Done,
                                               ' so the over-limit update shows no breach warning
                                               ' here.
                                               editsSaid = Messages.ToArray()
                                               ' Moving to Sell and back to Buy takes the screen
                                               ' out of Edit and starts a new buy entry.
                                               mode.SelectedIndex = 1
                                               mode.SelectedIndex = 0
                                               ' Enters a 600,000 MGS2027 deal at 99.2, remarked
                                               ' with the stamp plus B so it can be told apart from
                                               ' the booked trade.
                                               JobsBondDealAndParcelTests.EnterDeal(UC, "MGS2027", "600000", 99.2D, stamp & "B")
                                               Dim view = ViewOf(UC, "gcBondPurchase")
                                               view.FocusedRowHandle = 0
                                               view.SetRowCellValue(0, "qFundCode", "FUND01")
                                               view.SetRowCellValue(0, "AllocateUnit", 600000D)
                                               ' The room is read once fund and units are set. It
                                               ' is checked to be 1,000,000 plus the amended
                                               ' trade's stored proceeds, which are negative for a
                                               ' buy (as -498,369.86 above), so it falls below
                                               ' zero.
                                               room = view.GetRowCellValue(0, "MaxLimit")
                                               Messages.Clear()
                                               ' Queued for the breach warning the save raises; OK
                                               ' lets the over-limit deal be saved.
                                               Answers.Enqueue(DialogResult.OK)
                                               Press(UC, "btnBondSave")
                                               secondSaved = Messages.ToArray()
                                               ' Run last, while the screen is still open, because
                                               ' it edits through the same control.
                                               saleAmended = SaleAmendedAt10140(UC)
                                           End Sub)
        ' Read after the tab closes, outside Try, so that the Finally can clean up its breach
        ' through it.
        Dim amended As DataRow = Assert.Single(AppServer.Store.Table("FoBndPositionTrn").Select("qBndTrnID = '" & trnID & "'"))
        Try
            Assert.Equal("FUND01/99.2/1000000", loaded)
            Assert.Equal({"Updated Done", "Updated Done"}, editsSaid)
            Assert.Equal("1600000/AB", CDec(amended("FaceValue")) & "/" & amended("Uploaded"))
            ' The breach is found by the ID the amended trade carries, then checked for fund,
            ' stock, product BND and approval flag P.
            Dim breach As DataRow = AppServer.Store.Table("_FoAAABreachAprTrn").Select().Single(Function(r) Convert.ToString(r("qBreachID")) = Convert.ToString(amended("qOrderBreachID")))
            Assert.Equal("FUND01/MGS2027/BND/P", String.Join("/", breach("qFundCode"), breach("qStockCode"), breach("qProductType"), breach("ApprovalFlag")))
            ' Rounded to two places because the room is worked out in floating point, while the
            ' expected value is decimal.
            Assert.Equal(1000000D + CDec(amended("Proceed")), Math.Round(CDec(room), 2))
            ' On a save that breaches, the warning comes first and the upload count after it.
            Assert.Equal({MYLanguage.Str_TrnBreachContinue, "1 record(s) uploaded."}, secondSaved)
            Dim secondTrade As DataRow = Assert.Single(second())
            Assert.Equal("600000/AB", CDec(secondTrade("FaceValue")) & "/" & secondTrade("Uploaded"))
            Assert.Equal("P", Convert.ToString(AppServer.Store.Table("_FoAAABreachAprTrn").Select().Single(Function(r) Convert.ToString(r("qBreachID")) = Convert.ToString(secondTrade("qOrderBreachID")))("ApprovalFlag")))
            Assert.Equal("FUND01/101.25/0/Updated Done/101.4/5168301.37/F/N/A/0", saleAmended)
        Finally
            ' Breach rows are deleted through the trades' breach IDs first; the trades themselves
            ' go after, by ID and by remark.
            For Each trade As DataRow In {amended}.Concat(second())
                AppServer.Store.Delete("_FoAAABreachAprTrn", "qBreachID", trade("qOrderBreachID"))
                AppServer.Store.Delete("_FoAAABreachDetailTrn", "qBreachID", trade("qOrderBreachID"))
            Next
            AppServer.Store.Delete("FoBndPositionTrn", "qBndTrnID", trnID)
            AppServer.Store.Delete("FoBndPositionTrn", "Remarks", stamp & "B")
        End Try
    End Sub

    <Fact>
    Public Sub BondWholeSaleDealEntryFromPortfolioOffersBuyAndSellAndAsksForTheStock()
        SignIn()
        Dim oUc As New UcRBBondTransactionRetailnWS
        ' Same portfolio variant as the bond deal entry, set through the Flag property here, and
        ' checked for the same two modes, open accounting date and stock-code refusal.
        oUc.Flag = False
        OpenTabCheckingLoad(oUc, "Bond WholeSale Deal Entry", Sub()
                                                  Dim mode As ComboBoxEdit = Find(Of ComboBoxEdit)(oUc, "CmbBndTranMode")
                                                  Assert.Equal(New String() {MYLanguage.Str_Buy, MYLanguage.Str_Sell}, mode.Properties.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
                                                  Assert.True(Find(Of DateEdit)(oUc, "dtpAccDate").Enabled)
                                                  Press(oUc, "btnBondSave")
                                                  Assert.Contains(MYLanguage.Str_StockCodeRequired, Messages)
                                              End Sub)
    End Sub

    ' BOND > Bond WholeSale Transaction: a buy of MGS2030 takes its price while the grid's row has no fund
    ' yet (the row's rate reads as a number), refuses FUND03, whose agent AGT02 does not hold bonds,
    ' and takes a fund of the user's list into its grid (the fund's agent, AGT01, checked for bonds)
    ' with the fund's limit, and says nothing. FUND01's 6,000,000 at 99.5 (mark-up price 99.3), over that
    ' limit, is saved on OK to the breach warning with no duplicate found, stored with its mark-up yield and a breach
    ' waiting in Breach Approval; the same deal entered again is found a duplicate, and not saved on No. Edit loads a trade
    ' picked from its uploaded trades and Update amends that trade (not stored again beside it).
    <Fact>
    Public Sub BondWholeSaleTransactionFromBondPageAlsoOffersEdit()
        SignIn()
        Dim UC As New UcRBBondTransactionRetailnWS
        ' The Bond page variant: Edit is offered and the accounting date is shut.
        UC.Flag = True
        Dim fundShown As String = Nothing, limit As Object = Nothing, messagesSeen As String() = Nothing
        Dim vetoed As String() = Nothing, vetoedFundLeft As String = Nothing
        ' heldThen is FUND01's holding in MGS2030 before the deal, and the room shown is checked
        ' against it.
        Dim saved As String() = Nothing, again As String() = Nothing, markUpYield As Decimal, heldThen As Double
        Dim stamp As String = "WS" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim trades As Func(Of DataRow()) = Function() AppServer.Store.Table("FoBndPositionTrn").Select().Where(Function(r) Convert.ToString(r("Remarks")) = stamp).ToArray()
        ' The edited trade is booked under its own stamp, apart from the one trades() matches on
        ' Remarks, so only the wholesale deal entered below is among trades().
        Dim trnID As String = BookedTrade(stamp & "E"), loaded As String = Nothing, edited As String() = Nothing, saleAmended As String = Nothing
        OpenTabCheckingLoad(UC, "Bond Transaction WholeSale Screen", Sub()
                                                         Dim mode As ComboBoxEdit = Find(Of ComboBoxEdit)(UC, "CmbBndTranMode")
                                                         Assert.Equal(New String() {MYLanguage.Str_Buy, MYLanguage.Str_Sell, MYLanguage.Str_Edit}, mode.Properties.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
                                                         Assert.False(Find(Of DateEdit)(UC, "dtpAccDate").Enabled)
                                                         ' Sell then Buy puts the screen into a fresh buy
                                                         ' before anything is entered.
                                                         mode.SelectedIndex = 1
                                                         mode.SelectedIndex = 0
                                                         ' Runs a control's protected OnLostFocus, the
                                                         ' screen's leave handling, which setting a value
                                                         ' does not trigger.
                                                         Dim leave As Action(Of Control) = Sub(c) GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
                                                         Dim stock As LookUpEdit = Find(Of LookUpEdit)(UC, "cmbBndStock")
                                                         stock.EditValue = "MGS2030"
                                                         ' Leaving the stock box lets the screen take up
                                                         ' MGS2030 before the price is set while the grid row
                                                         ' has no fund yet.
                                                         leave(stock)
                                                         Messages.Clear()
                                                         Find(Of CalcEdit)(UC, "CalcPrice").Value = 99.5D
                                                         Dim view = ViewOf(UC, "gcBondPurchase")
                                                         view.FocusedRowHandle = 0
                                                         ' FUND03's agent does not hold bonds: the message is
                                                         ' kept and the cell is checked to be left empty.
                                                         view.SetRowCellValue(0, "qFundCode", "FUND03")
                                                         vetoed = Messages.ToArray()
                                                         vetoedFundLeft = CStr(view.GetRowCellValue(0, "qFundCode"))
                                                         Messages.Clear()
                                                         view.SetRowCellValue(0, "qFundCode", "FUND01")
                                                         fundShown = view.GetRowCellDisplayText(0, "qFundCode")
                                                         ' Room for FUND01 in MGS2030. It is checked to be
                                                         ' 5,000,000 less heldThen, and negative, as the
                                                         ' holding is over the limit.
                                                         limit = view.GetRowCellValue(0, "MaxLimit")
                                                         heldThen = AppServer.LimitStore.BondHeld("FUND01", "MGS2030")
                                                         messagesSeen = Messages.ToArray()
                                                         ' Enters the same full deal from scratch and answers
                                                         ' the first prompt of the save with the given reply.
                                                         ' Called twice, the second entry is the duplicate of
                                                         ' the first.
                                                         Dim deal = Sub(answer As DialogResult)
                                                                        mode.SelectedIndex = 1
                                                                        mode.SelectedIndex = 0
                                                                        stock.EditValue = "MGS2030"
                                                                        leave(stock)
                                                                        Dim face As TextEdit = Find(Of TextEdit)(UC, "TxtTotalFaceValue")
                                                                        face.Text = "6000000"
                                                                        leave(face)
                                                                        Dim markUp As CalcEdit = Find(Of CalcEdit)(UC, "calcPriceCalc")
                                                                        markUp.Value = 99.3D
                                                                        ' The mark-up price is left before the yield is
                                                                        ' read, so the yield kept is the one the screen
                                                                        ' worked out for 99.3; it has to come back as the
                                                                        ' stored WSYield.
                                                                        leave(markUp)
                                                                        markUpYield = Find(Of CalcEdit)(UC, "calcMarginYield").Value
                                                                        ' The deal price 99.5 is set after the mark-up, and
                                                                        ' the trade is checked to store both (Price 99.5,
                                                                        ' WSPrice 99.3).
                                                                        Find(Of CalcEdit)(UC, "CalcPrice").Value = 99.5D
                                                                        Find(Of LookUpEdit)(UC, "cmbCounterParty").EditValue = "BRK01"
                                                                        Find(Of MemoEdit)(UC, "MmEditRemark").Text = stamp
                                                                        Dim rows = ViewOf(UC, "gcBondPurchase")
                                                                        rows.FocusedRowHandle = 0
                                                                        rows.SetRowCellValue(0, "qFundCode", "FUND01")
                                                                        rows.SetRowCellValue(0, "AllocateUnit", 6000000D)
                                                                        Messages.Clear()
                                                                        Answers.Enqueue(answer)
                                                                        Press(UC, "btnBondSave")
                                                                    End Sub
                                                         ' OK: over the limit, no duplicate found yet, saved
                                                         ' with the breach warning and the upload count.
                                                         deal(DialogResult.OK)
                                                         saved = Messages.ToArray()
                                                         ' No: the same deal is now a duplicate, and refusing
                                                         ' leaves only the duplicate message and still one
                                                         ' stored trade.
                                                         deal(DialogResult.No)
                                                         again = Messages.ToArray()
                                                         Messages.Clear()
                                                         loaded = EditAt99(UC, trnID)
                                                         edited = Messages.ToArray()
                                                         saleAmended = SaleAmendedAt10140(UC)
                                                     End Sub)
        ' The checks run inside Try so that the rows the test added are deleted whether or not a
        ' check fails.
        Try
            ' (the screen's totals over the refused row's empty cells then end in its own error handling)
            Assert.Equal("The Agent: AGT02 is not allowed to buy bond", vetoed.First())
            Assert.Equal("", vetoedFundLeft)
            Assert.Empty(messagesSeen)
            Assert.Equal("FUND01", fundShown)
            ' FUND01's limit for MGS2030 is 5,000,000; the sample trades it has booked in MGS2030 hold more than that.
            Assert.Equal(Math.Round(5000000D - CDec(heldThen), 2), Math.Round(CDec(limit), 2))
            ' The sample holding is larger than the limit, so any deal in MGS2030 for FUND01
            ' breaches.
            Assert.True(CDec(limit) < 0)
            Assert.Equal({MYLanguage.Str_TrnBreachContinue, "1 record(s) uploaded."}, saved)
            Assert.StartsWith("Duplicate Trade Detected", Assert.Single(again))
            ' Single: the declined duplicate was not stored beside the first deal.
            Dim trade As DataRow = Assert.Single(trades())
            Assert.Equal("FUND01/MGS2030/6000000/99.5/99.3/BRK01/AB", String.Join("/", trade("qFundCode"), trade("qStockCode"), CDec(trade("FaceValue")), CDec(trade("Price")), CDec(trade("WSPrice")), trade("qCPCode"), trade("Uploaded")))
            Assert.True(markUpYield > 0)
            Assert.Equal(markUpYield, CDec(trade("WSYield")))
            Dim breach As DataRow = AppServer.Store.Table("_FoAAABreachAprTrn").Select().Single(Function(r) Convert.ToString(r("qBreachID")) = Convert.ToString(trade("qOrderBreachID")))
            Assert.Equal("BND/P", breach("qProductType") & "/" & breach("ApprovalFlag"))
            ' Edit loads the booked trade as in the bond screen, with the fund's full 1,000,000
            ' room.
            Assert.Equal("FUND01/99.2/1000000", loaded)
            Assert.Equal({"Updated Done"}, edited)
            Assert.Equal("FUND01/101.25/0/Updated Done/101.4/5168301.37/F/N/A/0", saleAmended)
            Dim amended As DataRow = Assert.Single(AppServer.Store.Table("FoBndPositionTrn").Select("qBndTrnID = '" & trnID & "'"))
            ' Within the room at 99, so the amended trade stays uploaded (F), and it is updated in
            ' place instead of stored again.
            Assert.Equal("500000/99/495000/F", String.Join("/", CDec(amended("FaceValue")), CDec(amended("Price")), CDec(amended("Cost")), amended("Uploaded")))
        Finally
            AppServer.Store.Delete("FoBndPositionTrn", "qBndTrnID", trnID)
            For Each trade As DataRow In trades()
                AppServer.Store.Delete("_FoAAABreachAprTrn", "qBreachID", trade("qOrderBreachID"))
                AppServer.Store.Delete("_FoAAABreachDetailTrn", "qBreachID", trade("qOrderBreachID"))
            Next
            ' The wholesale deal is deleted by its remark once its breach rows are gone.
            AppServer.Store.Delete("FoBndPositionTrn", "Remarks", stamp)
        End Try
    End Sub

    ' ---- Front office batch upload ----

    ' The upload folder (company setting FOBatchUpload) holds the sample sheet of EQTUPLOAD for
    ' 1 Dec 2026: on today's value date every source is listed with no file and the upload refused;
    ' on the sheet's day its trades are counted, and the source ticked uploads them as equity orders
    ' waiting to be sent to the matching platform.
    <Fact>
    Public Sub FoBatchUploadListsTheSourcesAndUploadsTheSheetOfTheValueDate()
        SignIn()
        Dim oUC As New UcRPFOBatchUpload
        ' The IDs present before the upload, so that only rows this test uploads are checked and
        ' deleted.
        Dim before As String() = AppServer.Store.Table("FoEqtPositionTrn").Select().Select(Function(r) Convert.ToString(r("qStkTrnID"))).ToArray()
        Dim listed As List(Of String) = Nothing, totals As List(Of String) = Nothing, done As String = Nothing
        OpenTabCheckingLoad(oUC, "FO Batch Upload", Sub()
                                        ' On the default value date neither source has a file for
                                        ' that day, so both rows read File Not Found.
                                        Press(oUC, "BtnRefresh")
                                        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of DevExpress.XtraGrid.GridControl)(oUC, "GridControl1").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                        Dim sources As List(Of String) = Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, "qSourceID"))).ToList()
                                        Dim files As List(Of String) = Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, "FileName"))).ToList()
                                        Assert.Equal({"EQTUPLOAD", "BRKFILE"}, sources)
                                        Assert.Equal({"File Not Found", "File Not Found"}, files)
                                        ' The highlighted source has no file: the upload is refused.
                                        view.FocusedRowHandle = 1
                                        Messages.Clear()
                                        ' With the BRKFILE row focused, the upload names that
                                        ' source and does nothing else.
                                        Press(oUC, "BtnUpload")
                                        Assert.Equal({"File Not Found For BRKFILE!"}, Messages.ToArray())
                                        ' Value date 1 Dec 2026, the day of the sample sheet;
                                        ' Refresh looks the files up again for that date.
                                        Find(Of DateEdit)(oUC, "dtValueDate").DateTime = New Date(2026, 12, 1)
                                        Press(oUC, "BtnRefresh")
                                        listed = Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, "FileName"))).ToList()
                                        totals = Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, "Total"))).ToList()
                                        view.FocusedRowHandle = 0
                                        ' Ticking Select on the EQTUPLOAD row marks it for the
                                        ' upload; its Total and TotalDone are both checked to be
                                        ' 2.
                                        view.SetRowCellValue(0, "Select", True)
                                        Messages.Clear()
                                        Press(oUC, "BtnUpload")
                                        done = Convert.ToString(view.GetRowCellValue(0, "TotalDone"))
                                    End Sub)
        ' New rows are those whose qStkTrnID was not in the snapshot.
        Dim uploaded As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select().Where(Function(r) Not before.Contains(Convert.ToString(r("qStkTrnID")))).ToArray()
        Try
            Assert.Equal({"FO_EQTUPLOAD_20261201.XLSX", "File Not Found"}, listed)
            Assert.Equal({"2", "0"}, totals)
            Assert.Equal({"Equity Upload Succesful"}, Messages.ToArray())
            Assert.Equal("2", done)
            ' Sorted, since the order of the uploaded rows is not fixed; each is matched on fund,
            ' stock, transaction code, quantity, counterparty and OmgeoFlag.
            Assert.Equal({"FUND01/1155/SP/5000/BRK02/MF", "FUND02/5347/SS/2000/BRK02/MF"},
                         uploaded.Select(Function(r) String.Join("/", r("qFundCode"), r("qStockCode"), r("qTrnCode"), CDec(r("OrderQty")).ToString("0"), r("qCPCode"), r("OmgeoFlag"))).OrderBy(Function(x) x).ToArray())
            ' Settlement on 3 Dec 2026, two days after the 1 Dec value date; only the first row is
            ' checked.
            Assert.Equal(New Date(2026, 12, 3), CDate(uploaded(0)("SettleDate")).Date)
        Finally
            For Each row As DataRow In uploaded
                AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", row("qStkTrnID"))
            Next
        End Try
    End Sub

    ' ---- Bond edit / reversal wizard ----

    ' Reversing settlements only, by fund: the wizard lists FUND02's bond transaction of the trade date asked (not
    ' FUND01's, nor FUND02's of the next day, nor its equity one) with the settlement of that transaction under it.
    <Fact>
    Public Sub BondEditReversalWizardWorksOnBondsAndNeedsTheCriteriaFilled()
        SignIn()
        ' The stamp keeps these rows apart from the sample data and lets Finally delete exactly
        ' them.
        Dim stamp As String = "61B" & DateTime.Now.Ticks.ToString().Substring(10)
        Dim tradeDate As New Date(2026, 2, 3)
        ' Four trades, and only T1 meets all the criteria: T2 is another fund, T3 the next day and
        ' T4 an equity.
        For Each trade As Object() In {New Object() {"T1", "FUND02", "BND", tradeDate}, New Object() {"T2", "FUND01", "BND", tradeDate}, New Object() {"T3", "FUND02", "BND", tradeDate.AddDays(1)}, New Object() {"T4", "FUND02", "EQT", tradeDate}}
            ' Each position row is linked to its settlement row through a shared qSettleID, which
            ' the wizard is checked to show as the child row.
            AppServer.Store.Insert("BoAAAPositionTrn", "qEventTrxID", trade(0) & stamp, "qFundCode", trade(1), "qProductType", trade(2), "qStockCode", "MGS2030", "qTrnCode", "BP", "TradeDate", trade(3), "AccDate", trade(3), "qSettleID", "S" & trade(0) & stamp)
            AppServer.Store.Insert("BoAAASettlementTrn", "qSettleID", "S" & trade(0) & stamp, "qFundCode", trade(1), "AccDate", trade(3), "qCurrencyCode", "MYR")
        Next
        Dim oForm As New FormEditReversalWizard
        ' Init is called before the dialog is opened, as the application does.
        oForm.Init()
        Dim trail As New List(Of String)
        Dim listed As DataTable = Nothing
        Try
            OpenDialog(oForm, Sub()
                                  Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(oForm, "WizardEditReversalTran")
                                  ' The first Next leaves the opening page; the criteria page must
                                  ' default the product to BND.
                                  WizardButton(wizard, wizard.NextText).PerformClick()
                                  trail.Add(wizard.SelectedPage.Name)
                                  Assert.Equal("BND", Find(Of ComboBoxEdit)(oForm, "CmbProduct").EditValue)
                                  ' No action or search option chosen: the criteria page keeps the wizard.
                                  WizardButton(wizard, wizard.NextText).PerformClick()
                                  trail.Add(wizard.SelectedPage.Name)
                                  ' Action 1, settlements only, fund FUND02 and the trade date:
                                  ' the criteria that let Next reach the selection page.
                                  Find(Of ComboBoxEdit)(oForm, "CmbStep2Action").SelectedIndex = 1
                                  Find(Of CheckEdit)(oForm, "chkSettOnly").Checked = True
                                  Find(Of FendarenControls.FendarenLookUpEdit)(oForm, "CmbStep3Fund").SetMyValue("FUND02")
                                  Find(Of DateEdit)(oForm, "dtpTradeDate").DateTime = tradeDate
                                  WizardButton(wizard, wizard.NextText).PerformClick()
                                  trail.Add(wizard.SelectedPage.Name)
                                  ' Taken inside the dialog, while the grid still has its source,
                                  ' then checked after the rows are deleted.
                                  listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(oForm, "gcTransaction").DataSource, DataTable)
                              End Sub)
        Finally
            For Each trade As String In {"T1", "T2", "T3", "T4"}
                AppServer.Store.Delete("BoAAAPositionTrn", "qEventTrxID", trade & stamp)
                AppServer.Store.Delete("BoAAASettlementTrn", "qSettleID", "S" & trade & stamp)
            Next
        End Try
        ' The criteria page shows twice, once on arriving and once when held back with nothing
        ' chosen, then the selection page follows.
        Assert.Equal({"PgTrnCriteria", "PgTrnCriteria", "PgTrnSelection"}, trail)
        Assert.Equal({"T1" & stamp}, listed.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qEventTrxID"))).ToArray())
        ' The child rows through the Settlement relation hold only T1's settlement.
        Assert.Equal({"ST1" & stamp}, listed.Rows(0).GetChildRows("Settlement").Select(Function(r) CStr(r("qSettleID"))).ToArray())
    End Sub

    ' ---- Stock security wizard ----

    <Fact>
    Public Sub StockSecurityWizardDuplicatesAnEquityUnderANewCode()
        SignIn()
        Dim frm As New FormStockWizard
        ' The time to the millisecond keeps the new code unique from run to run.
        Dim newCode As String = "DUP" & DateTime.Now.ToString("HHmmssfff")
        Dim trail As New List(Of String)
        OpenDialog(frm, Sub()
                            Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(frm, "Wizard")
                            ' The nine product types stand one under another, as the tall group lays them out; the one clicked is taken.
                            Dim types As RadioButton() = AllControls(Find(Of RadioGroup)(frm, "RadioGrpStep1")).OfType(Of RadioButton)().ToArray()
                            ' Each button is paired with the one before it: the same Left and a
                            ' greater Top, so they form one column.
                            Assert.True(types.Skip(1).Select(Function(t, i) t.Left = types(i).Left AndAlso t.Top > types(i).Top).All(Function(x) x))
                            ' Type 4 is the one these tests use to duplicate the equity H19FEQ1.
                            types(4).PerformClick()
                            ' The command buttons have room for their captions (Mono draws no text in a button lower than its font's height and 9 px).
                            Dim nextButton As Button = WizardButton(wizard, wizard.NextText)
                            Assert.True(nextButton.Height >= nextButton.Font.Height + 9, "Next is " & nextButton.Height & " px high")
                            ' Mode 2 duplicates the stock chosen below.
                            Find(Of RadioGroup)(frm, "RadioGrpMode").SelectedIndex = 2
                            Find(Of FendarenControls.FendarenLookUpEdit)(frm, "CmbStockCode").SetMyValue("H19FEQ1")
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            trail.Add(wizard.SelectedPage.Name)
                            ' The duplicate page shows the original stock's name.
                            Assert.Equal("Ladang Permai Berhad", Find(Of TextEdit)(frm, "TxtDupOriName").Text)
                            ' No new code, name or description: the page's rules keep it.
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            trail.Add(wizard.SelectedPage.Name)
                            Find(Of TextEdit)(frm, "TxtDupNewCode").Text = newCode
                            Find(Of TextEdit)(frm, "TxtDupNewName").Text = "Sample Plantation Rights"
                            Find(Of TextEdit)(frm, "TxtDupNewDesc").Text = "Rights of the sample plantation"
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            trail.Add(wizard.SelectedPage.Name)
                            WizardButton(wizard, wizard.FinishText).PerformClick()
                        End Sub)
        ' The duplicate page holds once while the fields are empty, then the wizard moves on to
        ' completion.
        Assert.Equal({"PageDuplicate", "PageDuplicate", "CompletionWizardPage1"}, trail)
        Assert.Contains(MYLanguage.Str_EqtSuccessfulSaved, Messages)
        ' Single: exactly one security row is saved under the new code.
        Dim saved As DataRow = AppServer.Store.Table("aaAAASecuritySdf").Select().Single(Function(r) Convert.ToString(r("qStockCode")) = newCode)
        Assert.Equal("Sample Plantation Rights", saved("StockName"))
        Assert.Equal("Rights of the sample plantation", saved("Description"))
        Assert.Equal("MYR", saved("StockCurrency"))
        ' The equity detail row is linked to the new code, with board MAIN and a lot rounding of
        ' 100.
        Dim equity As DataRow = AppServer.Store.Table("aaEqtSecurityPdf").Select().Single(Function(r) Convert.ToString(r("qEqtLink")) = newCode)
        Assert.Equal("MAIN", equity("Board"))
        Assert.Equal(100D, CDec(equity("LotRoundingOverwrite")))
    End Sub

    <Fact>
    Public Sub PropertySdfWizardRefusesToDuplicateAForexOrEditWithNoStockChosen()
        SignIn()
        Dim frmSdfPropery As FormStockWizard
        frmSdfPropery = New FormStockWizard
        Dim trail As New List(Of String)
        OpenDialog(frmSdfPropery, Sub()
                                      Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(frmSdfPropery, "Wizard")
                                      ' Duplicating is offered for bond, cash, derivative, equity and unit trust only.
                                      Find(Of RadioGroup)(frmSdfPropery, "RadioGrpStep1").SelectedIndex = 5
                                      ' Type 5 with mode 2 asks for a duplicate of a type that is
                                      ' not offered; the wizard stays on SecurityType.
                                      Find(Of RadioGroup)(frmSdfPropery, "RadioGrpMode").SelectedIndex = 2
                                      WizardButton(wizard, wizard.NextText).PerformClick()
                                      trail.Add(wizard.SelectedPage.Name)
                                      ' Editing needs a stock chosen first.
                                      Find(Of RadioGroup)(frmSdfPropery, "RadioGrpStep1").SelectedIndex = 4
                                      ' Mode 1 edits; with no stock chosen the wizard again stays
                                      ' on SecurityType.
                                      Find(Of RadioGroup)(frmSdfPropery, "RadioGrpMode").SelectedIndex = 1
                                      WizardButton(wizard, wizard.NextText).PerformClick()
                                      trail.Add(wizard.SelectedPage.Name)
                                  End Sub)
        Assert.Equal({"SecurityType", "SecurityType"}, trail)
        ' Only one message in all: the duplicate refusal. The edit with no stock is kept back
        ' without a message of its own.
        Assert.Equal({MYLanguage.Str_DuplicateFunctionOnlyEQTBndCshDev}, Messages.ToArray())
    End Sub

    ' A new code typed with a space after it: the equity row is linked under the code the security is
    ' saved with.
    <Fact>
    Public Sub StockSecurityWizardLinksADuplicatedEquityUnderTheTrimmedNewCode()
        SignIn()
        Dim frm As New FormStockWizard
        Dim newCode As String = "DUQ" & DateTime.Now.ToString("HHmmssfff")
        OpenDialog(frm, Sub()
                            Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(frm, "Wizard")
                            Find(Of RadioGroup)(frm, "RadioGrpStep1").SelectedIndex = 4
                            Find(Of RadioGroup)(frm, "RadioGrpMode").SelectedIndex = 2
                            Find(Of FendarenControls.FendarenLookUpEdit)(frm, "CmbStockCode").SetMyValue("H19FEQ1")
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            ' A trailing space is typed after the code.
                            Find(Of TextEdit)(frm, "TxtDupNewCode").Text = newCode & " "
                            Find(Of TextEdit)(frm, "TxtDupNewName").Text = "Sample Plantation Rights"
                            Find(Of TextEdit)(frm, "TxtDupNewDesc").Text = "Rights of the sample plantation"
                            WizardButton(wizard, wizard.NextText).PerformClick()
                            WizardButton(wizard, wizard.FinishText).PerformClick()
                        End Sub)
        Assert.Contains(MYLanguage.Str_EqtSuccessfulSaved, Messages)
        ' Matched on the code without the space, so this passes only if the security is saved
        ' under the trimmed code.
        Dim saved As DataRow = AppServer.Store.Table("aaAAASecuritySdf").Select().Single(Function(r) Convert.ToString(r("qStockCode")) = newCode)
        ' The security's own qEqtLink holds the same trimmed code.
        Assert.Equal(newCode, Convert.ToString(saved("qEqtLink")))
        ' Exactly one equity row is linked under that code, not one under the untrimmed code as
        ' well.
        Assert.Single(AppServer.Store.Table("aaEqtSecurityPdf").Select().Where(Function(r) Convert.ToString(r("qEqtLink")) = newCode))
    End Sub

    ' A bond's coupon of 5.25 percent typed key by key is taken whole and held as its fraction once the
    ' box is left.
    <Fact>
    Public Sub StockSecurityWizardTakesABondCouponTypedKeyByKey()
        SignIn()
        Dim frm As New FormStockWizard
        Dim coupon As Object = Nothing
        OpenDialog(frm, Sub()
                            Dim box As TextEdit = Find(Of TextEdit)(frm, "txtBndCoupon")
                            ' The editor's inner TextBox is typed into one character at a time,
                            ' the way keys arrive, instead of the value being set whole.
                            Dim inner As TextBox = box.Controls.OfType(Of TextBox)().First()
                            inner.Clear()
                            For Each key As Char In "5.25"
                                inner.AppendText(key)
                            Next
                            ' DoValidate commits the typed text the way leaving the box does.
                            box.DoValidate()
                            coupon = box.EditValue
                        End Sub)
        ' 5.25 percent is held as 5.25 / 100 = 0.0525.
        Assert.Equal(0.0525D, Convert.ToDecimal(coupon))
    End Sub
End Class
