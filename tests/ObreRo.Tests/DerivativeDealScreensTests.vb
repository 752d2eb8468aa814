' The derivative event, structured product, linked note, trade matching, corporate exercise and Shariah
' upload screens of the ribbon, created as their handlers create them, against the application server stand-in.
Public Class DerivativeDealScreensTests

    ' PORTFOLIO > Derivative Event Management: Enquiry lists the product's legs; a matured trade is
    ' refused for a coupon, and for a close while its underlying is not set up; ticking a trade
    ' ticks all its legs, and the coupon is executed for them.
    <Fact>
    Public Sub DerivativeEventManagementExecutesTheCouponOfTheTradesTicked()
        SignIn()
        Dim uc As New ObreRo.UcRPDEVEventMngt
        Dim listed As List(Of String) = Nothing, ticked As List(Of String) = Nothing
        Dim afterCoupon As Object = "unset"
        OpenTab(uc, "DEV Event Management", Sub()
                                                Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").EditValue = "DDSSP01"
                                                Press(uc, "btnEnquiry")
                                                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDEVEvtMngt")
                                                Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                                                Dim dt = CType(grid.DataSource, DataTable)
                                                listed = ListedIn(grid, "qMasterID")
                                                Dim handleOf = Function(id As String) view.GetRowHandle(dt.Rows.IndexOf(dt.Select("qMasterID = '" & id & "' AND MasterRow = 1")(0)))
                                                view.SetRowCellValue(handleOf("DDSM2"), "SelectRow", True)
                                                Answers.Enqueue(DialogResult.Yes)
                                                Press(uc, "btnExecuteCoupon")
                                                Answers.Enqueue(DialogResult.Yes)
                                                Press(uc, "btnKO")
                                                view.SetRowCellValue(handleOf("DDSM2"), "SelectRow", False)
                                                view.SetRowCellValue(handleOf("DDSM1"), "SelectRow", True)
                                                ticked = dt.Select("SelectRow = True").Select(Function(r) CStr(r("qUnderlyingCode"))).OrderBy(Function(x) x).ToList()
                                                Answers.Enqueue(DialogResult.Yes)
                                                Press(uc, "btnExecuteCoupon")
                                                afterCoupon = grid.DataSource
                                            End Sub)
        Assert.Equal({"DDSM1", "DDSM1", "DDSM2"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal(6, Messages.Count)
        Assert.Contains("ID: DDSM2 (Status: Matured)", Messages(1))
        Assert.Equal("Confirm Close|Knockout selected trade(s)?", Messages(2))
        Assert.Contains("DDSNOUL - Unlisted Underlying", Messages(3))
        Assert.Equal({"Confirm Execute selected trade(s)?", "Done!"}, Messages.Skip(4).ToArray())
        Assert.Equal({"1155", "5347"}, ticked.ToArray())
        Assert.Null(afterCoupon)
    End Sub

    ' PORTFOLIO > Derivative Event Management: an event button pressed before any Enquiry does nothing,
    ' and Enquiry then lists the product's legs.
    <Fact>
    Public Sub DerivativeEventManagementListsAfterAnEventPressedBeforeEnquiry()
        SignIn()
        Dim uc As New ObreRo.UcRPDEVEventMngt
        Dim listed As List(Of String) = Nothing
        OpenTab(uc, "DEV Event Management", Sub()
                                                Answers.Enqueue(DialogResult.Yes)
                                                Press(uc, "btnExecuteCoupon")
                                                Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").EditValue = "DDSSP01"
                                                Press(uc, "btnEnquiry")
                                                listed = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDEVEvtMngt"), "qMasterID")
                                            End Sub)
        Assert.Contains("DDSM1", listed)
        Assert.Contains("DDSM2", listed)
    End Sub

    ' DERIVATIVE > Derivative Event View: the same screen opened to look only: Enquiry lists the
    ' events, and the panel of dates, fee and event buttons is hidden; the Stock look-up lists the
    ' master derivative holdings and a fund group narrows the list. The list's columns open at their
    ' designer's widths.
    <Fact>
    Public Sub DerivativeEventViewListsEventsWithoutTheExecutePanel()
        SignIn()
        Dim uc As New ObreRo.UcRPDEVEventMngt
        uc.set_Flag(True)
        Dim listed As List(Of String) = Nothing, panelShown As Boolean = True, buttonShown As Boolean = True, fundCodeWidth As Integer
        Dim stocks As List(Of String) = Nothing, ofGroup As List(Of String) = Nothing
        OpenTab(uc, "Derivative Event View", Sub()
                                                 ' The look-ups' side buttons keep room for their glyphs on this screen, designed at a larger
                                                 ' font (Mono draws no text in a button lower than its font's height and 9 px).
                                                 Dim sideButtons = AllControls(Find(Of Control)(uc, "cmbFundGroup")).OfType(Of Button)().ToList()
                                                 Assert.NotEmpty(sideButtons)
                                                 Assert.All(sideButtons, Sub(b) Assert.True(b.Height >= b.Font.Height + 9, b.Text & " is " & b.Height & " px high"))
                                                 fundCodeWidth = Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDEVEvtMngt").Controls.OfType(Of DataGridView)().First().Columns.Cast(Of DataGridViewColumn)().First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).Name = "gccFundCode").Width
                                                 Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbAgentCode").EditValue = "AGT01"
                                                 Press(uc, "btnEnquiry")
                                                 listed = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDEVEvtMngt"), "qStockCode")
                                                 panelShown = Find(Of Control)(uc, "PanelControl1").Visible
                                                 buttonShown = Find(Of Control)(uc, "btnExecuteCoupon").Visible
                                                 PickFromList(uc, "cmbStockCode", "", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                 stocks = CType(Find(Of DevExpress.XtraEditors.LookUpEdit)(uc, "cmbStockCode").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qStockCode"))).ToList()
                                                 PickFromList(uc, "cmbFundGroup", "GRP02", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                 Press(uc, "btnEnquiry")
                                                 ofGroup = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDEVEvtMngt"), "qFundCode")
                                             End Sub)
        Assert.Empty(Messages)
        Assert.Contains("DDSSP01", listed)
        Assert.Contains("FKLI2603", listed)
        ' The Stock look-up offers the master derivative holdings; fund group GRP02 holds FUND03 alone.
        Assert.Equal({"DDSSP01"}, stocks.ToArray())
        Assert.Equal({"FUND03"}, ofGroup.ToArray())
        Assert.False(panelShown)
        Assert.False(buttonShown)
        ' The grid's columns keep their designer's widths (it does not fit them to its own width).
        Assert.Equal(111, fundCodeWidth)
    End Sub

    ' PORTFOLIO > Derivative Event Management: a fractional price entered on a leg whose FX rate is 2
    ' gives the residual cash in the stock currency, the fractional units times the price over the rate.
    <Fact>
    Public Sub DerivativeEventManagementResidualCashIsConvertedByTheRate()
        SignIn()
        AppServer.Store.Insert("spGenDerEvent", "qStockCode", "DDSKI01", "qFundCode", "FUND01", "qAgentCode", "AGTKI", "StockCurrency", "MYR", "qMasterID", "DDSKIM1",
                               "ParcelID", "DDSKIP1", "PeriodNo", "1", "MasterRow", 1, "SelectRow", False, "KIFractionalUnit", 4D, "ExRateSCUC", "2")
        Dim uc As New ObreRo.UcRPDEVEventMngt
        Dim cash As Object = Nothing
        OpenTab(uc, "DEV Event Management", Sub()
                                                Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").EditValue = "DDSKI01"
                                                Press(uc, "btnEnquiry")
                                                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDEVEvtMngt")
                                                CType(grid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView).SetRowCellValue(0, "KIFractionalPrice", 10D)
                                                cash = CType(grid.DataSource, DataTable).Rows(0)("KIResidualCash")
                                            End Sub)
        Assert.Empty(Messages)
        Assert.Equal(20D, CDec(cash))
    End Sub

    ' PORTFOLIO > Shariah Reclassification Upload: Upload without the SC or Index picked is refused;
    ' with Index picked the upload runs and the screen is cleared for the next one.
    <Fact>
    Public Sub ShariahReclassUploadNeedsTheSourcePicked()
        SignIn()
        Dim uc As New ObreRo.UcRPShariahReclassUpload
        Dim pickedAfter As Object = Nothing, checkedAfter As Boolean = True
        OpenTab(uc, "Shariah Reclassification Upload", Sub()
                                                           Find(Of DevExpress.XtraEditors.CheckEdit)(uc, "chkUpdAAASec").Checked = True
                                                           Press(uc, "BtnUploadReclass")
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSCIndex").EditValue = "Index"
                                                           Press(uc, "BtnUploadReclass")
                                                           pickedAfter = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSCIndex").EditValue
                                                           checkedAfter = Find(Of DevExpress.XtraEditors.CheckEdit)(uc, "chkUpdAAASec").Checked
                                                       End Sub)
        Assert.Equal({"Please select the SC or Index before clicking the Upload button", FendarenMultilingual.Class_EN_US.Str_UploadShariahFileDone}, Messages.ToArray())
        Assert.Equal("", CStr(pickedAfter))
        Assert.False(checkedAfter)
    End Sub

    ' PORTFOLIO > Trade Matching: Refresh lists each CTM broker with trades of the trade day (ours, or
    ' allocations CTM sent) with its state (allocations matched, waiting at CTM, or none) and counts
    ' the fund codes CTM sent that map to no fund (one sent here); a CTM broker with no trade that day (DDSBRK2 until
    ' it deals) and a broker not on CTM are not listed. CTM Report opens the report viewer
    ' (FormRRDxReportViewer) on the matched trades.
    <Fact>
    Public Sub TradeMatchingListsBrokersByStateAndOpensTheCtmReport()
        SignIn()
        Dim uc As New ObreRo.UCRPTradeMatchingList
        Dim brokers As DataTable = Nothing, reportTitle As String = Nothing, before As List(Of String) = Nothing
        Dim trade As String = "CTMP" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Try
            OpenTab(uc, "Trade Matching", Sub()
                                              Find(Of DevExpress.XtraEditors.DateEdit)(uc, "DtTradeDate").DateTime = New Date(2026, 12, 1)
                                              Press(uc, "BtnRefresh")
                                              before = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(uc, "GridBroker"), "qCPCode")
                                              ' an allocation CTM sends for a fund code mapped to no fund
                                              AppServer.Store.Insert("CTMPositionTrn", "BrokerBIC", "DDSSMYKL", "ClientBIC", "FDRXMYKL", "TradeDate", New Date(2026, 12, 1), "SettleDate", New Date(2026, 12, 3), "Cycle", 0, "qFundCode", trade,
                                                                     "qStockCode", "MAYBANK MK", "qTrnCode", "SP", "DealPrice", 10.5, "AllocationQuantity", 500, "SettCurrency", "MYR")
                                              AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", trade, "qOrderID", trade, "qCPCode", "DDSBRK2", "qFundCode", "FUND04", "qStockCode", "1155", "qTrnCode", "SP",
                                                                     "TradeDate", New Date(2026, 12, 1), "OrderQty", 1000, "OrderPrice", 9.5, "ExchgRateSF", 1)
                                              Press(uc, "BtnRefresh")
                                              brokers = CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "GridBroker").DataSource, DataTable)
                                              WhenShown(Of ObreRo.FormRRDxReportViewer)(Sub(f) reportTitle = f.Text)
                                              Press(uc, "BtnCTMReport")
                                              Dim waited As Date = Date.Now
                                              While reportTitle Is Nothing AndAlso Date.Now < waited.AddSeconds(5)
                                                  Application.DoEvents()
                                              End While
                                          End Sub)
        Finally
            AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", trade)
            AppServer.Store.Delete("CTMPositionTrn", "qFundCode", trade)
        End Try
        Assert.Equal({"DDSBRK1", "DDSBRK3"}, before.Where(Function(cp) cp.StartsWith("DDSBRK")).OrderBy(Function(cp) cp).ToArray())
        Dim stateOf = Function(cp As String) CStr(brokers.Select("qCPCode = '" & cp & "'")(0)("Status"))
        Assert.Equal("Ready", stateOf("DDSBRK1"))
        Assert.Equal("Pending", stateOf("DDSBRK2"))
        Assert.Equal("Matched", stateOf("DDSBRK3"))
        Assert.Equal(1, CInt(brokers.Select("qCPCode = 'DDSBRK1'")(0)("UnMatchFund")))
        Assert.Empty(brokers.Select("qCPCode = 'BRK03'"))
        Assert.Equal("CTM Matched Trade Report", reportTitle)
        Assert.Empty(Messages)
    End Sub

    ' PORTFOLIO > Trade Matching: Import | Match on a broker already matched asks whether to match it
    ' again; answering No cancels the import, and the unmatched trades of the day stay stored.
    <Fact>
    Public Sub TradeMatchingImportDeclinedForAMatchedBrokerKeepsTheUnmatchedTrades()
        SignIn()
        Dim uc As New ObreRo.UCRPTradeMatchingList
        Dim trade As String = "CTMK" & Guid.NewGuid().ToString("N").Substring(0, 6)
        AppServer.Store.Insert("FoCTMPositionTrn", "qCTMID", trade, "Source", "INT", "MatchStatus", "P", "Cycle", 0, "TradeDate", New Date(2026, 12, 1), "BrokerBIC", "DDSSMYKL", "qFundCode", "FUND01", "qStockCode", "1155", "qTrnCode", "SP")
        Try
            OpenTab(uc, "Trade Matching", Sub()
                                              Find(Of DevExpress.XtraEditors.DateEdit)(uc, "DtTradeDate").DateTime = New Date(2026, 12, 1)
                                              Press(uc, "BtnRefresh")
                                              Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "GridBroker").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                              Dim matched As Integer = Enumerable.Range(0, view.RowCount).First(Function(h) CStr(view.GetRowCellValue(h, "qCPCode")) = "DDSBRK3")
                                              view.ClearSelection()
                                              view.FocusedRowHandle = matched
                                              view.SelectRow(matched)
                                              Answers.Enqueue(DialogResult.No)
                                              Press(uc, "BtnImport")
                                          End Sub)
            Assert.Single(AppServer.Store.Table("FoCTMPositionTrn").Select("qCTMID = '" & trade & "'"))
        Finally
            AppServer.Store.Delete("FoCTMPositionTrn", "qCTMID", trade)
        End Try
    End Sub

    ' Fills a linked note as the user does: the underlying, the counterparty and the settlement
    ' currency (which make its stock code), a maturity 91 days after settlement (the tenor is worked
    ' out when the date is left), the principal, strike and yield, and one order line of the principal.
    Private Shared Sub EnterLinkedNote(ByVal uc As ObreRo.UCRDLNKDealEntry, ByVal counterParty As String)
        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbUnderlyingAsset").EditValue = "1155"
        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCP").EditValue = counterParty
        Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbSettCurr").EditValue = "MYR"
        Dim maturity = Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtpMaturityDate")
        maturity.Focus()
        maturity.DateTime = CDate(Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtpStartSettleDate").EditValue).AddDays(91)
        Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcPrincipalAmt").Focus()
        Application.DoEvents()
        Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcPrincipalAmt").Value = 150000
        Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcStrikePrice").Value = 4.5D
        Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcYTBank").Value = 5
        CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcLNKDeal").MainView, DevExpress.XtraGrid.Views.Base.ColumnView).SetRowCellValue(0, "PrincipalAmt", 150000)
    End Sub

    ' PRIVATE BANKING > Linked Note Deal Entry and DERIVATIVE > Linked Note Allocation (both create the
    ' screen in its front-office form): an order line without a fund is refused; with the fund the
    ' order is saved under the note's stock code, its 120,000.75 at a yield to bank of 4.75% as
    ' entered, and the screen starts again.
    <Fact>
    Public Sub LinkedNoteOrderIsSavedForTheFundOfEachLine()
        SignIn()
        Dim uc As New ObreRo.UCRDLNKDealEntry
        Dim stockCode As String = Nothing, tenor As String = Nothing, afterSave As String = Nothing
        OpenTab(uc, "Linked Note Deal Entry", Sub()
                                                  EnterLinkedNote(uc, "BRK01")
                                                  Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcYTBank").Value = 0.0475D
                                                  Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcPrincipalAmt").Value = 120000.75D
                                                  CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcLNKDeal").MainView, DevExpress.XtraGrid.Views.Base.ColumnView).SetRowCellValue(0, "PrincipalAmt", 120000.75)
                                                  tenor = Find(Of Control)(uc, "txtTenor").Text
                                                  stockCode = Find(Of Control)(uc, "txtStockCode").Text
                                                  Press(uc, "btnSave")
                                                  CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcLNKDeal").MainView, DevExpress.XtraGrid.Views.Base.ColumnView).SetRowCellValue(0, "qFundCode", "DDSF1")
                                                  Press(uc, "btnSave")
                                                  afterSave = Find(Of Control)(uc, "txtStockCode").Text
                                              End Sub)
        Assert.Equal("91", tenor)
        Assert.Equal("DLN*MYR*B01", stockCode)
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_InvalidFundCode & "1", FendarenMultilingual.Class_EN_US.Str_RecordSaved}, Messages.ToArray())
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("FoLnkPositionTrn").Select("qStockCode = 'DLN*MYR*B01' AND qFundCode = 'DDSF1'"))
        Assert.Equal(120000.75D, CDec(saved("OrderPrincipalAmt")))
        Assert.Equal(0.0475D, CDec(saved("OrderYield")))
        Assert.Equal("F", CStr(saved("Uploaded")))
        Assert.Equal("", afterSave)
    End Sub

    ' PORTFOLIO > Linked Note Deal Entry (created with Set_Flag(False), the back-office form): the
    ' back-office dates and Reverse are shown and the treasury dealer is not; without a counterparty
    ' nothing is booked and the entries stay; with one the deal is booked, with its holding, and the
    ' screen starts again. Transaction Type Maturity offers the note held once; matured on 2 January 2026
    ' it is offered no more and its holding goes. Reverse lists the linked notes of its trade date (2
    ' January 2026, not the sample equity purchase TRX00000301 of that day): the deal and its maturity;
    ' the maturity reversed puts the holding back. DERIVATIVE > Linked Note Allocation's Maturity (the
    ' front-office form) offers and matures it too. The deal ticked and reversed leaves the listing.
    <Fact>
    Public Sub LinkedNoteBackOfficeBooksTheDealOnceItsCounterpartyIsGiven()
        SignIn()
        Dim uc As New ObreRo.UCRDLNKDealEntry
        uc.Set_Flag(False)
        Dim reverseShown As Boolean = False, dealerShown As Boolean = True
        Dim messagesWithoutCP As Integer = -1, principalKept As Decimal = 0, cpAfter As Object = "unset", booked As String = Nothing
        Dim held As New List(Of Integer), listed As New List(Of List(Of String)), offered As New List(Of List(Of String))
        Dim holding = Function() AppServer.Store.Table("sp_GetDevMstFundView").Select("qFundCode = 'DDSF2' AND qProductType = 'LNK'").Length
        Dim mature = Sub(screen As ObreRo.UCRDLNKDealEntry)
                         WhenShown(Of ObreRo.FormLNKMaturity)(Sub(f)
                                                                  Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtpMatAccDate").DateTime = New Date(2026, 1, 2)
                                                                  offered.Add(ShownIn(ViewOf(f, "gcList"), "qFundCode"))
                                                                  ViewOf(f, "gcList").SetRowCellValue(offered.Last().IndexOf("DDSF2"), "Select", True)
                                                                  Answers.Enqueue(DialogResult.Yes)
                                                                  Press(f, "btnSave")
                                                                  Press(f, "btnSearch")
                                                                  offered.Add(ShownIn(ViewOf(f, "gcList"), "qFundCode"))
                                                              End Sub)
                         Find(Of DevExpress.XtraEditors.RadioGroup)(screen, "rdgTranType").SelectedIndex = 1
                         held.Add(holding())
                     End Sub
        Dim reverse = Sub(screen As ObreRo.UCRDLNKDealEntry, trnCode As String)
                          WhenShown(Of ObreRo.FormLNKListing)(Sub(f)
                                                                  Dim search = Sub()
                                                                                   Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtpTradeDate").DateTime = New Date(2026, 1, 2)
                                                                                   Press(f, "btnSearch")
                                                                                   Dim view = ViewOf(f, "gcTrnList")
                                                                                   listed.Add(ShownIn(view, "qFundCode").Zip(ShownIn(view, "qTrnCode"), Function(fund, code) fund & " " & code).ToList())
                                                                               End Sub
                                                                  search()
                                                                  ViewOf(f, "gcTrnList").SetRowCellValue(listed.Last().IndexOf("DDSF2 " & trnCode), "Select", True)
                                                                  Press(f, "btnReverse")
                                                                  search()
                                                              End Sub)
                          Press(screen, "btnReverse")
                          held.Add(holding())
                      End Sub
        OpenTab(uc, "Linked Note Deal Entry", Sub()
                                                  reverseShown = Find(Of Control)(uc, "btnReverse").Visible
                                                  dealerShown = Find(Of Control)(uc, "txtTreasuryDealer").Visible
                                                  Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtpTradeDate").Focus()
                                                  Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtpTradeDate").DateTime = New Date(2026, 1, 2)
                                                  EnterLinkedNote(uc, "")
                                                  CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcLNKDeal").MainView, DevExpress.XtraGrid.Views.Base.ColumnView).SetRowCellValue(0, "qFundCode", "DDSF2")
                                                  Press(uc, "btnSave")
                                                  messagesWithoutCP = Messages.Count
                                                  principalKept = Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcPrincipalAmt").Value
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCP").EditValue = "BRK01"
                                                  Press(uc, "btnSave")
                                                  booked = Messages(0)
                                                  cpAfter = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCP").EditValue
                                                  held.Add(holding())
                                                  mature(uc)
                                                  reverse(uc, "LM")
                                              End Sub)
        Dim allocation As New ObreRo.UCRDLNKDealEntry
        OpenTab(allocation, "Linked Note Allocation", Sub() mature(allocation))
        Dim allocationMessages As String() = Messages.ToArray()
        Dim again As New ObreRo.UCRDLNKDealEntry
        again.Set_Flag(False)
        OpenTab(again, "Linked Note Deal Entry", Sub() reverse(again, "LP"))
        Assert.True(reverseShown)
        Assert.False(dealerShown)
        Assert.Equal(0, messagesWithoutCP)
        Assert.Equal(150000D, principalKept)
        Assert.Equal("1 linked note deal(s) booked.", booked)
        Assert.Equal("", CStr(cpAfter))
        Assert.Equal({1, 0, 1, 0, 0}, held.ToArray())
        Assert.Equal({"Done!"}, allocationMessages)
        Assert.Single(offered(0).Where(Function(fund) fund = "DDSF2"))
        Assert.DoesNotContain("DDSF2", offered(1))
        Assert.Contains("DDSF2", offered(2))
        Assert.DoesNotContain("DDSF2", offered(3))
        Assert.Equal({"DDSF2 LP", "DDSF2 LM"}, listed(0).ToArray())
        Assert.Equal({"DDSF2 LP"}, listed(1).ToArray())
        Assert.Equal({"DDSF2 LP"}, listed(2).ToArray())
        Assert.DoesNotContain("DDSF2 LP", listed(3))
    End Sub

    ' PORTFOLIO > Derivative Structure Product Screen: the product picked gives its currency and type;
    ' 1,000 units at 1.02 give the gross; allocations short of the units are refused; allocated in
    ' full to two funds the deal is sent, a deal row a fund, and the screen starts again.
    <Fact>
    Public Sub DerivativeStructureProductDealIsSentAllocatedToTwoFunds()
        SignIn()
        Dim uc As New ObreRo.ucRPDevMultipurpose
        Dim currency As String = Nothing, derType As String = Nothing, gross As Object = Nothing, stockAfter As Object = "unset"
        OpenTab(uc, "Derivative Structure Product Screen", Sub()
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").EditValue = "DDSSP01"
                                                               currency = Find(Of Control)(uc, "txtCurrency").Text
                                                               derType = Find(Of Control)(uc, "txtxDerType").Text
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCPCode").EditValue = "BRK01"
                                                               Find(Of DevExpress.XtraEditors.TextEdit)(uc, "TxtPrice").EditValue = 1.02
                                                               Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtUnit").EditValue = 1000
                                                               gross = Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtGrossProceed").EditValue
                                                               Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDevMP").MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                                                               view.FocusedRowHandle = 0
                                                               view.SetRowCellValue(0, "qFundCode", "DDSF1")
                                                               view.FocusedRowHandle = 0
                                                               view.SetRowCellValue(0, "UnitFaceValue", 600)
                                                               Press(uc, "BtnSave")
                                                               view.FocusedRowHandle = 1
                                                               view.SetRowCellValue(1, "qFundCode", "DDSF2")
                                                               view.FocusedRowHandle = 1
                                                               view.SetRowCellValue(1, "UnitFaceValue", 400)
                                                               Answers.Enqueue(DialogResult.Yes)
                                                               Press(uc, "BtnSave")
                                                               stockAfter = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").EditValue
                                                           End Sub)
        Assert.Equal("MYR", currency)
        Assert.Equal("ELN", derType)
        Assert.Equal(-1020.0, CDbl(gross))
        Assert.Equal({"The sum of the total Allocated Units|Amount|Expenses does not match the Total Units|Amount|Expenses. Please check!", "Would you like to continue save?", "Done"}, Messages.ToArray())
        Dim sent = AppServer.Store.Table("DevTable").Select("qStockCode = 'DDSSP01'")
        Assert.Equal({"DDSF1:600:-612", "DDSF2:400:-408"}, sent.Select(Function(r) CStr(r("qFundCode")) & ":" & CDbl(r("UnitFaceValue")) & ":" & CDbl(r("SCGrossProceed"))).OrderBy(Function(x) x).ToArray())
        Assert.Equal("", CStr(stockAfter))
    End Sub
    ' PORTFOLIO > Derivative Structure Product Screen: 500 units at 2 with other fees of 1%, traded the day before the
    ' accounting date, allocated in full to one fund: the fee column's footer totals its fee, and the deal row sent
    ' carries the trade date entered.
    <Fact>
    Public Sub DerivativeStructureProductDealKeepsItsTradeDateAndTotalsItsFees()
        SignIn()
        Dim uc As New ObreRo.ucRPDevMultipurpose
        Dim traded As Date, feeTotal As String = Nothing
        OpenTab(uc, "Derivative Structure Product Screen", Sub()
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").EditValue = "DDSSP01"
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCPCode").EditValue = "BRK01"
                                                               traded = Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtpAccDate").DateTime.Date.AddDays(-1)
                                                               Find(Of DevExpress.XtraEditors.DateEdit)(uc, "dtpTradeDate").DateTime = traded
                                                               Find(Of DevExpress.XtraEditors.TextEdit)(uc, "TxtPrice").EditValue = 2
                                                               Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtUnit").EditValue = 500
                                                               Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtOtherFeePerc").EditValue = 0.01
                                                               Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcDevMP").MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                                                               view.FocusedRowHandle = 0
                                                               view.SetRowCellValue(0, "qFundCode", "DDSF1")
                                                               view.SetRowCellValue(0, "UnitFaceValue", 500)
                                                               feeTotal = uc.gccExpenses.SummaryText
                                                               Answers.Enqueue(DialogResult.Yes)
                                                               Press(uc, "BtnSave")
                                                           End Sub)
        Assert.Equal("10.00", feeTotal)
        Assert.Equal({"Would you like to continue save?", "Done"}, Messages.ToArray())
        Dim sent = AppServer.Store.Table("DevTable").Select("qStockCode = 'DDSSP01' AND qFundCode = 'DDSF1' AND UnitFaceValue = 500").Single()
        Assert.Equal(traded, CDate(sent("TradeDate")).Date)
    End Sub
    ' PORTFOLIO > Multi Purpose Corporate Exercise: Search without a stock lists nothing; with it each
    ' fund's holding is listed; a cost ratio of 0.4 on cost and new units of 1 for 4 held give each
    ' fund's cost moved, proceeds and new totals; Save posts them to the output stock, one a fund.
    <Fact>
    Public Sub MultiPurposeCorporateExercisePostsEachFundsShareOfTheExercise()
        SignIn()
        Dim uc As New ObreRo.UCRPMultiPurposeCorpExe
        Dim withoutStock As Object = "unset", listed As DataTable = Nothing
        OpenTab(uc, "Multi Purpose Corporate Exercise", Sub()
                                                            Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcMPCorpEvt")
                                                            Press(uc, "btnSearch")
                                                            withoutStock = grid.DataSource
                                                            PickFromList(uc, "CmbStock", "DDSCE01")
                                                            PickFromList(uc, "OutputStockCode", "DDSCE02")
                                                            Press(uc, "btnSearch")
                                                            ' The basis reads the caption the screen's code gives it, and the one clicked is taken.
                                                            AllControls(Find(Of DevExpress.XtraEditors.RadioGroup)(uc, "rgCalcBasis")).OfType(Of RadioButton)().Single(Function(r) r.Text = FendarenMultilingual.Class_EN_US.Col_Cost).PerformClick()
                                                            Find(Of DevExpress.XtraEditors.TextEdit)(uc, "TxtCostRatio").Text = "0.4"
                                                            Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtUnitDenominator").Text = "4"
                                                            Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtUnitNumerator").Text = "1"
                                                            listed = CType(grid.DataSource, DataTable).Copy()
                                                            Press(uc, "btnSave")
                                                        End Sub)
        Assert.Null(withoutStock)
        Dim figuresOf = Function(fund As String) String.Join("/", {"TranCostSC", "Proceed", "NewTotalCost", "TranUnitFaceValue", "NewTotalHolding"}.Select(Function(c) CDbl(listed.Select("FundCode = '" & fund & "'")(0)(c)).ToString()))
        Assert.Equal("10000/-10000/35000/2500/12500", figuresOf("DDSF1"))
        Assert.Equal("3600/-3600/12600/1000/5000", figuresOf("DDSF2"))
        Assert.Equal({"2 " & FendarenMultilingual.Class_EN_US.Str_RecordSaved}, Messages.ToArray())
        Dim posted = AppServer.Store.Table("BoAAAPositionTrn").Select("qStockCode = 'DDSCE02' AND qRefStockCode = 'DDSCE01'")
        Assert.Equal({"DDSF1:2500:-10000", "DDSF2:1000:-3600"}, posted.Select(Function(r) CStr(r("qFundCode")) & ":" & CDbl(r("UnitFaceValue")) & ":" & CDbl(r("Proceed"))).OrderBy(Function(x) x).ToArray())
    End Sub

    ' PORTFOLIO > Trade Matching > CTM Matched Trade Report, Export: a name ending in ".PDF" (typed in
    ' upper case) is saved as a PDF, not as Excel data under a PDF name.
    <Fact>
    Public Sub MatchedTradeReportExportedUnderAnUpperCasePdfNameIsAPdf()
        SignIn()
        Dim target As String = IO.Path.Combine(IO.Path.GetTempPath(), "G2Matched" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".PDF")
        Try
            Dim f As New FormCTMMatchedTradeRpt
            f.SetTradeDateCycle(Date.Today, 0)
            OpenDialog(f, Sub()
                              ChooseFile(target)
                              Press(f, "BtnExport")
                          End Sub)
            Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(target).Take(4).ToArray()))
        Finally
            IO.File.Delete(target)
        End Try
    End Sub
End Class
