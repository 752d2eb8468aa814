' Drives the equity order screens and the universal product transaction through their controls as
' a user would, then checks the messages shown, grid contents, report parameters, mail drafts and
' the rows held in AppServer.Store. Each test signs in, opens its screen with OpenTab or
' OpenDialog and does its clicks inside the callback, capturing values into locals that are
' asserted after the call returns. Where a test changes store rows, settings or the registry only
' to set up its case, a Finally block puts them back so later tests see the seeded data. View,
' Parameter, PressKeyInGrid and LoadSingleFund are shortcuts several tests share.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

' The equity order screens of the EQUITY ribbon page (order amendment, re-allocation, single fund
' order, print confirmation, broker confirmation email) and the Universal Product Transaction,
' created as their ribbon handlers create them, against the application server stand-in.
Public Class EquityOrderScreensTests

    ''' <summary>
    ''' Returns the grid's MainView as a GridView; CType throws if the grid's main view is of
    ''' another kind.
    ''' </summary>
    Private Shared Function View(ByVal root As Control, ByVal gridName As String) As GridView
        Return CType(Find(Of GridControl)(root, gridName).MainView, GridView)
    End Function

    ''' <summary>
    ''' Reads the first current value of the report parameter at that index; CType needs a discrete
    ''' value, and a parameter with no current value has nothing at index 0.
    ''' </summary>
    Private Shared Function Parameter(ByVal report As ReportDocument, ByVal index As Integer) As Object
        Return CType(report.ParameterFields(index).CurrentValues(0), ParameterDiscreteValue).Value
    End Function

    ' Presses a key in the grid's rows as the user would.
    Private Shared Sub PressKeyInGrid(ByVal grid As GridControl, ByVal key As Keys)
        ' GridControl keeps the control that holds its rows in a non-public field named Grid, read
        ' here by reflection.
        Dim rows As Control = CType(GetType(GridControl).GetField("Grid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(grid), Control)
        ' OnKeyDown is protected, so it is invoked by reflection; the key reaches the rows'
        ' handlers without keyboard focus or a window message.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rows, {New KeyEventArgs(key)})
    End Sub

    ' EQUITY > Print Confirmation (the local dialog, used when no web report viewer is set up):
    ' OK with no purchase/sale choice is refused; Foreign + Sales opens the foreign confirmation
    ' report for the sales of the foreign business date (its layout in the program's report folder);
    ' a local report whose file is missing is refused by the check with the path.
    <Fact>
    Public Sub PrintConfirmationChoiceOpensTheForeignSalesReportAndAMissingReportIsRefused()
        SignIn()
        Dim frmRSPrintConfirmation As New ObreRo.FormRadarStockPrintConfirmation
        ' refused and stayedOpen are taken inside the dialog callback, before the second OK closes
        ' it.
        Dim refused As List(Of String) = Nothing, stayedOpen As Boolean = False
        OpenDialog(frmRSPrintConfirmation, Sub()
                                               ' Index 1 of rgLocal is the foreign side;
                                               ' returnLocalnPurchase hands it back as "1".
                                               Find(Of RadioGroup)(frmRSPrintConfirmation, "rgLocal").SelectedIndex = 1
                                               ' -1 leaves the purchase/sale group with no choice,
                                               ' the case OK refuses.
                                               Find(Of RadioGroup)(frmRSPrintConfirmation, "rgPurchase").SelectedIndex = -1
                                               Press(frmRSPrintConfirmation, "BtnOK")
                                               refused = Messages.ToList()
                                               ' Visible, read right after the refusal, shows that
                                               ' OK did not close the dialog.
                                               stayedOpen = frmRSPrintConfirmation.Visible
                                               ' Index 1 of rgPurchase is sales, handed back below
                                               ' as the transaction code SS.
                                               Find(Of RadioGroup)(frmRSPrintConfirmation, "rgPurchase").SelectedIndex = 1
                                               Press(frmRSPrintConfirmation, "BtnOK")
                                           End Sub)
        Assert.Equal({"Please do the selection before click the button."}, refused.ToArray())
        Assert.True(stayedOpen)
        Dim strlocalnpurchase As String = "", strsales As String = ""
        ' returnLocalnPurchase fills its two ByRef strings with the choices the dialog kept after
        ' it closed.
        frmRSPrintConfirmation.returnLocalnPurchase(strlocalnpurchase, strsales)
        Assert.Equal("1", strlocalnpurchase)
        Assert.Equal("SS", strsales)

        ' As the handler does for a single side.
        Dim UCPrintComfirmation As New ObreRo.UcRSPrintComfirmation
        ' SetTrnCode and SetLocalForeign are Shared, so they set state read by any
        ' UcRSPrintComfirmation used afterwards; the other print confirmation test sets both again
        ' for that reason.
        ObreRo.UcRSPrintComfirmation.SetTrnCode(strsales)
        ObreRo.UcRSPrintComfirmation.SetLocalForeign(CInt(strlocalnpurchase))
        ' The foreign report is found, so the check passes without a message, as the Assert.Empty
        ' below confirms.
        Assert.True(ObreRo.UcRSPrintComfirmation.CheckReportExist())
        Dim report As ReportDocument = Nothing
        OpenTab(UCPrintComfirmation, "Sales Confirmation", Sub()
                                                              ' The viewer's ReportSource is the ReportDocument
                                                              ' the screen loaded, read while the tab is open.
                                                              report = CType(Find(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(UCPrintComfirmation, "CrystalReportViewer").ReportSource, ReportDocument)
                                                          End Sub)
        Assert.Empty(Messages)
        ' The first argument 1 goes with the foreign setting here, as 0 goes with the local one in
        ' the other tests.
        Dim foreignDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(1, 0)
        Assert.Equal("Report/crRSBrokerConfirmationAllTran_Foreign.rpt", report.FilePath)
        ' Parameter 0 is the sales listing title followed by the foreign business date in the
        ' current culture's short date form.
        Assert.Equal(FendarenMultilingual.Class_EN_US.Str_EquitySalesListingon & foreignDate.ToString("d"), CStr(Parameter(report, 0)))
        Assert.Equal("SS", CStr(Parameter(report, 2)))
        ' Parameter 3 is the id of the signed-in user.
        Assert.Equal("admin", CStr(Parameter(report, 3)))

        ' Local, its record naming a file that is not there (put back after).
        Messages.Clear()
        ' Local side now, with the transaction code still SS from before.
        ObreRo.UcRSPrintComfirmation.SetLocalForeign(0)
        ' The local report's record in aaAAARepWizSdf, found by its qRepID; pointing RptPath into
        ' another folder makes the file check look where there is no such file.
        Dim localRecord As DataRow = AppServer.Store.Table("aaAAARepWizSdf").Select("qRepID = 'crRSBrokerConfirmationAllTran_Local'")(0)
        localRecord("RptPath") = "Missing/crRSBrokerConfirmationAllTran_Local.rpt"
        Try
            ' The Finally puts the path back even when this assertion fails, so other tests still
            ' find the local report.
            Assert.False(ObreRo.UcRSPrintComfirmation.CheckReportExist())
        Finally
            localRecord("RptPath") = "crRSBrokerConfirmationAllTran_Local.rpt"
        End Try
        ' The refusal message holds both the words "does not exist" and the report file name.
        Assert.Contains(Messages, Function(m) m.Contains("does not exist") AndAlso m.Contains("crRSBrokerConfirmationAllTran_Local.rpt"))
    End Sub

    ' EQUITY > Generate Broker Confirmation: with no mail program registered the draft is refused;
    ' with one, the draft for the broker chosen is written (the Outlook stand-in's outbox) with the
    ' broker's code and name.
    <Fact>
    Public Sub BrokerConfirmationEmailIsDraftedForTheChosenBrokerOnlyWithAMailProgram()
        SignIn()
        Const mailKey As String = "SOFTWARE\Clients\Mail"
        ' DeleteSubKeyTree with False does not throw when the key is absent, so the test starts
        ' with no mail program registered either way.
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(mailKey, False)
        ' Drafts are written as files in the MailItem outbox folder, created here in case it does
        ' not exist yet.
        Dim outbox As String = Microsoft.Office.Interop.Outlook.MailItem.OutboxFolder
        IO.Directory.CreateDirectory(outbox)
        ' Files already in the outbox are remembered so only drafts written by this test are
        ' counted.
        Dim before As New HashSet(Of String)(IO.Directory.GetFiles(outbox))
        Dim refused As List(Of String) = Nothing
        Dim frmRadarStockGenerateBrokerConfirmationEmail As New ObreRo.FormRadarStockGenBroComEmail()
        Try
            OpenDialog(frmRadarStockGenerateBrokerConfirmationEmail, Sub()
                                                                         Find(Of FendarenControls.FendarenLookUpEdit)(frmRadarStockGenerateBrokerConfirmationEmail, "CmbCounterParty").SetMyValue("BRK02")
                                                                         ' First press with no mail program: refused, and no
                                                                         ' new file may appear in the outbox.
                                                                         Press(frmRadarStockGenerateBrokerConfirmationEmail, "BtnGen")
                                                                         refused = Messages.ToList()
                                                                         Assert.Empty(IO.Directory.GetFiles(outbox).Where(Function(f) Not before.Contains(f)))
                                                                         ' A default value under the Clients\Mail key is what
                                                                         ' the second press takes as a registered mail
                                                                         ' program.
                                                                         Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\" & mailKey, "", "Mail stand-in")
                                                                         Press(frmRadarStockGenerateBrokerConfirmationEmail, "BtnGen")
                                                                     End Sub)
        Finally
            ' The key is removed again whatever happens inside the dialog, so the registry is left
            ' as the test found it.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(mailKey, False)
        End Try
        Assert.Equal({"No default email client detected, unable to generate confirmation email"}, refused.ToArray())
        Dim drafts As String() = IO.Directory.GetFiles(outbox).Where(Function(f) Not before.Contains(f)).ToArray()
        ' Only the second press writes a draft.
        Assert.Single(drafts)
        Dim mail As String = IO.File.ReadAllText(drafts(0))
        ' The draft is read as MIME text; the Subject header line is found by its prefix.
        Dim subjectLine As String = mail.Split({vbCrLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("Subject: "))
        ' The subject is a UTF-8 base64 encoded word; stripping its =?utf-8?B? prefix and ?=
        ' suffix leaves the base64 to decode.
        Dim subject As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(subjectLine.Replace("Subject: =?utf-8?B?", "").Replace("?=", "")))
        ' The subject carries the clock's current date in short format and the broker code in
        ' parentheses.
        Assert.Equal("Client Trades " & Date.Now.ToShortDateString() & " (BRK02)", subject)
        ' Split on blank lines, block 2 is the base64 body of the first part; it is cut at the
        ' next line starting with the boundary's -- and decoded as UTF-8.
        Dim bodyText As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(mail.Split({vbCrLf & vbCrLf}, StringSplitOptions.None)(2).Split({vbCrLf & "--"}, StringSplitOptions.None)(0)))
        ' The body names the executing firm by code and name.
        Assert.Contains("Executing Firm: BRK02 - Epsilon Securities", bodyText)
    End Sub

    ' EQUITY > Generate Broker Confirmation: a stock the broker bought for two funds and also sold
    ' for one gets a column of each; each fund's cell shows its own allocation in that column, so
    ' the funds' cells add up to the column's total done.
    <Fact>
    Public Sub BrokerConfirmationEmailShowsEachFundsAllocationsAddingUpToTheTotalDone()
        SignIn()
        Dim outbox As String = Microsoft.Office.Interop.Outlook.MailItem.OutboxFolder
        IO.Directory.CreateDirectory(outbox)
        Dim before As New HashSet(Of String)(IO.Directory.GetFiles(outbox))
        ' Adds a sale of stock 5819 for FUND01 through broker BRK02, marked Uploaded A with its
        ' own order group, so the stock gets a SELL column beside its buys.
        AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", "STKE5819S1", "qFundCode", "FUND01", "qStockCode", "5819", "qCPCode", "BRK02", "qTrnCode", "SS", "AlloQty", 1000D, "AlloPrice", 20.5D, "Uploaded", "A", "OrderGrpID", "GRPE0005819S")
        Dim frmRadarStockGenerateBrokerConfirmationEmail As New ObreRo.FormRadarStockGenBroComEmail()
        Try
            ' A mail program is registered from the start, so one press writes the draft.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Mail", "", "Mail stand-in")
            OpenDialog(frmRadarStockGenerateBrokerConfirmationEmail, Sub()
                                                                         Find(Of FendarenControls.FendarenLookUpEdit)(frmRadarStockGenerateBrokerConfirmationEmail, "CmbCounterParty").SetMyValue("BRK02")
                                                                         Press(frmRadarStockGenerateBrokerConfirmationEmail, "BtnGen")
                                                                     End Sub)
        Finally
            ' Both the registry key and the inserted sale are removed whatever happens.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Clients\Mail", False)
            AppServer.Store.Delete("FoEqtPositionTrn", "qStkTrnID", "STKE5819S1")
        End Try
        ' Single fails unless exactly one new draft was written.
        Dim mail As String = IO.File.ReadAllText(IO.Directory.GetFiles(outbox).Single(Function(f) Not before.Contains(f)))
        Dim bodyText As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(mail.Split({vbCrLf & vbCrLf}, StringSplitOptions.None)(2).Split({vbCrLf & "--"}, StringSplitOptions.None)(0)))
        ' A cell of "-" counts as 0; others are parsed with NumberStyles.Number, which accepts
        ' thousands separators, so "3,000.00" reads as 3000.
        Dim qty As Func(Of String, Decimal) = Function(cell) If(cell = "-", 0D, Decimal.Parse(cell, Globalization.NumberStyles.Number))
        ' Singleline lets . span line breaks and the lazy .*? stops each match at its own
        ' </TABLE>, giving one match per table.
        Dim sections = Text.RegularExpressions.Regex.Matches(bodyText, "<TABLE.*?</TABLE>", Text.RegularExpressions.RegexOptions.Singleline).Cast(Of Text.RegularExpressions.Match)().ToList()
        Assert.NotEmpty(sections)
        ' The inserted sale must show up as a SELL somewhere in the body.
        Assert.Contains("SELL", bodyText)
        ' Each table's rows are turned into lists of cell text, with any tags inside a cell
        ' stripped.
        For Each section In sections
            ' the rows' cells: stock names, BUY / SELL, a row a fund, Total Done, Price Done
            Dim rows = Text.RegularExpressions.Regex.Matches(section.Value, "<TR>(.*?)</TR>", Text.RegularExpressions.RegexOptions.Singleline).Cast(Of Text.RegularExpressions.Match)().Select(Function(r) Text.RegularExpressions.Regex.Matches(r.Value, "<TD[^>]*>(.*?)</TD>").Cast(Of Text.RegularExpressions.Match)().Select(Function(c) Text.RegularExpressions.Regex.Replace(c.Groups(1).Value, "<[^>]+>", "")).ToList()).ToList()
            ' The first two rows and the last two are dropped, leaving the fund rows; in a six-row
            ' table those are rows 2 and 3.
            Dim funds = rows.Skip(2).Take(rows.Count - 4).ToList()
            ' Column 0 holds the row labels, so quantities start at column 1.
            For column As Integer = 1 To rows(0).Count - 1
                ' rows(Count - 2) is the Total Done row; its cell must equal the sum of the fund
                ' cells in the same column.
                Assert.Equal(qty(rows(rows.Count - 2)(column)), funds.Sum(Function(f) qty(f(column))))
            Next
        Next
    End Sub

    ' EQUITY > Order Amendment: picking the stock opens its order list; the order group picked
    ' there is loaded with its funds; a fund's rule maximum opens its limit details; saving with
    ' every quantity 0 is refused; new quantities, price and broker are saved to the orders.
    <Fact>
    Public Sub OrderAmendmentLoadsThePickedOrderGroupAndSavesNewQuantitiesPriceAndBroker()
        SignIn()
        Dim UCRSOrderAmendment As New ObreRo.UcRSOrderAmendment
        Dim limitTitle As String = Nothing, listed As Integer = 0, zeroRefused As List(Of String) = Nothing
        OpenTab(UCRSOrderAmendment, "Order Amendment", Sub()
                                                           ' Registered before the stock is picked, since
                                                           ' picking it opens the order list; the handler
                                                           ' counts the listed groups and double-clicks to pick
                                                           ' one.
                                                           WhenShown(Of ObreRo.FormRadarStockOrderList)(Sub(list)
                                                                                                           listed = View(list, "GridOrderList").RowCount
                                                                                                           DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList"))
                                                                                                       End Sub)
                                                           ' Setting the stock's EditValue is the pick that
                                                           ' opens the order list.
                                                           Find(Of LookUpEdit)(UCRSOrderAmendment, "CmbStock").EditValue = "5225"
                                                           Dim grid As GridView = View(UCRSOrderAmendment, "GridOrderAmend")
                                                           ' Checked inside the callback while the screen still
                                                           ' holds the picked group: two funds, with the broker
                                                           ' and security names filled from it.
                                                           Assert.Equal(2, grid.RowCount)
                                                           Assert.Equal("Epsilon Securities", Find(Of TextEdit)(UCRSOrderAmendment, "TxtCPName").Text)
                                                           Assert.Equal("IHH Healthcare Berhad", Find(Of LabelControl)(UCRSOrderAmendment, "LblSecurityName").Text)
                                                           Assert.Equal(0, Find(Of ComboBoxEdit)(UCRSOrderAmendment, "CmbTranType").SelectedIndex)

                                                           ' The rule maximum of the first fund: its limit details.
                                                           WhenShown(Of ObreRo.FormLimitDetails)(Sub(f) limitTitle = f.Text)
                                                           ' The focused row and column decide which cell the
                                                           ' double click hits: row 0's RuleMax opens the limit
                                                           ' details, whose title names the fund and stock.
                                                           grid.FocusedRowHandle = 0
                                                           grid.FocusedColumn = grid.Columns("RuleMax")
                                                           DoubleClickGrid(Find(Of GridControl)(UCRSOrderAmendment, "GridOrderAmend"))

                                                           ' Both funds at 0 make the save refused with
                                                           ' Str_0Quantity.
                                                           grid.SetRowCellValue(0, "Quantity", 0)
                                                           grid.SetRowCellValue(1, "Quantity", 0)
                                                           ' Cleared so zeroRefused holds only the refusal of
                                                           ' this save.
                                                           Messages.Clear()
                                                           Press(UCRSOrderAmendment, "BtnSave")
                                                           zeroRefused = Messages.ToList()

                                                           ' New quantities, price and broker, saved by the
                                                           ' second press.
                                                           grid.SetRowCellValue(0, "Quantity", 4000)
                                                           grid.SetRowCellValue(1, "Quantity", 1500)
                                                           Find(Of TextEdit)(UCRSOrderAmendment, "TxtPrice").Text = "8.60"
                                                           Find(Of FendarenControls.FendarenLookUpEdit)(UCRSOrderAmendment, "CmbBroker").SetMyValue("BRK01")
                                                           Messages.Clear()
                                                           Press(UCRSOrderAmendment, "BtnSave")
                                                       End Sub)
        Assert.Equal(2, listed)
        Assert.Equal("Limit Details - FUND01 / 5225", limitTitle)
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_0Quantity}, zeroRefused.ToArray())
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_SuccessfullySaved_Order}, Messages.ToArray())
        ' The group's orders sorted by fund code, FUND01 first, to match the expected arrays.
        Dim saved As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select("OrderGrpID = 'GRPE0005225A'", "qFundCode")
        Assert.Equal({4000.0, 1500.0}, saved.Select(Function(r) CDbl(r("OrderQty"))).ToArray())
        Assert.All(saved, Sub(r)
                              Assert.Equal(8.6, CDbl(r("OrderPrice")))
                              Assert.Equal("BRK01", CStr(r("qCPCode")))
                              ' KeyInBy is the signed-in user.
                              Assert.Equal("admin", CStr(r("KeyInBy")))
                          End Sub)
        ' FUND01's order cost is its new quantity at the new price: 4,000 × 8.60 = 34,400.
        Assert.Equal(34400.0, CDbl(saved(0)("OrderCost")))
    End Sub

    ' EQUITY > Order Amendment: the screen starts on the business date, not the clock's date.
    <Fact>
    Public Sub OrderAmendmentStartsOnTheBusinessDate()
        SignIn()
        Dim UCRSOrderAmendment As New ObreRo.UcRSOrderAmendment
        Dim tradeDate As Date, settleDate As Date
        OpenTab(UCRSOrderAmendment, "Order Amendment", Sub()
                                                           ' Both dates are read as the screen opens, before
                                                           ' anything is changed.
                                                           tradeDate = Find(Of DateEdit)(UCRSOrderAmendment, "DtTradeDate").DateTime
                                                           settleDate = Find(Of DateEdit)(UCRSOrderAmendment, "DtSettleDate").DateTime
                                                       End Sub)
        ' GetBoBizDate(0, 0) gives the local business date the screen must start on, whatever the
        ' clock says.
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Assert.Equal(bizDate, tradeDate)
        Assert.Equal(bizDate, settleDate)
    End Sub

    ' EQUITY > Order Amendment: when the server refuses the update of the orders, the error is
    ' shown and the save is not reported done.
    <Fact>
    Public Sub OrderAmendmentWhoseUpdateFailsIsNotReportedSaved()
        SignIn()
        Dim UCRSOrderAmendment As New ObreRo.UcRSOrderAmendment
        ' The stored AlloCost column of the orders table.
        Dim stored As DataColumn = AppServer.Store.Table("FoEqtPositionTrn").Columns("AlloCost")
        OpenTab(UCRSOrderAmendment, "Order Amendment", Sub()
                                                           WhenShown(Of ObreRo.FormRadarStockOrderList)(Sub(list) DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList")))
                                                           Find(Of LookUpEdit)(UCRSOrderAmendment, "CmbStock").EditValue = "5225"
                                                           Messages.Clear()
                                                           ' A read-only DataColumn throws ReadOnlyException
                                                           ' when a value is written, so the update of the
                                                           ' orders fails during this save.
                                                           stored.ReadOnly = True
                                                           Try
                                                               Press(UCRSOrderAmendment, "BtnSave")
                                                           Finally
                                                               ' Made writable again in Finally so later tests can
                                                               ' save orders.
                                                               stored.ReadOnly = False
                                                           End Try
                                                       End Sub)
        ' Some message must show the error, and none may be the saved message.
        Assert.NotEmpty(Messages)
        Assert.DoesNotContain(FendarenMultilingual.Class_EN_US.Str_SuccessfullySaved_Order, Messages)
    End Sub

    ' PRIVATE BANKING > EQT Print Confirmation: the purchase and sale confirmation of every
    ' transaction code, on the local layout and business date.
    <Fact>
    Public Sub EqtPrintConfirmationShowsTheLocalReportOfAllTransactions()
        SignIn()
        Dim uc As New ObreRo.UcRSPrintComfirmation
        ' ALL asks for every transaction code; the report receives it as parameter 2 with the
        ' value *.
        ObreRo.UcRSPrintComfirmation.SetTrnCode("ALL")
        ' 0 is the local side, matching the local business date and layout checked below.
        ObreRo.UcRSPrintComfirmation.SetLocalForeign(0)
        Dim report As ReportDocument = Nothing
        OpenTab(uc, "Purchase and Sale Transaction Confirmation", Sub()
                                                                     report = CType(Find(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(uc, "CrystalReportViewer").ReportSource, ReportDocument)
                                                                 End Sub)
        Assert.Empty(Messages)
        Dim localDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Assert.Equal("Report/crRSBrokerConfirmationAllTran_Local.rpt", report.FilePath)
        Assert.Equal(FendarenMultilingual.Class_EN_US.Str_TransactionListingon & localDate.ToString("d"), CStr(Parameter(report, 0)))
        Assert.Equal("*", CStr(Parameter(report, 2)))
    End Sub

    ' PORTFOLIO > Universal Product Transaction: a new product bought for two funds; saving while
    ' the funds' units fall short of the deal's is refused; with the funds' limits and NAV filled
    ' in by the server, the deal is saved as one position transaction a fund and the product is
    ' created.
    <Fact>
    Public Sub UniversalProductTransactionBuysANewProductForTwoFunds()
        SignIn()
        Dim ucTemp As New ObreRo.UcRPUniversalProductTran
        ' A fresh code each run, GEN and six upper-case hex digits of a new Guid, so the product
        ' created here does not clash with one left by an earlier run.
        Dim stockCode As String = "GEN" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        Dim shortRefused As List(Of String) = Nothing, cost As String = Nothing, proceed As String = Nothing
        Dim firstRow As DataRow = Nothing
        OpenTab(ucTemp, "Universal Product Transaction", Sub()
                                                            ' Ticking chkNew makes the screen create the product
                                                            ' from the code and name typed.
                                                            Find(Of CheckEdit)(ucTemp, "chkNew").Checked = True
                                                            Find(Of TextEdit)(ucTemp, "txtNewStockCode").Text = stockCode
                                                            Find(Of MemoEdit)(ucTemp, "mmStockName").Text = "Healthcare structured note"
                                                            Find(Of FendarenControls.FendarenLookUpEdit)(ucTemp, "cmbDerType").SetMyValue("NOTE")
                                                            Find(Of FendarenControls.FendarenLookUpEdit)(ucTemp, "cmbRiskCP").SetMyValue("BRK01")
                                                            Find(Of FendarenControls.FendarenLookUpEdit)(ucTemp, "cmbCurrency").SetMyValue("MYR")
                                                            ' Unit, price and expenses give cost 1,000 × 1.5 =
                                                            ' 1,500 and proceeds -(1,500 + 30) = -1,530, the
                                                            ' values captured next.
                                                            Find(Of TextEdit)(ucTemp, "txtUnit").Text = "1000"
                                                            Find(Of TextEdit)(ucTemp, "txtPrice").Text = "1.5"
                                                            Find(Of TextEdit)(ucTemp, "txtExpenses").Text = "30"
                                                            cost = Find(Of TextEdit)(ucTemp, "txtCost").Text
                                                            proceed = Find(Of TextEdit)(ucTemp, "txtProceed").Text
                                                            Dim gcUPT As GridControl = Find(Of GridControl)(ucTemp, "gcUPT")
                                                            Dim gvUPT As GridView = CType(gcUPT.MainView, GridView)
                                                            ' The row is focused before each cell is set, as it
                                                            ' is while the user types into it.
                                                            gvUPT.FocusedRowHandle = 0
                                                            gvUPT.SetRowCellValue(0, "qFundCode", "FUND01")
                                                            gvUPT.FocusedRowHandle = 0
                                                            gvUPT.SetRowCellValue(0, "UnitFaceValue", 600)
                                                            ' The first row is kept to check the values filled
                                                            ' in for FUND01 once its units are entered.
                                                            firstRow = CType(gcUPT.DataSource, DataTable).Rows(0)
                                                            ' Only 600 of the deal's 1,000 units are given to
                                                            ' funds, so this save is refused.
                                                            Press(ucTemp, "btnSave")
                                                            shortRefused = Messages.ToList()

                                                            ' Enter in the rows adds the second row that is
                                                            ' filled next.
                                                            PressKeyInGrid(gcUPT, Keys.Enter)
                                                            gvUPT.FocusedRowHandle = 1
                                                            gvUPT.SetRowCellValue(1, "qFundCode", "FUND02")
                                                            gvUPT.FocusedRowHandle = 1
                                                            ' 600 + 400 now match the deal's 1,000 units.
                                                            gvUPT.SetRowCellValue(1, "UnitFaceValue", 400)
                                                            ' Cleared so Messages holds only the second save's
                                                            ' result.
                                                            Messages.Clear()
                                                            Press(ucTemp, "btnSave")
                                                        End Sub)
        ' Text read straight after the entries, before any fund was chosen.
        Assert.Equal("1500", cost)
        Assert.Equal("-1530", proceed)
        ' FUND01's share of the proceeds is -1,530 × 600 / 1,000 = -918; FUND02's, asserted below,
        ' is -1,530 × 400 / 1,000 = -612.
        Assert.Equal(-918.0, CDbl(firstRow("NetProceed")))
        ' NAV and the limit are filled in from the server for the fund chosen.
        Assert.Equal(50000000.0, CDbl(firstRow("NAV")))
        ' The fund's adjusted maximum must exceed the 918 it would spend.
        Assert.True(CDbl(firstRow("MaxLimitAdj")) > 918)
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_DciPrincipalAmtValidate}, shortRefused.ToArray())
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_Saved}, Messages.ToArray())
        ' One stored position row per fund, sorted by fund code.
        Dim saved As DataRow() = AppServer.Store.Table("BoAAAPositionTrn").Select("qStockCode = '" & stockCode & "'", "qFundCode")
        Assert.Equal({"FUND01", "FUND02"}, saved.Select(Function(r) CStr(r("qFundCode"))).ToArray())
        Assert.Equal({600.0, 400.0}, saved.Select(Function(r) CDbl(r("UnitFaceValue"))).ToArray())
        Assert.Equal({-918.0, -612.0}, saved.Select(Function(r) CDbl(r("SCNetProceed"))).ToArray())
        Assert.All(saved, Sub(r)
                              ' Both rows share the transaction code GO, one ParcelID and the risk
                              ' counterparty chosen, as their broker.
                              Assert.Equal("GO", CStr(r("qTrnCode")))
                              Assert.Equal(CStr(saved(0)("ParcelID")), CStr(r("ParcelID")))
                              Assert.Equal("BRK01", CStr(r("qCPCode")))
                          End Sub)
        ' The new product is also created in aaAAASecuritySdf under the code and name typed.
        Assert.Equal("Healthcare structured note", CStr(AppServer.Store.Table("aaAAASecuritySdf").Select("qStockCode = '" & stockCode & "'").Single()("StockName")))
    End Sub

    ' EQUITY > Re-Allocation: picking the stock opens its allocated orders; the group picked there is
    ' loaded with what each fund was allocated; saving while the units allocated fall short of the
    ' units done is refused; the new split is saved to the orders.
    <Fact>
    Public Sub ReAllocationSplitsTheUnitsDoneAnewBetweenTheFunds()
        SignIn()
        Dim UCRsReAllocation As New ObreRo.UcRSReAllocation
        Dim shortRefused As List(Of String) = Nothing, listed As Integer = 0
        Dim totalOrder As String = Nothing, unitDone As String = Nothing, broker As String = Nothing, loaded As List(Of String) = Nothing
        OpenTab(UCRsReAllocation, "Re-Allocation", Sub()
                                                       ' As in the order amendment test, the handler is
                                                       ' registered before the stock pick opens the list.
                                                       WhenShown(Of ObreRo.FormRadarStockOrderList)(Sub(list)
                                                                                                       listed = View(list, "GridOrderList").RowCount
                                                                                                       DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList"))
                                                                                                   End Sub)
                                                       Find(Of LookUpEdit)(UCRsReAllocation, "CmbStock").EditValue = "5819"
                                                       Dim grid As GridView = View(UCRsReAllocation, "GridOrderAllocation")
                                                       ' Each fund's loaded quantity as fund=quantity, in
                                                       ' grid order.
                                                       loaded = Enumerable.Range(0, grid.RowCount).Select(Function(i) CStr(grid.GetRowCellValue(i, "qFundCode")) & "=" & CDbl(grid.GetRowCellValue(i, "Quantity"))).ToList()
                                                       totalOrder = Find(Of TextEdit)(UCRsReAllocation, "TxtTotalOrder").Text
                                                       unitDone = Find(Of TextEdit)(UCRsReAllocation, "TxtTotalUnitDone").Text
                                                       broker = Find(Of TextEdit)(UCRsReAllocation, "TxtCPName").Text
                                                       ' 3,500 + 1,000 = 4,500 of the 5,000 units done, so
                                                       ' the save is refused with the 500 left, formatted
                                                       ' 500.00, ahead of the message text.
                                                       grid.SetRowCellValue(0, "Quantity", 3500)
                                                       grid.SetRowCellValue(1, "Quantity", 1000)
                                                       Messages.Clear()
                                                       Press(UCRsReAllocation, "BtnSave")
                                                       shortRefused = Messages.ToList()
                                                       ' 3,500 + 1,500 = 5,000 units: the save goes
                                                       ' through.
                                                       grid.SetRowCellValue(1, "Quantity", 1500)
                                                       Messages.Clear()
                                                       Press(UCRsReAllocation, "BtnSave")
                                                   End Sub)
        Assert.Equal(2, listed)
        Assert.Equal({"FUND01=3000", "FUND02=2000"}, loaded.ToArray())
        ' Read as displayed, with thousands separator and two decimals.
        Assert.Equal("5,000.00", totalOrder)
        Assert.Equal("5,000.00", unitDone)
        Assert.Equal("Epsilon Securities", broker)
        Assert.Equal({"500.00" & FendarenMultilingual.Class_EN_US.Str_AllocateRemainingUnit}, shortRefused.ToArray())
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_ReAllocationCompleted}, Messages.ToArray())
        Dim saved As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select("OrderGrpID = 'GRPE0005819R'", "qFundCode")
        Assert.Equal({3500.0, 1500.0}, saved.Select(Function(r) CDbl(r("AlloQty"))).ToArray())
        ' Allocated market values at the VWAP of 20: 3,500 × 20 = 70,000 and 1,500 × 20 = 30,000.
        Assert.Equal({70000.0, 30000.0}, saved.Select(Function(r) CDbl(r("AlloMv"))).ToArray())
        Assert.All(saved, Sub(r)
                              Assert.Equal("PA", CStr(r("OmgeoFlag")))
                              Assert.Equal(20.0, CDbl(r("VWAP")))
                              Assert.Equal("admin", CStr(r("KeyInBy")))
                          End Sub)
    End Sub

    ' EQUITY > Re-Allocation: a fund's exchange rate entered as zero gives it no settled value.
    <Fact>
    Public Sub ReAllocationSettlesNothingAtAZeroExchangeRate()
        SignIn()
        Dim UCRsReAllocation As New ObreRo.UcRSReAllocation
        Dim settled As Object = Nothing
        OpenTab(UCRsReAllocation, "Re-Allocation", Sub()
                                                       WhenShown(Of ObreRo.FormRadarStockOrderList)(Sub(list) DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList")))
                                                       Find(Of LookUpEdit)(UCRsReAllocation, "CmbStock").EditValue = "5819"
                                                       Dim grid As GridView = View(UCRsReAllocation, "GridOrderAllocation")
                                                       ' A zero rate is entered on row 0 through the view
                                                       ' and that row's settled value is read straight
                                                       ' after.
                                                       grid.SetRowCellValue(0, "ERate", 0)
                                                       settled = grid.GetRowCellValue(0, "WSSettledValue")
                                                   End Sub)
        Assert.Equal(0.0, CDbl(settled))
    End Sub

    ' EQUITY > Single Fund: choosing the fund lists its equity holdings, each weighed in the fund's
    ' NAV at its last price; saving with no quantity ordered is refused.
    <Fact>
    Public Sub SingleFundOrderListsTheFundsHoldingsAndRefusesAnEmptyOrder()
        SignIn()
        Dim UCOrderSingleFund As New ObreRo.UcRSOrderSingleFund
        Dim listed As DataTable = Nothing, fundName As String = Nothing, fundValue As String = Nothing
        OpenTab(UCOrderSingleFund, "Order Single Fund", Sub()
                                                            Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(UCOrderSingleFund, "CmbFundCode")
                                                            ' The fund is chosen, then Validated is raised as
                                                            ' leaving the field raises it; the listing checked
                                                            ' below is read after that.
                                                            fund.SetMyValue("FUND03")
                                                            ' the user leaves the field
                                                            GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fund, {EventArgs.Empty})
                                                            ' The grid's bound table, kept for the checks on
                                                            ' each holding.
                                                            listed = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                            fundName = Find(Of TextEdit)(UCOrderSingleFund, "TxtFundName").Text
                                                            fundValue = Find(Of TextEdit)(UCOrderSingleFund, "TxtFundValue").Text
                                                            Messages.Clear()
                                                            ' Nothing is ordered yet, so the save is refused
                                                            ' with Str_0Quantity.
                                                            Press(UCOrderSingleFund, "btnSave")
                                                        End Sub)
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_0Quantity}, Messages.ToArray())
        Assert.Equal("Global Balanced Fund", fundName)
        ' The fund value as displayed, with separators and two decimals.
        Assert.Equal("8,000,000.00", fundValue)
        ' Single fails unless the stock is listed exactly once.
        Dim ihh As DataRow = listed.Select("qStockCode = '5225'").Single()
        Assert.Equal(2000.0, CDbl(ihh("CurrentHolding")))
        Assert.Equal(0.213, CDbl(ihh("CPercent")))
        ' Veto is compared as its text.
        Assert.Equal("True", CStr(ihh("Veto")))
        Dim bank As DataRow = listed.Select("qStockCode = '5819'").Single()
        Assert.Equal(1000.0, CDbl(bank("CurrentHolding")))
        Assert.Equal(0.2512, CDbl(bank("CPercent")))
    End Sub

    ' EQUITY > Single Fund: choosing another fund and answering No to the reset keeps the loaded fund
    ' in the fund box, beside its orders.
    <Fact>
    Public Sub SingleFundOrderKeepsTheLoadedFundWhenTheResetIsRefused()
        SignIn()
        Dim UCOrderSingleFund As New ObreRo.UcRSOrderSingleFund
        Dim shownFund As String = Nothing, listed As DataTable = Nothing, loaded As DataTable = Nothing
        OpenTab(UCOrderSingleFund, "Order Single Fund", Sub()
                                                            Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(UCOrderSingleFund, "CmbFundCode")
                                                            ' leave raises the protected OnValidated by
                                                            ' reflection, as the user leaving the field does.
                                                            Dim leave = Sub() GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fund, {EventArgs.Empty})
                                                            fund.SetMyValue("FUND03")
                                                            leave()
                                                            ' The table bound once FUND03 is loaded.
                                                            loaded = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                            fund.SetMyValue("FUND01")
                                                            ' No is queued as the answer to the reset question
                                                            ' asked when another fund is chosen.
                                                            Answers.Enqueue(DialogResult.No)
                                                            leave()
                                                            shownFund = fund.Text
                                                            listed = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                        End Sub)
        ' Same checks the very DataTable object: the grid was not rebound to FUND01's holdings.
        Assert.Same(loaded, listed)
        ' The fund box shows FUND03 again, beside the orders still loaded.
        Assert.Equal("FUND03", shownFund)
    End Sub

    ' Loads the fund on the single fund screen, as the user choosing it and leaving the field.
    Private Shared Sub LoadSingleFund(ByVal screen As ObreRo.UcRSOrderSingleFund, ByVal fundCode As String)
        ' Choosing the code and then Leave completes the choice the way the tests above do with
        ' OnValidated.
        Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(screen, "CmbFundCode")
        fund.SetMyValue(fundCode)
        Leave(fund)
    End Sub

    ' EQUITY > Single Fund: with the grid sorted by stock, descending, a quantity typed on IHH's row
    ' is routed to that row's broker, not to the row at the same place in the table.
    <Fact>
    Public Sub SingleFundOrderQuantityTypedInASortedGridGoesToThatStocksRow()
        SignIn()
        Dim UCOrderSingleFund As New ObreRo.UcRSOrderSingleFund
        Dim edited As DataRow = Nothing, others As DataRow() = Nothing
        OpenTab(UCOrderSingleFund, "Order Single Fund", Sub()
                                                            LoadSingleFund(UCOrderSingleFund, "FUND03")
                                                            Dim grid As GridView = View(UCOrderSingleFund, "GridOrder")
                                                            ' A descending sort on qStockCode makes row handles
                                                            ' differ from table indexes.
                                                            grid.Columns("qStockCode").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                                            Dim listed As DataTable = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                            edited = listed.Select("qStockCode = '5225'").Single()
                                                            ' Guards the test: if the handle equalled the index,
                                                            ' a quantity sent to the wrong row could go
                                                            ' unnoticed.
                                                            Assert.NotEqual(listed.Rows.IndexOf(edited), grid.GetRowHandle(listed.Rows.IndexOf(edited)))
                                                            ' The quantity is set on the handle GetRowHandle
                                                            ' gives for the row's table index, the row the user
                                                            ' sees as stock 5225.
                                                            grid.SetRowCellValue(grid.GetRowHandle(listed.Rows.IndexOf(edited)), "OrderQty", 1000)
                                                            ' Every other row is gathered by reference to check
                                                            ' below that it got nothing.
                                                            others = listed.Rows.Cast(Of DataRow).Where(Function(r) r IsNot edited).ToArray()
                                                        End Sub)
        ' The typed 1,000 goes to the first broker of stock 5225's own row.
        Assert.Equal(1000.0, CDbl(edited("Broker1")))
        ' Broker1 is read through Val of its text, so an empty cell counts as 0.
        Assert.All(others, Sub(r) Assert.Equal(0.0, Val(r("Broker1").ToString)))
    End Sub

    ' EQUITY > Single Fund: a sell of 1,000 IHH routed to the first broker, then raised above the
    ' holding of 2,000, is refused: the quantity and its broker allocation both go back to 0.
    <Fact>
    Public Sub SingleFundSellAboveTheHoldingClearsTheBrokerAllocationWithTheQuantity()
        SignIn()
        Dim UCOrderSingleFund As New ObreRo.UcRSOrderSingleFund
        Dim ihh As DataRow = Nothing, refused As List(Of String) = Nothing
        OpenTab(UCOrderSingleFund, "Order Single Fund", Sub()
                                                            LoadSingleFund(UCOrderSingleFund, "FUND03")
                                                            Dim grid As GridView = View(UCOrderSingleFund, "GridOrder")
                                                            Dim listed As DataTable = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                            ' The handle of stock 5225's row, found through its
                                                            ' index in the table.
                                                            Dim handle As Integer = grid.GetRowHandle(listed.Rows.IndexOf(listed.Select("qStockCode = '5225'").Single()))
                                                            ' SELL first, so the quantity is checked against the
                                                            ' holding of 2,000.
                                                            grid.SetRowCellValue(handle, "BuySell", "SELL")
                                                            ' 1,000 is within the holding and goes to the first
                                                            ' broker.
                                                            grid.SetRowCellValue(handle, "OrderQty", 1000)
                                                            Messages.Clear()
                                                            ' 3,000 exceeds the 2,000 held, so the screen
                                                            ' refuses it with Str_QuantityMoreThanHolding.
                                                            grid.SetRowCellValue(handle, "OrderQty", 3000)
                                                            refused = Messages.ToList()
                                                            ' The table is read from the grid again after the
                                                            ' edits before the row is taken.
                                                            listed = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                            ihh = listed.Select("qStockCode = '5225'").Single()
                                                        End Sub)
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_QuantityMoreThanHolding}, refused.ToArray())
        Assert.Equal(0.0, CDbl(ihh("OrderQty")))
        ' The broker allocation is cleared along with the quantity rather than left at 1,000.
        Assert.Equal(0.0, CDbl(ihh("Broker1")))
    End Sub

    ' EQUITY > Single Fund: when the user's first favourite broker is not one that deals, a buy
    ' worked out from a target percent goes to the first valid broker, as a typed quantity does.
    <Fact>
    Public Sub SingleFundTargetPercentOrderGoesToTheFirstValidBroker()
        SignIn()
        ' The admin user's favourite brokers; Single fails unless there is exactly one such row.
        Dim favourite As DataRow = AppServer.Store.Table("_FoEqtFavBrokerPdf").Select("U_ID = 'admin'").Single()
        ' Kept to be put back in Finally.
        Dim firstBroker As Object = favourite("Broker1")
        Dim ihh As DataRow = Nothing
        ' Blanking Broker1 makes the first favourite one that cannot deal.
        favourite("Broker1") = ""
        Try
            Dim UCOrderSingleFund As New ObreRo.UcRSOrderSingleFund
            OpenTab(UCOrderSingleFund, "Order Single Fund", Sub()
                                                                LoadSingleFund(UCOrderSingleFund, "FUND03")
                                                                Dim grid As GridView = View(UCOrderSingleFund, "GridOrder")
                                                                Dim listed As DataTable = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                                Dim handle As Integer = grid.GetRowHandle(listed.Rows.IndexOf(listed.Select("qStockCode = '5225'").Single()))
                                                                ' BUY is set before the target percent, so the
                                                                ' percent is worked out into a buy quantity.
                                                                grid.SetRowCellValue(handle, "BuySell", "BUY")
                                                                listed = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                                ' One more than the current percent, so a positive
                                                                ' quantity has to be bought.
                                                                grid.SetRowCellValue(handle, "TPercent", CDbl(listed.Select("qStockCode = '5225'").Single()("CPercent")) + 1)
                                                                listed = CType(Find(Of GridControl)(UCOrderSingleFund, "GridOrder").DataSource, DataTable)
                                                                ihh = listed.Select("qStockCode = '5225'").Single()
                                                            End Sub)
        Finally
            favourite("Broker1") = firstBroker
        End Try
        ' A quantity came out of the percent, none of it on the blanked first broker and all of it
        ' on brokers 2 to 5.
        Assert.True(CDbl(ihh("OrderQty")) > 0)
        Assert.Equal(0.0, CDbl(ihh("Broker1")))
        Assert.Equal(CDbl(ihh("OrderQty")), CDbl(ihh("Broker2")) + CDbl(ihh("Broker3")) + CDbl(ihh("Broker4")) + CDbl(ihh("Broker5")))
    End Sub

    ' EQUITY > Order Amendment: with the funds sorted descending, a quantity typed on FUND01's row is
    ' FUND01's; FUND02 keeps its own.
    <Fact>
    Public Sub OrderAmendmentQuantityTypedInASortedGridGoesToThatFundsRow()
        SignIn()
        Dim UCRSOrderAmendment As New ObreRo.UcRSOrderAmendment
        Dim listed As DataTable = Nothing, fund02 As Double
        OpenTab(UCRSOrderAmendment, "Order Amendment", Sub()
                                                           WhenShown(Of ObreRo.FormRadarStockOrderList)(Sub(list) DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList")))
                                                           Find(Of LookUpEdit)(UCRSOrderAmendment, "CmbStock").EditValue = "5225"
                                                           Dim grid As GridView = View(UCRSOrderAmendment, "GridOrderAmend")
                                                           ' A descending sort on fund code puts FUND02 before
                                                           ' FUND01, so FUND01's handle differs from its table
                                                           ' index, as the next assert checks.
                                                           grid.Columns("qFundCode").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                                                           listed = CType(Find(Of GridControl)(UCRSOrderAmendment, "GridOrderAmend").DataSource, DataTable)
                                                           Dim fund01 As Integer = listed.Rows.IndexOf(listed.Select("qFundCode = 'FUND01'").Single())
                                                           Assert.NotEqual(fund01, grid.GetRowHandle(fund01))
                                                           ' FUND02's quantity before the edit, to show
                                                           ' afterwards that it is untouched.
                                                           fund02 = CDbl(listed.Select("qFundCode = 'FUND02'").Single()("Quantity"))
                                                           ' 3,500 is typed on the row the grid shows as
                                                           ' FUND01.
                                                           grid.SetRowCellValue(grid.GetRowHandle(fund01), "Quantity", 3500)
                                                       End Sub)
        Assert.Equal(3500.0, CDbl(listed.Select("qFundCode = 'FUND01'").Single()("Quantity")))
        Assert.Equal(fund02, CDbl(listed.Select("qFundCode = 'FUND02'").Single()("Quantity")))
    End Sub

    ' EQUITY > Order Amendment with the daily threshold shown per order: a sell order group of the
    ' business date, loaded unchanged, leaves the day's purchase level as the server gives it (its
    ' stored sale is taken out, and the grid's sale put back), and saving it breaches no threshold
    ' tier 20,000 above that level.
    <Fact>
    Public Sub OrderAmendmentOfAnUnchangedSellShowsTheDaysPurchaseLevel()
        SignIn()
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' Sorted by S_Name, which DataTable compares case-insensitively by default, DailyThresHold
        ' comes before DailyThresholdAlertLevel since it is its prefix; settings(0) and
        ' settings(1) rely on that order.
        Dim settings As DataRow() = AppServer.Store.Table("_Setting").Select("S_Name IN ('DailyThresHold', 'DailyThresholdAlertLevel')", "S_Name")
        ' Old values kept to be put back in Finally.
        Dim oldSettings As Object() = settings.Select(Function(r) r("S_Value")).ToArray()
        Dim orders As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select("OrderGrpID = 'GRPE0005225A'")
        ' Each order's transaction code and trade date, kept in the same order as orders.
        Dim oldOrders As Object()() = orders.Select(Function(r) New Object() {r("qTrnCode"), r("TradeDate")}).ToArray()
        Dim tier As DataRow = AppServer.Store.Table("aaAAAThresholdTierSdf").Select("qTierID = 'T1'").Single()
        Dim oldTier As Object = tier("Amount")
        Dim shown As String = Nothing, level As Double, saved As List(Of String) = Nothing
        ' Daily threshold on, with the alert level ORDER.
        settings(0)("S_Value") = "True"
        settings(1)("S_Value") = "ORDER"
        For Each r As DataRow In orders
            ' The group's orders become SS sales of the business date, so their stored sale counts
            ' in the day's level.
            r("qTrnCode") = "SS"
            r("TradeDate") = bizDate
        Next
        Try
            ' The day's purchase level as the server gives it, taken after the orders were
            ' changed.
            level = FendarenServiceRef.FendarenServices.RadarStockService.GetCurrentPurchaseLevel(bizDate)
            ' The tier sits 20,000 above that level, so saving the unchanged sale must not reach
            ' it.
            tier("Amount") = level + 20000
            Dim UCRSOrderAmendment As New ObreRo.UcRSOrderAmendment
            OpenTab(UCRSOrderAmendment, "Order Amendment", Sub()
                                                               WhenShown(Of ObreRo.FormRadarStockOrderList)(Sub(list) DoubleClickGrid(Find(Of GridControl)(list, "GridOrderList")))
                                                               Find(Of LookUpEdit)(UCRSOrderAmendment, "CmbStock").EditValue = "5225"
                                                               shown = Find(Of LabelControl)(UCRSOrderAmendment, "LblCPLAmt").Text
                                                               Messages.Clear()
                                                               Press(UCRSOrderAmendment, "BtnSave")
                                                               saved = Messages.ToList()
                                                           End Sub)
        Finally
            ' Tier, settings and orders all go back whatever happened on the screen.
            tier("Amount") = oldTier
            settings(0)("S_Value") = oldSettings(0)
            settings(1)("S_Value") = oldSettings(1)
            ' oldOrders(i) pairs with orders(i) since both were built from the same array.
            For i As Integer = 0 To orders.Length - 1
                orders(i)("qTrnCode") = oldOrders(i)(0)
                orders(i)("TradeDate") = oldOrders(i)(1)
            Next
        End Try
        ' The label shows RM and the level with two decimals and digit grouping, with no leading
        ' zero for amounts under 1.
        Assert.Equal("RM " & FormatNumber(level, 2, TriState.False, TriState.UseDefault, TriState.True), shown)
        ' Only the saved message: no threshold tier was breached.
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_SuccessfullySaved_Order}, saved.ToArray())
    End Sub

End Class
