' Drives four screens end to end: each test opens one with OpenTab, and the body passed to it
' fills fields, presses buttons and reads grid columns into locals. The assertions run after
' OpenTab returns, on what the grids listed and on rows left in AppServer.Store. Each test signs
' in first and seeds the store with rows keyed by UniqueCode, so reruns and other tests do not
' reuse them. Dialog answers are queued in Answers just before the press that raises the question.
' Handlers given to WhenShown are registered before the press that opens their dialog, so the
' dialog is driven while it is shown.
Imports DevExpress.XtraGrid
Imports ObreRo

' Jobs whose last step is a server operation that did nothing before, each driven
' through its screen as the ribbon handler creates it and checked in what the screen lists again.
Public Class ServerOperationsATests

    ''' <summary>
    ''' Appends the first six hex digits of a fresh GUID, upper-cased, to the prefix:
    ''' UniqueCode("PLC") gives a nine-character code, PLC followed by six characters from 0-9 and
    ''' A-F.
    ''' </summary>
    Private Shared Function UniqueCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
    End Function

    ' CASH > Non-Omnibus Placement Editing: the placement selected and deleted (confirmed) is cancelled:
    ' the list loaded again no longer shows it, and the other placement of the date stays.
    <Fact>
    Public Sub CancelledPlacementIsGoneFromTheListLoadedAgain()
        SignIn()
        ' Both placements share fund, counterparty, amounts and maturity, so one listing by
        ' maturity date shows them together and only the ticked selection decides which one goes.
        Dim cancelled As String = UniqueCode("PLC"), kept As String = UniqueCode("PLC")
        Dim maturity As New Date(2027, 6, 9)
        For Each id As String In {cancelled, kept}
            ' Only the ID differs between the two rows; the stock code is built as
            ' type*currency*counterparty (FDP*MYR*CPP5), matching the row's own type, currency and
            ' counterparty fields.
            AppServer.Store.Insert("FoCshPositionTrn", "qCshTrnID", id, "qFundCode", "FUND04", "qCPCode", "CPP5", "qCshType", "FDP", "SettCurrency", "MYR", "qStockCode", "FDP*MYR*CPP5",
                                   "FaceValue", 10000D, "Cost", 10000D, "MaturityPrinciple", 10000D, "InterestRM", 0D, "Rate", 0.04D, "Tenor", 30, "TradeDate", maturity.AddDays(-30), "MaturityDate", maturity,
                                   "FoCshAccruedValuation", 0, "SourceBankAccNo", "BANKAC01", "RolloverFlag", 0)
        Next
        Dim UC As New UcRCFoCashPlacementEdit
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        OpenTab(UC, "Non-Omnibus Placement Editing",
                Sub()
                    ' The date is set before btnLoadAll so the listing covers the maturity date
                    ' both seeded placements share.
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtMaturityDate").DateTime = maturity
                    Press(UC, "btnLoadAll")
                    Dim grid As GridControl = Find(Of GridControl)(UC, "GridControl1")
                    before = ListedIn(grid, "qCshTrnID")
                    Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    ' The row handle is taken as the index of the ID in the list just read, so it
                    ' relies on ListedIn returning values in row-handle order; ticking Selection
                    ' marks the row that btnDelete acts on.
                    view.SetRowCellValue(before.IndexOf(cancelled), "Selection", True)
                    ' Queued before the press so the confirmation raised inside btnDelete's
                    ' handler is answered Yes.
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnDelete")
                    ' Read from the same grid after the delete, which is what the screen lists
                    ' again.
                    after = ListedIn(grid, "qCshTrnID")
                End Sub)
        ' Checking both IDs before and after tells a real cancellation apart from a grid that
        ' simply emptied or never loaded.
        Assert.Contains(cancelled, before)
        Assert.Contains(kept, before)
        Assert.DoesNotContain(cancelled, after)
        Assert.Contains(kept, after)
    End Sub

    ' SBL > Billing Transaction, Generate: the agent's pending billing is not listed for a later month,
    ' whose Generate leaves it pending; generated on its own month's accounting date it is no longer
    ' pending, and the enquiry then lists it as billed.
    <Fact>
    Public Sub GeneratedSblBillingIsListedAsBilled()
        SignIn()
        ' The agent code is both the counterparty of the seeded billing and the agency picked on
        ' screen, and the master ID listed is this code with M appended.
        Dim agent As String = UniqueCode("AG")
        ' The billing's accounting and month-end dates are both 30 November 2026; the screen lists
        ' it by qMasterID.
        AppServer.Store.Insert("SBLBillingAmountTrn", "qEventTrxID", agent & "P", "qMasterID", agent & "M", "qFundCode", "FUND01", "qStockCode", "1155", "qCPCode", agent,
                               "AccDate", New Date(2026, 11, 30), "MonthEndDate", New Date(2026, 11, 30), "BillingAmt", 450.75D, "SCNetProceed", 450.75D, "TranExpenses", 0D,
                               "SettCurrency", "MYR", "CurrExchgRate", 1D, "CshRollOverFlag", "0")
        Dim _uc As New UcRSBLBillingEvents
        Dim pending As List(Of String) = Nothing, pendingAfter As List(Of String) = Nothing
        Dim billed As List(Of String) = Nothing, status As List(Of String) = Nothing, december As List(Of String) = Nothing
        OpenTab(_uc, "Billing Transaction Event",
                Sub()
                    Dim grid As GridControl = Find(Of GridControl)(_uc, "gcBillingTran")
                    Dim agency As DevExpress.XtraEditors.LookUpEdit = Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "cmbAgency")
                    ' Mode index 1 is the search the checks read as the pending list; it is chosen
                    ' again before every pending search.
                    Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbMode").SelectedIndex = 1
                    ' 31 December falls in a later month than the billing, so this search must
                    ' list nothing and the Generate after it must leave the row pending.
                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpAccDate").DateTime = New Date(2026, 12, 31)
                    agency.EditValue = agent
                    Press(_uc, "BtnSearch")
                    december = ListedIn(grid, "qMasterID")
                    ' OK answers the question raised by Save; the same answer is queued before
                    ' each Save.
                    Answers.Enqueue(DialogResult.OK)
                    Press(_uc, "btnSave")
                    Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbMode").SelectedIndex = 1
                    ' Back to the billing's own date, 30 November, where the row is listed as
                    ' pending and Save generates it.
                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpAccDate").DateTime = New Date(2026, 11, 30)
                    agency.EditValue = agent
                    Press(_uc, "BtnSearch")
                    pending = ListedIn(grid, "qMasterID")
                    Answers.Enqueue(DialogResult.OK)
                    Press(_uc, "btnSave")
                    ' the screen goes back to the enquiry
                    agency.EditValue = agent
                    Press(_uc, "BtnSearch")
                    billed = ListedIn(grid, "qMasterID")
                    status = ListedIn(grid, "Status")
                    ' Mode 1 again checks that the generated billing is no longer listed as
                    ' pending.
                    Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbMode").SelectedIndex = 1
                    agency.EditValue = agent
                    Press(_uc, "BtnSearch")
                    pendingAfter = ListedIn(grid, "qMasterID")
                End Sub)
        ' An empty December list, one pending row, then none pending and one row with Status
        ' Billed trace the billing from pending to billed on its own month only.
        Assert.Empty(december)
        Assert.Equal({agent & "M"}, pending.ToArray())
        Assert.Empty(pendingAfter)
        Assert.Equal({agent & "M"}, billed.ToArray())
        Assert.Equal({"Billed"}, status.ToArray())
    End Sub

    ' PORTFOLIO > Currency Forward Deal Entry, Edit: a forward close picked from the deal listing, its remarks
    ' changed and saved, is listed again with them (the deal's holding row and its event hold the change).
    <Fact>
    Public Sub EditedForwardDealIsListedAgainWithTheChange()
        SignIn()
        ' master keys the holding row; group is its event ID, under which the final check looks
        ' for the change in BoAAAPositionTrn.
        Dim master As String = UniqueCode("FWM"), group As String = UniqueCode("FWG")
        ' Only the history table is seeded; the deal listing shows the row from it, while the last
        ' assertion finds the saved remarks in the transaction table under the same event ID.
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", master, "ParcelID", master & "P", "qFundCode", "FUND01", "qStockCode", "DCF*USD*MYR*CUST01", "qProductType", "FWD", "qTrnCode", "WC",
                               "qCPCode", "CUST01", "qEventTrxID", group, "TradeDate", New Date(2026, 2, 2), "AccDate", New Date(2026, 2, 2), "PurchaseDate", New Date(2026, 1, 5), "PayDate", New Date(2026, 2, 4),
                               "MaturityDate", New Date(2027, 4, 15), "NCD", New Date(2027, 4, 13), "UnitFaceValue", -30000D, "TranPrice", 4.3D, "fRefPrice", 4.3D, "fTranRefPrice", 4.3D, "WSPrice", 4.3D,
                               "WSProfit", 0D, "WSSettledValue", 129000D, "SCNetProceed", 129000D, "SettCurrency", "MYR", "ContractNote", "CN" & master, "ValCode", "VAL01", "MasterBuyID", "FWDMSTJ1",
                               "vaHedgeTagKey", "HTKJ1", "qEvtDeclareID", "HTKJ1", "CrossTrade", "0", "Remarks", "Forward close")
        Dim myUc As New UcRPCurrencyForwardBO()
        Dim listedRemarks As String = Nothing
        OpenTab(myUc, "Currency Forward Deal Entry",
                Sub()
                    ' Registered before btnEdit, which opens the listing; the handler focuses the
                    ' seeded deal's row and presses OK so the deal is loaded into the screen.
                    WhenShown(Of FormFWDTrnListing)(Sub(dialog)
                                                        Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                        CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(grid, "qMasterID").IndexOf(master)
                                                        Press(dialog, "BtnOK")
                                                    End Sub)
                    Press(myUc, "btnEdit")
                    ' Confirms the loaded deal is the one picked, before anything is edited.
                    Assert.Equal(master, myUc.txtMasterID.Text)
                    myUc.rtbRemarks.Text = "Forward close amended"
                    Press(myUc, "btnSave")
                    ' A second handler for the listing opened by the next btnEdit: it reads the
                    ' Remarks shown for the same master and cancels, so no deal is loaded again.
                    WhenShown(Of FormFWDTrnListing)(Sub(dialog)
                                                        Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                        ' Remarks is read at the index of master in the
                                                        ' qMasterID column, relying on both columns being
                                                        ' listed in the same row order.
                                                        listedRemarks = ListedIn(grid, "Remarks")(ListedIn(grid, "qMasterID").IndexOf(master))
                                                        Press(dialog, "BtnCancel")
                                                    End Sub)
                    Press(myUc, "btnEdit")
                End Sub)
        Assert.Equal("Forward close amended", listedRemarks)
        ' group holds only letters and digits, so the quoted filter parses; (0) takes the first
        ' matching row.
        Assert.Equal("Forward close amended", AppServer.Store.Table("BoAAAPositionTrn").Select("qEventTrxID = '" & group & "'")(0)("Remarks"))
    End Sub

    ' PORTFOLIO > Cash Deal Entry Screen, banker's acceptance (BA): the placement saved with its BA number and
    ' amount paid reaches the server as a cash event of its own (HP) carrying them; Sell BA lists it among the
    ' fund's acceptances bought that day and, sold, books the sale and leaves the list; Edit then lists the
    ' purchase among the deals of the day, and not its sale.
    <Fact>
    Public Sub CashBetweenAccountsPlacementIsBookedWithItsBaNumber()
        SignIn()
        Dim uc As New UCRCBoCashDealEntry
        ' Both values are unique: the remark finds the saved purchase in BoCshEventTrn, and the BA
        ' number becomes its ParcelID and the row looked up in the sell listing.
        Dim baNumber As String = UniqueCode("BA"), remark As String = UniqueCode("BA placement ")
        Dim listed As List(Of String) = Nothing, figures As String() = Nothing, afterSale As List(Of String) = Nothing, deals As List(Of String) = Nothing
        OpenTab(uc, "Placement Entry",
                Sub()
                    ' The back-office business date from the utility service anchors the trade,
                    ' maturity and value dates, so the figures below hold on whatever day the test
                    ' runs.
                    Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                    Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND01")
                    Find(Of DevExpress.XtraEditors.ComboBoxEdit)(uc, "CmdTranCode").SelectedIndex = 2
                    Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbFI").SetMyValue("CPP5")
                    Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbMMType").SetMyValue("FDP")
                    Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSettCur").SetMyValue("MYR")
                    Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSourceBankAcc").SetMyValue("S5A-ACC-01")
                    ' Maturity is 30 days after trade, so a sale on day 10 leaves 20 days to
                    ' discount.
                    Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtTradeDate").DateTime = bizDate
                    Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtMaturityDate").DateTime = bizDate.AddDays(30)
                    Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcIntRate").EditValue = 3.65D
                    Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtAmount").Text = "500000"
                    Find(Of DevExpress.XtraEditors.TextEdit)(uc, "teBACode").Text = baNumber
                    ' 498,500 is paid for a face value of 500,000; the gain on sale is the
                    ' proceeds less the interest earned less this amount.
                    Find(Of DevExpress.XtraEditors.TextEdit)(uc, "tePaidAmount").Text = "498500"
                    Find(Of RichTextBox)(uc, "rtbRemarks").Text = remark
                    Press(uc, "btnSave")

                    ' Sold 10 days on at a discount rate of 3%: 20 days before maturity.
                    WhenShown(Of FormRPCashBAListing)(Sub(f)
                                                          Dim grid As GridControl = Find(Of GridControl)(f, "gcCshTrn")
                                                          Dim view As Views.Grid.GridView = ViewOf(f, "gcCshTrn")
                                                          Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND01")
                                                          Press(f, "btnList")
                                                          listed = ListedIn(grid, "ParcelID")
                                                          ' Focusing a row does not select it, so SelectRow is
                                                          ' called on the focused handle as well.
                                                          view.FocusedRowHandle = listed.IndexOf(baNumber)
                                                          view.SelectRow(view.FocusedRowHandle)
                                                          Find(Of FendarenControls.FendarenLookUpEdit)(f, "CmbFI").SetMyValue("CUST01")
                                                          Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtValueDate").DateTime = bizDate.AddDays(10)
                                                          Find(Of DevExpress.XtraEditors.CalcEdit)(f, "calcIntRate").EditValue = 3D
                                                          ' Read before btnSell, so these are the figures the
                                                          ' form computed from the rate and value date just
                                                          ' entered.
                                                          figures = {"txtProceed", "txtIntEarned", "txtTrnGain"}.Select(Function(n) Find(Of DevExpress.XtraEditors.TextEdit)(f, n).Text).ToArray()
                                                          Press(f, "btnSell")
                                                          afterSale = ListedIn(grid, "ParcelID")
                                                          f.Close()
                                                      End Sub)
                    Press(uc, "btnSellBA")

                    ' Registered before btnEdit; it lists FUND01's deals on the trade date and
                    ' keeps their event IDs.
                    WhenShown(Of FormRPCashTranListing)(Sub(f)
                                                            Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND01")
                                                            Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtTradeDate").DateTime = bizDate
                                                            Press(f, "btnList")
                                                            deals = ListedIn(Find(Of GridControl)(f, "gcCshTrn"), "qEventTrxID")
                                                            f.Close()
                                                        End Sub)
                    Press(uc, "btnEdit")
                End Sub)
        ' The unique remark leaves exactly one matching event, the purchase, which is then checked
        ' for code HP and the BA number.
        Dim saved As DataRow() = AppServer.Store.Table("BoCshEventTrn").Select("Remarks = '" & remark & "'")
        Assert.Equal(1, saved.Length)
        Assert.Equal({"HP", "FUND01", "FDP*MYR*CPP5", baNumber}, {"qTrnCode", "qFundCode", "qStockCode", "ParcelID"}.Select(Function(c) Convert.ToString(saved(0)(c))).ToArray())
        Assert.Equal(500000D, CDec(saved(0)("UnitFaceValue")))
        Assert.Equal(498500D, CDec(saved(0)("PaidAmount")))
        Assert.Contains(baNumber, listed)
        ' 500,000 less 500,000 x 3% x 20 / 365 (821.92); 500,000 x 3.65% x 10 / 365 earned; 499,178.08 - 500 - 498,500
        Assert.Equal({"499178.08", "500", "178.08"}, figures)
        Assert.Contains("Done", Messages)
        Assert.DoesNotContain(baNumber, afterSale)
        ' Single fails unless exactly one HS row carries the BA number, so a sale booked twice
        ' would also fail the test.
        Dim sale As DataRow = AppServer.Store.Table("BoCshEventTrn").Select("qTrnCode = 'HS' AND ParcelID = '" & baNumber & "'").Single()
        ' The sale links back to the purchase through MasterBuyID and names the buyer chosen in
        ' the sell dialog.
        Assert.Equal({Convert.ToString(saved(0)("qEventTrxID")), "CUST01"}, {Convert.ToString(sale("MasterBuyID")), Convert.ToString(sale("qCPCode"))})
        ' The stored proceeds, income and gain must equal the three figures the dialog showed
        ' before selling.
        Assert.Equal({499178.08, 500.0, 178.08}, {CDbl(sale("SCNetProceed")), CDbl(sale("TranIncome")), CDbl(sale("TranGains"))})
        ' Edit's deal list for the trade date holds the purchase but not the sale.
        Assert.Contains(Convert.ToString(saved(0)("qEventTrxID")), deals)
        Assert.DoesNotContain(Convert.ToString(sale("qEventTrxID")), deals)
    End Sub

End Class
