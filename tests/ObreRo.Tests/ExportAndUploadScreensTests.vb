Imports ClosedXML.Excel
Imports DevExpress.XtraGrid
Imports ObreRo

' Screens that read a spreadsheet the user picks, export what they show to a file, compute a pivot or
' chart from their data, or export a report: each created as its ribbon handler creates it, the file
' picked through the screen's own file dialog, and what came back checked in the file or the server's store.
Public Class ExportAndUploadScreensTests

    ' PORTFOLIO > Transaction > Others > Special Index Rate, Upload: the rates of a sheet the user picks
    ' (value date, benchmark, rate from row 2 on) reach the server as index rates, once every row names a
    ' known benchmark; a sheet with an unknown benchmark is turned away with its row and nothing is sent.
    <Fact>
    Public Sub SpecialIndexRateUploadSendsTheRatesOfThePickedSheet()
        SignIn()
        Dim valueDate As Date = New Date(2031, 1, 1).AddDays(New Random().Next(0, 3000))
        Dim goodFile As String = Sheet({"Value Date", "Index Benchmark", "Rate"}, {valueDate, "COF1M", 3.25}, {valueDate, "COF3M", 3.5})
        Dim badFile As String = Sheet({"Value Date", "Index Benchmark", "Rate"}, {valueDate.AddDays(1), "COF1M", 2.5}, {valueDate.AddDays(1), "NOSUCH", 2.75})
        Dim UCRSPSetting As New UCSpIndexIntRate
        Tab(UCRSPSetting, "Special Index Rate",
            Sub()
                ChooseFile(badFile)
                Press(UCRSPSetting, "BtnUpload")
                Assert.Contains("Invalid Index Benchmark at Row 3 - NOSUCH", Messages)
                ChooseFile(goodFile)
                Press(UCRSPSetting, "BtnUpload")
                Assert.Contains("2 rate(s) uploaded.", Messages)
            End Sub)
        Dim stored = FendarenServiceRef.FendarenServices.CALSAVORateRefService.GetSpIndexRate("%%", valueDate, valueDate.AddDays(1))
        Assert.Equal({"COF1M 3.25", "COF3M 3.5"}, stored.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qIndexBenchmark")) & " " & CDbl(r("Rate"))).OrderBy(Function(s) s).ToArray())
        IO.File.Delete(goodFile)
        IO.File.Delete(badFile)
    End Sub

    ' EQUITY > Print > Send Dealing Instruction: Send exports the dealing instruction report of the broker,
    ' manager and trade date chosen to a PDF and puts it on an unsent mail (the report file itself is
    ' not in the tree: the report stand-in exports what it is given). A missing broker ends the send in
    ' the screen's own error handling, with no mail.
    <Fact>
    Public Sub DealingInstructionSendMailsThePdfOfTheChosenBrokerAndManager()
        SignIn()
        Dim outbox As String = Microsoft.Office.Interop.Outlook.MailItem.OutboxFolder
        IO.Directory.CreateDirectory(outbox)
        Dim before As New HashSet(Of String)(IO.Directory.GetFiles(outbox))
        Dim frmRadarStockDealingInstruction As New FormRadarStockDealingInstruction
        Dim stillOpen As Boolean
        OpenDialog(frmRadarStockDealingInstruction,
                   Sub()
                       Find(Of FendarenControls.FendarenLookUpEdit)(frmRadarStockDealingInstruction, "CmbManagerCode").SetMyValue("MANAGE01")
                       Press(frmRadarStockDealingInstruction, "BtnSend")
                       stillOpen = frmRadarStockDealingInstruction.Visible
                       Find(Of FendarenControls.FendarenLookUpEdit)(frmRadarStockDealingInstruction, "CmbCounterParty").SetMyValue("BRK01")
                       Find(Of DevExpress.XtraEditors.DateEdit)(frmRadarStockDealingInstruction, "DtpTradeDate").EditValue = New Date(2026, 3, 2)
                       Press(frmRadarStockDealingInstruction, "BtnSend")
                   End Sub)
        Assert.True(stillOpen)
        Dim mails As String() = IO.Directory.GetFiles(outbox).Where(Function(f) Not before.Contains(f)).ToArray()
        Assert.Single(mails)
        Dim mail As String = IO.File.ReadAllText(mails(0))
        Dim sReport As String = PdfText(Attachment(mail, "DealingInstruction.pdf"))
        Assert.Contains("(Report: CrDealingInstruction)", sReport)
        Assert.Contains("= BRK01)", sReport)
        Assert.Contains("= MANAGE01)", sReport)
        Assert.Contains("= admin)", sReport)
    End Sub

    ' CASH > Working > Cash Projection Summary, Load: the pivot adds up each fund's cash flows (its cash deals
    ' placed and maturing) per category, inflow or outflow, and settlement date, as running totals along the
    ' dates while Cumulative is ticked, day by day once it is not. It projects the ringgit (local) flows from
    ' the business date on (a deal placed before it brings only its maturity), its dates in date order, and the
    ' foreign currency choice the dollar deal's alone.
    <Fact>
    Public Sub CashProjectionSummaryAddsUpTheFlowsPerDateCumulativeOrNot()
        SignIn()
        Dim days As String() = FlowDays()
        Dim UC As New UCRCCashProjectionSummary
        Dim funds As String() = Nothing
        Dim dates As Date() = Nothing
        Dim cumulative As String() = Nothing
        Dim inflow As String() = Nothing
        Dim daily As String() = Nothing
        Dim foreign As String() = Nothing
        Tab(UC, "Cash Flow Projection",
            Sub()
                Press(UC, "btnLoad")
                funds = PivotFunds(UC)
                dates = PivotDates(UC)
                cumulative = PivotCells(UC, "FUND02", "Outflow", days)
                inflow = PivotCells(UC, "FUND02", "Inflow", days)
                Find(Of DevExpress.XtraEditors.CheckEdit)(UC, "chkCumalative").Checked = False
                daily = PivotCells(UC, "FUND02", "Outflow", days)
                Find(Of DevExpress.XtraEditors.ComboBoxEdit)(UC, "cmdForeign").EditValue = UC.strCmdForeignItem1
                Press(UC, "btnLoad")
                foreign = PivotCells(UC, "FUND02", "Outflow", days(1))
            End Sub)
        Assert.Contains("FUND02", funds)
        Assert.Equal(dates.OrderBy(Function(d) d).ToArray(), dates)
        Assert.Equal({"-100", "-140", "-140"}, cumulative)
        Assert.Equal({"520", "520", "625"}, inflow)
        Assert.Equal({"-100", "-40", ""}, daily)
        Assert.Equal({"-900"}, foreign)
    End Sub

    ' CASH > Working > Cash Projection Summary, a cell double-clicked: refused while Cumulative is ticked;
    ' once it is not, the drill-down lists that fund's flows falling on the cell's date: a deal placed, one maturing.
    <Fact>
    Public Sub CashProjectionSummaryDrillsDownToTheCellsFundAndDate()
        SignIn()
        Dim days As String() = FlowDays()
        Dim UC As New UCRCCashProjectionSummary
        Dim daily As String() = Nothing
        Dim drilled As DataTable = Nothing
        Tab(UC, "Cash Flow Projection",
            Sub()
                Press(UC, "btnLoad")
                DoubleClickPivot(UC, "FUND02", days(0))
                Find(Of DevExpress.XtraEditors.CheckEdit)(UC, "chkCumalative").Checked = False
                daily = PivotCells(UC, "FUND02", "Outflow", days(0), days(1))
                WhenShown(Of FormRCCashProjectionDrillDown)(Sub(f) drilled = CType(Find(Of GridControl)(f, "GridControl1").DataSource, DataTable))
                DoubleClickPivot(UC, "FUND02", days(0))
            End Sub)
        Assert.Equal({"To show details, you must uncheck Cumalative Running Total."}, Messages.ToArray())
        Assert.Equal({"-100", "-40"}, daily)
        Assert.Equal({"J69P1 -100 Settlement", "J69P4 520 Maturity"}, drilled.Rows.Cast(Of DataRow).Select(Function(r) r("qTranID") & " " & CDec(r("AmountSC")).ToString("0") & " " & r("Type")).OrderBy(Function(x) x).ToArray())
    End Sub

    ' CASH > Working > Cash Projection Summary, To Excel: the pivot the screen shows is written to the
    ' .xlsx the user names, its figures as numbers.
    <Fact>
    Public Sub CashProjectionSummaryExportsThePivotToTheNamedWorkbook()
        SignIn()
        Dim days As String() = FlowDays()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "h7-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Dim UC As New UCRCCashProjectionSummary
        Tab(UC, "Cash Flow Projection",
            Sub()
                Press(UC, "btnLoad")
                ChooseFile(path)
                Press(UC, "btnToExcel")
                Assert.Contains("Data has been successfully exported to Excel.", Messages)
            End Sub)
        Using book As New XLWorkbook(path)
            Dim sheet = book.Worksheet(1)
            Dim header = sheet.Row(1).CellsUsed().Select(Function(c) c.GetString()).ToList()
            Assert.Equal({"Fund Name", "Fund Code", "Stock Currency", "Category"}, header.Take(4).ToArray())
            Dim outflow = sheet.RowsUsed().Single(Function(r) r.Cell(2).GetString() = "FUND02" AndAlso r.Cell(4).GetString() = "Outflow")
            Dim lastDate As Integer = header.IndexOf(header.Last(Function(h) h.StartsWith(days(2)))) + 1
            Assert.Equal(-100.0, outflow.Cell(lastDate - 2).GetDouble())
            Assert.Equal(-140.0, outflow.Cell(lastDate - 1).GetDouble())
            Assert.Equal(-140.0, outflow.Cell(lastDate).GetDouble())
        End Using
        IO.File.Delete(path)
    End Sub

    ' EQUITY > Order Data, To Bloomberg (the company exports orders to Bloomberg): the orders of the stock
    ' typed go through Excel to the .xlsx the user names, a header row of their columns and a row an
    ' order; with no stock typed there is nothing to export.
    <Fact>
    Public Sub OrderDataExportsTheStocksOrdersForBloombergThroughExcel()
        SignIn()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "h7-" & Guid.NewGuid().ToString("N") & ".xlsx")
        AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "BloombergExport", "S_Value", "True")
        Try
            Dim UcRSOrderData As New UcRSOrderData
            Tab(UcRSOrderData, "Order Data",
                Sub()
                    Press(UcRSOrderData, "BtnToBloomberg")
                    Assert.Equal({"No Record To Export"}, Messages.ToArray())
                    Find(Of Control)(UcRSOrderData, "CmbStock").Text = "6888"
                    ChooseFile(path)
                    Press(UcRSOrderData, "BtnToBloomberg")
                End Sub)
        Finally
            AppServer.SdfStore.Upsert("_Setting", 1, "S_Name", "BloombergExport", "S_Value", "False")
        End Try
        Using book As New XLWorkbook(path)
            Dim rows = book.Worksheet(1).RowsUsed().Select(Function(r) String.Join(" ", r.Cells(1, 4).Select(Function(c) c.GetString()))).ToArray()
            Assert.Equal({"qFundCode qStockCode OrderQty OrderPrice", "FUND01 6888 12000 4.15", "FUND02 6888 8000 4.2"}, rows)
        End Using
        IO.File.Delete(path)
    End Sub

    ' PORTFOLIO > Setting > Holiday, Upload Holidays: each row of the sheet the user picks (date, description,
    ' state, country) adds a holiday, or renames the one already on that day; a row whose date is not a
    ' date is skipped.
    <Fact>
    Public Sub HolidayUploadAddsTheSheetsHolidaysAndRenamesOnesAlreadyThere()
        SignIn()
        Dim day As Date = New Date(2041, 1, 1).AddDays(New Random().Next(0, 3000))
        Dim firstFile As String = Sheet({"Date", "Description", "State", "Country"}, {day, "Founders Day", "SGR", "MY"}, {day.AddDays(1), "Founders Day 2", "SGR", "MY"}, {"not a date", "Nothing", "SGR", "MY"})
        Dim secondFile As String = Sheet({"Date", "Description", "State", "Country"}, {day, "Founding Day", "SGR", "MY"})
        Dim oUC As New UCHoliday
        Tab(oUC, "Holiday",
            Sub()
                ChooseFile(firstFile)
                Press(oUC, "btnUpdHoli")
                Assert.Contains("Upload complete. Success: 2, Updated: 0 ", Messages)
                ChooseFile(secondFile)
                Press(oUC, "btnUpdHoli")
                Assert.Contains("Upload complete. Success: 0, Updated: 1 ", Messages)
            End Sub)
        Dim stored = AppServer.Store.Table("aaAAAHolidaySdf").Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso Convert.ToString(r("qStateID")) = "SGR" AndAlso Not IsDBNull(r("HolidayDate")) AndAlso CDate(r("HolidayDate")) >= day AndAlso CDate(r("HolidayDate")) <= day.AddDays(1))
        Assert.Equal({"Founders Day 2", "Founding Day"}, stored.Select(Function(r) CStr(r("HolidayDesc"))).OrderBy(Function(d) d).ToArray())
        IO.File.Delete(firstFile)
        IO.File.Delete(secondFile)
    End Sub

    ' PORTFOLIO > Setting > Enquiry: the screen opens in its tab, the result area filling it, with no error
    ' (its loading label and filter pop-up window are made with it; their resizing and set-up read them).
    <Fact>
    Public Sub EnquiryScreenOpensWithItsResultAreaReady()
        SignIn()
        Dim oUC As New UcRPEnquiry
        Dim resultDock As DockStyle
        Tab(oUC, "Enquiry Screen", Sub() resultDock = Find(Of GridControl)(oUC, "gridResult").Dock)
        Assert.Equal(DockStyle.Fill, resultDock)
        Assert.Empty(Messages)
    End Sub

    ' LOAN > Analysis > Projected Schedule, Project: the chart shows a bar a year for the account's
    ' year-end balance, principal paid and interest paid, each the sum of that year's payments; with no
    ' account chosen the user is asked for one. Each approved loan's schedule is worked out from its terms:
    ' LOANAC01 (10,000 paid as its yearly principal from 2026-01-02, interest accrued from that day) is
    ' repaid at once. The loan LOANAP97 shows its payment frequency (SA) and payment structure (1) as Loan
    ' Approval's lists name them, and its schedule's payments are half-yearly, as its terms: 105,000
    ' principal and the interest at 6% on the balance. LNAGE961, picked from the approved loans the
    ' look-up lists, is repaid monthly from 2026-09-10 to its maturity.
    <Fact>
    Public Sub ProjectedScheduleChartsEachYearsSumsOfTheAccountsPayments()
        SignIn()
        Dim uc As New UcRLProjectedSchedule
        Dim bars As String() = Nothing, terms As String() = Nothing, payments As List(Of String) = Nothing
        Dim offered As List(Of String) = Nothing, agedPayments As List(Of String) = Nothing, repaid As List(Of String) = Nothing
        Tab(uc, "Projected Schedule",
            Sub()
                Press(uc, "btnProject")
                Assert.Contains("Please Select Loan Account Code!", Messages)
                Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbLoanAccCode").SetMyValue("LOANAC01")
                Press(uc, "btnProject")
                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcProjSchedule")
                repaid = ListedIn(grid, "NPD").Select(Function(d) CDate(d).ToString("yyyy-MM-dd")).Concat(ListedIn(grid, "PrincipalPaid").Concat(ListedIn(grid, "IntPaid")).Select(Function(v) CDec(v).ToString("0.##"))).ToList()
                Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbLoanAccCode").SetMyValue("LOANAP97")
                Press(uc, "btnProject")
                Dim chart = Find(Of DevExpress.XtraCharts.ChartControl)(uc, "chartProjSchedule")
                bars = Enumerable.Range(0, 3).SelectMany(Function(i) chart.Series(i).Points.Cast(Of DevExpress.XtraCharts.SeriesPoint)().Select(Function(p) i & ":" & p.Argument & "=" & CDec(p.Values(0)).ToString("0.##"))).ToArray()
                terms = {"lblPymtFreqInfo", "lblIntCmpdFreqInfo", "lblPymtStructureInfo"}.Select(Function(n) Find(Of Control)(uc, n).Text).ToArray()
                payments = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcProjSchedule"), "NPD").Select(Function(d) CDate(d).ToString("yyyy-MM-dd")).ToList()
                PickFromList(uc, "cmbLoanAccCode", "LNAGE961")
                offered = CType(Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbLoanAccCode").Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qLoanAccCode"))).ToList()
                Press(uc, "btnProject")
                agedPayments = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcProjSchedule"), "NPD").Select(Function(d) CDate(d).ToString("yyyy-MM-dd")).ToList()
            End Sub)
        Assert.Equal({"2026-01-02", "10000", "0"}, repaid)
        Assert.Equal({"0:2027=210000", "0:2028=0", "1:2027=210000", "1:2028=210000", "2:2027=22050", "2:2028=9450"}, bars)
        Assert.Equal({"Semi Annually", "Semi Annually", "Fixed Principal"}, terms)
        Assert.Equal({"2027-06-01", "2027-12-01", "2028-06-01", "2028-12-01"}, payments)
        Assert.Contains("LNAGE961", offered)
        Assert.Equal(12, agedPayments.Count)
        Assert.Equal({"2026-09-10", "2027-08-10"}, {agedPayments.First(), agedPayments.Last()})
    End Sub

    ' LOAN > Analysis > Projected Schedule: LOANAP98, not approved, has no schedule; projected after
    ' LOANAP97 it leaves no bar, chart title or heading of LOANAP97.
    <Fact>
    Public Sub ProjectedScheduleOfAnAccountWithoutScheduleLeavesNothingOfThePreviousOne()
        SignIn()
        Dim uc As New UcRLProjectedSchedule
        Dim shown As String() = Nothing
        Tab(uc, "Projected Schedule",
            Sub()
                Dim account = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbLoanAccCode")
                account.SetMyValue("LOANAP97")
                Press(uc, "btnProject")
                account.SetMyValue("LOANAP98")
                Press(uc, "btnProject")
                Dim chart = Find(Of DevExpress.XtraCharts.ChartControl)(uc, "chartProjSchedule")
                shown = {CStr(Enumerable.Range(0, 3).Sum(Function(i) chart.Series(i).Points.Count)), chart.Titles(0).Text, Find(Of Control)(uc, "grpProjSchedule").Text}
            End Sub)
        Assert.Equal({"0", "", "Projected Schedule"}, shown)
    End Sub

    ' CASH > Working > Cash Projection Summary: after a cell's drill-down, unticking GL Bank Balance shows the
    ' summary without the bank balance, the fund's daily flows as before, not the drilled-down flows.
    <Fact>
    Public Sub CashProjectionSummaryShowsItsSummaryWithoutGLBankBalanceAfterADrillDown()
        SignIn()
        Dim days As String() = FlowDays()
        Dim UC As New UCRCCashProjectionSummary
        Dim daily As String() = Nothing
        Tab(UC, "Cash Flow Projection",
            Sub()
                Press(UC, "btnLoad")
                Find(Of DevExpress.XtraEditors.CheckEdit)(UC, "chkCumalative").Checked = False
                WhenShown(Of FormRCCashProjectionDrillDown)(Sub(f) f.Close())
                DoubleClickPivot(UC, "FUND02", days(0))
                Find(Of DevExpress.XtraEditors.CheckEdit)(UC, "chkGLBankBalance").Checked = False
                daily = PivotCells(UC, "FUND02", "Outflow", days(0), days(1))
            End Sub)
        Assert.Equal({"-100", "-40"}, daily)
    End Sub

    ' AGENCY > Payment File, Generate with the IT/IG method: the batch loaded is written to the folder the
    ' user picks, a header, a line a payment and a trailer, also for a reference number of two characters;
    ' a payment that cannot be written ends the file in an error, and the file is closed, holding what
    ' was written before it.
    <Fact>
    Public Sub PaymentFileGenerateWritesTheBatchAndClosesTheFileWhenAPaymentFails()
        SignIn()
        Dim batch As String = "PF" & DateTime.Now.Ticks.ToString().Substring(10)
        AppServer.Store.Insert("sp_GetPaymentFileView", "BatchID", batch, "qTranID", batch & "T1", "qPaymentID", batch & "P1", "ReferenceNo", "R7", "qTrnCode", "CP", "qFundCode", "FUND01",
                               "qCPCode", "BRK01", "qCurrencyCode", "MYR", "Amount", 250.5D, "PaymentMode", "IT", "PaymentType", "IT", "PaymentNo", "", "PaymentGroupName", "AGENT",
                               "PaymentDate", #3/20/2031#, "UploadDate", #3/20/2031#, "BeneficiaryName", "Tan Ah Kow", "BeneficiaryID", "880101145678", "IDType", "NRIC",
                               "BeneficiaryBankAcc", "514012345678", "BankAccName", "Tan Ah Kow", "BICCode", "MBBEMYKL", "DebittingBankAcc", "514000001", "Status", "F", "StockName", "", "TrnDesc", "")
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "pf-" & Guid.NewGuid().ToString("N").Substring(0, 6))
        IO.Directory.CreateDirectory(folder)
        Dim path As String = IO.Path.Combine(folder, "PAYMENT" & Now.ToString("yyyyMMdd") & ".txt")
        Dim written As String() = Nothing, afterFailure As String() = Nothing
        Try
            Dim ucTemp As New ObreRo.UCRAAgentPaymentFile
            Tab(ucTemp, "Generate Payment File",
                Sub()
                    ucTemp.XtraTabControl1.SelectedTabPage = ucTemp.XtraTabPage2
                    Find(Of FendarenControls.FendarenLookUpEdit)(ucTemp, "cmbBatchID").SetMyValue(batch)
                    Press(ucTemp, "btnLoad")
                    Find(Of DevExpress.XtraEditors.CheckEdit)(ucTemp, "ceChangePayMethod").Checked = True
                    ChooseFolder(folder)
                    Press(ucTemp, "btnGenerate")
                    written = IO.File.ReadAllLines(path)
                    ' The beneficiary's account cleared in the grid (Ctrl+Del leaves it empty): the payment cannot be written.
                    Press(ucTemp, "btnLoad")
                    CType(Find(Of GridControl)(ucTemp, "gcAgentPaymentFile").MainView, DevExpress.XtraGrid.Views.Grid.GridView).SetRowCellValue(0, "BeneficiaryBankAcc", DBNull.Value)
                    ChooseFolder(folder)
                    Press(ucTemp, "btnGenerate")
                    afterFailure = IO.File.ReadAllLines(path)
                End Sub)
        Finally
            AppServer.Store.Delete("sp_GetPaymentFileView", "BatchID", batch)
            AppServer.Store.Delete("dtPaymentFile", "qTranID", batch & "T1")
        End Try
        Assert.Single(Messages, Function(m) m.StartsWith("Your File is successfully saved"))
        Assert.Equal(3, written.Length)
        Assert.StartsWith("00|CORPID01|" & batch & "|", written(0))
        Assert.StartsWith("01|IT|AGENT||20032031|||R7||" & batch & "T1|MYR|250.50|Y|MYR|514000001|514012345678|", written(1))
        Assert.StartsWith("99|1|250.50|", written(2))
        Assert.StartsWith("00|CORPID01|" & batch & "|", afterFailure.Single())
        IO.Directory.Delete(folder, True)
    End Sub

    ' ---- helpers ----

    ''' <summary>The cells of the pivot's row of that fund and category under the settlement dates given, as the screen shows them.</summary>
    Private Shared Function PivotCells(ByVal root As Control, ByVal fundCode As String, ByVal category As String, ByVal ParamArray dates() As String) As String()
        Dim shown As DataTable = CType(Find(Of DevExpress.XtraPivotGrid.PivotGridControl)(root, "PivotGridControl1").Controls.OfType(Of DataGridView)().First().DataSource, DataTable)
        Dim row As DataRow = shown.Rows.Cast(Of DataRow).Single(Function(r) Convert.ToString(r("Fund Code")) = fundCode AndAlso Convert.ToString(r("Category")) = category)
        Return dates.Select(Function(d) Convert.ToString(row(shown.Columns.Cast(Of DataColumn).Single(Function(c) c.ColumnName.StartsWith(d))))).ToArray()
    End Function

    ''' <summary>The funds the pivot lists.</summary>
    Private Shared Function PivotFunds(ByVal root As Control) As String()
        Dim shown As DataTable = CType(Find(Of DevExpress.XtraPivotGrid.PivotGridControl)(root, "PivotGridControl1").Controls.OfType(Of DataGridView)().First().DataSource, DataTable)
        Return shown.Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r("Fund Code"))).Distinct().OrderBy(Function(f) f).ToArray()
    End Function

    ''' <summary>The settlement dates the pivot heads its columns with, in the order shown.</summary>
    Private Shared Function PivotDates(ByVal root As Control) As Date()
        Dim shown As DataTable = CType(Find(Of DevExpress.XtraPivotGrid.PivotGridControl)(root, "PivotGridControl1").Controls.OfType(Of DataGridView)().First().DataSource, DataTable)
        Dim day As Date
        Return shown.Columns.Cast(Of DataColumn).Where(Function(c) Date.TryParseExact(c.ColumnName.Split(" "c)(0), "dd-MMM-yyyy", Nothing, Globalization.DateTimeStyles.None, day)) _
                                                .Select(Function(c) Date.ParseExact(c.ColumnName.Split(" "c)(0), "dd-MMM-yyyy", Nothing)).ToArray()
    End Function

    Private Shared m_FlowDays As String()

    ''' <summary>
    ''' FUND02's cash deals (as Cash Deal Entry keeps them) that the summary projects, stored once a run and dated from the
    ''' business date, which follows the clock; on its first three working days after it: J69P1 places 100 ringgit on the
    ''' first and matures on the third with 5 interest, J69P2 places 40 ringgit on the second, maturing in the next month
    ''' (25 working days on), J69P3 900 dollars on the second, maturing after the summary's 30 working days, and J69P4,
    ''' placed before, matures on the first with 20 interest on 500.
    ''' Answers those days as the pivot heads them.
    ''' </summary>
    Private Shared Function FlowDays() As String()
        If m_FlowDays Is Nothing Then
            Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Dim day = Function(n As Integer) AppServer.Calendar.AddWorkDays(bizDate, n)
            Dim deal = Sub(id As String, currency As String, placed As Date, matures As Date, amount As Integer, interest As Integer)
                           AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", id, "qTrnCode", "FP", "qFundCode", "FUND02", "qStockCode", "FDP*" & currency & "*B01", "qCPCode", "BRK01",
                                                  "SettCurrency", currency, "TradeDate", placed, "MaturityDate", matures, "UnitFaceValue", amount, "Interest", interest)
                       End Sub
            deal("J69P1", "MYR", day(1), day(3), 100, 5)
            deal("J69P2", "MYR", day(2), day(25), 40, 1)
            deal("J69P3", "USD", day(2), day(40), 900, 9)
            deal("J69P4", "MYR", day(-10), day(1), 500, 20)
            m_FlowDays = {1, 2, 3}.Select(Function(n) day(n).ToString("dd-MMM-yyyy")).ToArray()
        End If
        Return m_FlowDays
    End Function

    ''' <summary>Double-clicks the pivot's cell of the fund's row and the date's column, as the user does.</summary>
    Private Shared Sub DoubleClickPivot(ByVal root As Control, ByVal fundCode As String, ByVal day As String)
        Dim cells As DataGridView = Find(Of DevExpress.XtraPivotGrid.PivotGridControl)(root, "PivotGridControl1").Controls.OfType(Of DataGridView)().First()
        Dim shown As DataTable = CType(cells.DataSource, DataTable)
        Dim row As Integer = shown.Rows.IndexOf(shown.Rows.Cast(Of DataRow).First(Function(r) Convert.ToString(r("Fund Code")) = fundCode))
        Dim column As Integer = shown.Columns.IndexOf(shown.Columns.Cast(Of DataColumn).First(Function(c) c.ColumnName.StartsWith(day)))
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cells, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ''' <summary>Writes a sheet made for the try (headers in row 1, then the rows) and returns its path.</summary>
    Private Shared Function Sheet(ByVal headers() As String, ByVal ParamArray rows()() As Object) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "h7-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Using book As New XLWorkbook()
            Dim ws = book.Worksheets.Add("Sheet1")
            For c As Integer = 0 To headers.Length - 1
                ws.Cell(1, c + 1).Value = headers(c)
            Next
            For r As Integer = 0 To rows.Length - 1
                For c As Integer = 0 To rows(r).Length - 1
                    ws.Cell(r + 2, c + 1).Value = XLCellValue.FromObject(rows(r)(c))
                Next
            Next
            book.SaveAs(path)
        End Using
        Return path
    End Function

    ''' <summary>The bytes of the attachment of that name in a mail the Outlook stand-in wrote (MIME, base64).</summary>
    Private Shared Function Attachment(ByVal mail As String, ByVal name As String) As Byte()
        Dim start As Integer = mail.IndexOf("filename=""" & name & """")
        Assert.True(start >= 0, "no attachment " & name)
        start = mail.IndexOf(vbCrLf & vbCrLf, start) + 4
        Return Convert.FromBase64String(mail.Substring(start, mail.IndexOf("--", start) - start))
    End Function

    ''' <summary>The text operators of every page of a PDF (its content streams, unpacked).</summary>
    Private Shared Function PdfText(ByVal pdf As Byte()) As String
        Using doc = PdfSharp.Pdf.IO.PdfReader.Open(New IO.MemoryStream(pdf), PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            Return String.Join(vbLf, doc.Pages.Cast(Of PdfSharp.Pdf.PdfPage).Select(Function(p) Text.Encoding.ASCII.GetString(p.Contents.CreateSingleContent().Stream.UnfilteredValue)))
        End Using
    End Function

    Private Shared m_Failure As Exception

    ''' <summary>OpenTab, with a failure of the step (an assertion) carried out of the window's message loop.</summary>
    Private Shared Sub Tab(ByVal screen As Control, ByVal title As String, ByVal stepOnScreen As Action)
        m_Failure = Nothing
        OpenTab(screen, title, Sub()
                                   Try
                                       stepOnScreen()
                                   Catch ex As Exception
                                       m_Failure = ex
                                   End Try
                               End Sub)
        If m_Failure IsNot Nothing Then Throw New Exception(m_Failure.Message & " | messages: " & String.Join(" / ", Messages), m_Failure)
    End Sub

End Class
