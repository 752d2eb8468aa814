Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports FendarenControls
Imports ObreRo

' Look-ups that a screen fills from the server's code tables (ModClientUtility.QuickCMBLoad through
' the screen's own LoadCMB), and the events of the derivative deal entry, the structured product's
' underlying dialog and the income distribution event screens, each screen created as the program
' creates it.
Public Class LookUpAndEventScreensTests

    ' ---- Look-ups from the server's code tables ----

    ' PORTFOLIO > FX Swap: the grid's fund look-up lists the active funds of the server's fund table
    ' (FUNDSDF, "Inactive = 0"); the currency look-up (CURRENCYSDF) lists only the two currencies of
    ' the pair chosen, and text typed in it narrows that list to the codes it starts (its list
    ' loads only from typed text: its button is of another kind than its handler waits for).
    <Fact>
    Public Sub FxSwapFundAndCurrencyLookUpsFillFromTheServersCodeTables()
        SignIn()
        Dim uc As New UcRPFXSwap
        OpenTab(uc, "FX Swap", Sub()
                                   Dim funds As List(Of String) = CType(uc.cmbFundCode.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("qFundCode"))).OrderBy(Function(c) c).ToList()
                                   Dim activeFunds As List(Of String) = AppServer.Store.Table("aaAAAFundSdf").Select("Inactive = '0'").Select(Function(r) CStr(r("qFundCode"))).OrderBy(Function(c) c).ToList()
                                   Assert.Contains("FUND01", activeFunds)
                                   Assert.Equal(activeFunds, funds)
                                   Assert.DoesNotContain("FUND05", funds)
                                   Assert.Equal("qFundCode", uc.cmbFundCode.ValueMember)

                                   Dim pair As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(uc, "cmbCurrencyPair")
                                   PressListButton(pair, ButtonPredefines.Close)
                                   pair.EditValue = "EUR/USD"
                                   Dim currency As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(uc, "cmbCurr")
                                   TypeIn(uc, currency, "US")
                                   Assert.Equal({"USD"}, Listed(currency, "qCurrencyCode").ToArray())
                                   Assert.Equal("USD", currency.EditValue)
                                   Assert.Equal("US Dollar", CStr(CType(currency.Properties.DataSource, DataTable).Rows(0)("CurrencyName")))
                                   ' A currency outside the pair is not listed.
                                   TypeIn(uc, currency, "GB")
                                   Assert.Empty(Listed(currency, "qCurrencyCode"))
                                   ' Its list button is of another kind than its handler loads on (Combo, not Close): pressing it reloads nothing.
                                   TypeIn(uc, currency, "E")
                                   Assert.Equal({"EUR"}, Listed(currency, "qCurrencyCode").ToArray())
                                   PressListButton(currency, ButtonPredefines.Combo)
                                   Assert.Equal({"EUR"}, Listed(currency, "qCurrencyCode").ToArray())
                               End Sub)
        Assert.Empty(Messages)
    End Sub

    ' PORTFOLIO > FX Swap, new entry: one press of Delete (key down, then key up) in the allocation
    ' grid removes the focused fund's row only.
    <Fact>
    Public Sub FxSwapDeleteKeyRemovesOnlyTheFocusedRow()
        SignIn()
        Dim uc As New UcRPFXSwap
        Dim left As String() = Nothing
        OpenTab(uc, "FX Swap", Sub()
                                   Dim dt As DataTable = CType(uc.gcFXSwap.DataSource, DataTable)
                                   dt.Rows(0)("qFundCode") = "FUND01"
                                   For Each fund As String In {"FUND02", "FUND03"}
                                       Dim row As DataRow = dt.NewRow()
                                       row("qFundCode") = fund
                                       dt.Rows.Add(row)
                                   Next
                                   uc.gvFXSwap.FocusedRowHandle = 0
                                   Dim table As DataGridView = uc.gcFXSwap.Controls.OfType(Of DataGridView)().First()
                                   For Each keyEvent As String In {"OnKeyDown", "OnKeyUp"}
                                       GetType(Control).GetMethod(keyEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(table, {New KeyEventArgs(Keys.Delete)})
                                   Next
                                   left = dt.Select().Select(Function(r) CStr(r("qFundCode"))).ToArray()
                               End Sub)
        Assert.Equal({"FUND02", "FUND03"}, left)
    End Sub

    ' PORTFOLIO > Fund Expenses Payment: the fund look-up fills from the fund table, and the
    ' expense type look-up from the expense payment types (EXPENSESTYPE); Search lists the fund's
    ' payments of the dates.
    <Fact>
    Public Sub FundExpensesPaymentListsTheFundsAndTheExpenseTypes()
        SignIn()
        Dim uc As New UcRPFundExpensesPayment
        Dim paid As List(Of String) = Nothing, statuses As List(Of String) = Nothing
        OpenTab(uc, "Fund Expenses Payment", Sub()
                                                 Dim fund As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(uc, "cmbFundCode")
                                                 PressListButton(fund, ButtonPredefines.Combo)
                                                 Assert.Contains("FUND05", Listed(fund, "qFundCode"))
                                                 Dim expenseType As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(uc, "cmbExpType")
                                                 PressListButton(expenseType, ButtonPredefines.Combo)
                                                 Assert.Contains("EXPTYP02", Listed(expenseType, "qExpType"))
                                                 ' Search: the fund's payments paid within the dates, in any status, with their status.
                                                 fund.EditValue = "FUND01"
                                                 Find(Of DateEdit)(uc, "dtSubDate").DateTime = New Date(2026, 12, 1)
                                                 Find(Of DateEdit)(uc, "dtSubEndDate").DateTime = New Date(2026, 12, 12)
                                                 Press(uc, "btnSubSearch")
                                                 Dim payments As GridControl = Find(Of GridControl)(uc, "GCExpPmtTrn")
                                                 paid = ListedIn(payments, "qPaymentID")
                                                 statuses = ListedIn(payments, "UploadStatus")
                                             End Sub)
        Assert.Equal({"EXPJA0002"}, paid)
        Assert.Equal({"Cancelled"}, statuses)
        Assert.Empty(Messages)
    End Sub

    ' ---- Events of the look-up screens ----

    ' PORTFOLIO > Transaction > Derivative > Derivative Deal Entry Screen: Add is refused until a
    ' fund is chosen, then puts the futures deal in the grid with its purchase date and proceeds;
    ' Search from a trade date lists the fund's deals of that contract traded since; another
    ' transaction code drops the contract chosen.
    <Fact>
    Public Sub DerivativeDealEntryAddsTheDealAndSearchFindsTheFundsDeals()
        SignIn()
        Dim uc As New UcRPDEVDealEntryScr
        OpenTab(uc, "Derivative Deal Entry Screen", Sub()
                                                        Dim grid As GridControl = Find(Of GridControl)(uc, "grdMain")
                                                        Press(uc, "btnCFAdd")
                                                        Assert.Empty(Rows(grid))

                                                        Pick(uc, "cmbFundCode", "FUND01")
                                                        Pick(uc, "cmbBrokerCode", "BRK01")
                                                        Find(Of RadioGroup)(uc, "RadioCFTrnCode").EditValue = "DO"
                                                        Find(Of RadioGroup)(uc, "RadioCFLongShort").EditValue = "L"
                                                        Pick(uc, "cmbCFStockCode", "FKLI2609")
                                                        Find(Of CalcEdit)(uc, "CalcCFUnitFaceValue").EditValue = 2D
                                                        Find(Of CalcEdit)(uc, "CalcCFCostPrice").EditValue = 1600D
                                                        Press(uc, "btnCFAdd")
                                                        Dim added As DataRow = Assert.Single(Rows(grid))
                                                        Assert.Equal("FKLI2609", CStr(added("qStockCode")))
                                                        Assert.Equal("FUND01", CStr(added("qFundCode")))
                                                        Assert.Equal("DCF", CStr(added("qDerType")))
                                                        Assert.Equal(1600D, CDec(added("TranPrice")))
                                                        Assert.Equal(-160000D, CDec(added("SCNetProceed")))
                                                        Assert.Equal(CDate(Find(Of DateEdit)(uc, "dtpAccDate").EditValue).Date, CDate(added("PurchaseDate")).Date)
                                                        Assert.Equal("A", CStr(added("Status")))

                                                        Find(Of DateEdit)(uc, "dtpTradeDate").EditValue = New Date(2026, 3, 2)
                                                        Press(uc, "btnCFSearch")
                                                        Dim found As DataRow = Assert.Single(Rows(grid))
                                                        Assert.Equal("DEVTRX00000001", CStr(found("qEventTrxID")))
                                                        Assert.Equal("DCF", CStr(found("qDerType")))
                                                        Assert.Equal("FBMKLCI", CStr(found("UnderLyingAsset")))
                                                        Assert.Equal(0, CInt(found("Delete")))

                                                        ' A closing transaction code lists held positions, so the contract chosen goes.
                                                        Find(Of RadioGroup)(uc, "RadioCFTrnCode").EditValue = "DC"
                                                        Assert.Null(Find(Of LookUpEdit)(uc, "cmbCFStockCode").EditValue)
                                                    End Sub)
        Assert.Empty(Messages)
    End Sub

    ' On a machine whose dates read day first, Search from 2 March 2026 lists the deal traded that day,
    ' not the one of 20 February as well.
    <Fact>
    Public Sub DerivativeDealEntrySearchOnADayFirstMachineListsTheDealsSinceTheTradeDate()
        SignIn()
        Dim uc As New UcRPDEVDealEntryScr
        Dim found As List(Of String) = Nothing
        OpenTab(uc, "Derivative Deal Entry Screen", Sub()
                                                        Pick(uc, "cmbFundCode", "FUND01")
                                                        Find(Of RadioGroup)(uc, "RadioCFTrnCode").EditValue = "DO"
                                                        Pick(uc, "cmbCFStockCode", "FKLI2609")
                                                        Find(Of DateEdit)(uc, "dtpTradeDate").EditValue = New Date(2026, 3, 2)
                                                        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                                                        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                                                        Try
                                                            Press(uc, "btnCFSearch")
                                                        Finally
                                                            Threading.Thread.CurrentThread.CurrentCulture = culture
                                                        End Try
                                                        found = Rows(Find(Of GridControl)(uc, "grdMain")).Select(Function(r) CStr(r("qEventTrxID"))).ToList()
                                                    End Sub)
        Assert.Equal({"DEVTRX00000001"}, found)
    End Sub

    ' The derivative event screen's Set Underlying dialog (FormDevEvtNUnderlyingSdf, created as
    ' UcRPDEVEventMngt's btnSetUL creates it): the underlying and its currency picked on the
    ' underlying's tab are saved for the structured product.
    <Fact>
    Public Sub UnderlyingDialogSavesTheProductsUnderlying()
        SignIn()
        Dim frm As New FormDevEvtNUnderlyingSdf
        OpenDialog(frm, Sub()
                            Dim stock As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(frm, "cmbStockCode1")
                            stock.Focus()
                            stock.SetMyValue("ELNSET01")
                            Find(Of Button)(frm, "btnAddUL").Focus()
                            Application.DoEvents()
                            Assert.Equal("ELN Bank Nov 2026", Find(Of Control)(frm, "meStockName").Text)
                            Dim underlying As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(frm, "cmbULCode1")
                            PressListButton(underlying, ButtonPredefines.Ellipsis)
                            underlying.EditValue = "1155"
                            Dim currency As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(frm, "cmbULCurrency1")
                            PressListButton(currency, ButtonPredefines.Ellipsis)
                            currency.EditValue = "MYR"
                            ' Saving asks whether to go on without checking the coupon schedule: No saves nothing.
                            Answers.Enqueue(DialogResult.No)
                            Press(frm, "btnSave")
                            Assert.Empty(AppServer.Store.Table("aaDerUnderlyingSdf").Select("qStockCode = 'ELNSET01'"))
                            Answers.Enqueue(DialogResult.Yes)
                            Press(frm, "btnSave")
                        End Sub)
        Assert.Contains("Done", Messages)
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("aaDerUnderlyingSdf").Select("qStockCode = 'ELNSET01'"))
        Assert.Equal("1155", CStr(saved("qUnderlyingCode")))
        Assert.Equal("MYR", CStr(saved("UnderlyingCurrency")))
    End Sub

    ' PORTFOLIO > Transaction > UTF > Income Distribution > Income Distribution Event, manual tab:
    ' Generate with no event chosen does nothing; with an event of the Ex Date chosen it puts one
    ' line of that event's figures in the grid.
    <Fact>
    Public Sub IncomeDistEventGeneratesTheManualLineOfTheEventChosen()
        SignIn()
        Dim uc As New UcUTFHomeIncomeDistEvent
        OpenTab(uc, "Income Distribution Event", Sub()
                                                     uc.xtcEvent.SelectedTabPage = uc.xtpManualEvent
                                                     Dim grid As GridControl = Find(Of GridControl)(uc, "gcIncDistManual")
                                                     Dim stock As FendarenLookUpEdit = Find(Of FendarenLookUpEdit)(uc, "cmbManualStockCode")
                                                     stock.SetMyValue("UTF001")
                                                     Press(uc, "btnManualGenerate")
                                                     Assert.True(grid.DataSource Is Nothing OrElse Rows(grid).Count = 0)

                                                     Find(Of DateEdit)(uc, "dtpManualExDate").EditValue = New Date(2026, 1, 3)
                                                     Find(Of FendarenLookUpEdit)(uc, "cmbManualEventID").SetMyValue("UID000002")
                                                     Press(uc, "btnManualGenerate")
                                                     Assert.True(grid.DataSource IsNot Nothing, String.Join(" | ", Messages))
                                                     Dim line As DataRow = Assert.Single(Rows(grid))
                                                     Dim stored As DataRow = AppServer.Store.Table("aaUTFIncomeDistEvent").Select("qEventID = 'UID000002'")(0)
                                                     Assert.Equal(New Date(2026, 1, 3), CDate(line("TradeDate")))
                                                     Assert.Equal(CDec(stored("TotalDistribution")), CDec(line("GrossProceed")))
                                                     Assert.Equal(CDec(stored("NetDistAmount")), CDec(line("NetProceed")))
                                                     Assert.Equal(CDec(stored("NetDistAmount")), CDec(line("Event_NetProceed")))
                                                 End Sub)
    End Sub

    ' Income Distribution Event, manual tab: Batch Upload adds a line for each row of the workbook
    ' chosen, filling the columns its first row names.
    <Fact>
    Public Sub IncomeDistEventUploadsTheManualLinesOfAWorkbook()
        SignIn()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "IncomeDistManual" & DateTime.Now.ToString("HHmmssfff") & ".xlsx")
        Using book As New ClosedXML.Excel.XLWorkbook()
            Dim sheet = book.Worksheets.Add("Sheet1")
            sheet.Cell(1, 1).Value = "qFundCode" : sheet.Cell(1, 2).Value = "DistUnits" : sheet.Cell(1, 3).Value = "GrossProceed" : sheet.Cell(1, 4).Value = "Remark"
            sheet.Cell(2, 1).Value = "FUND01" : sheet.Cell(2, 2).Value = 1500 : sheet.Cell(2, 3).Value = 750.25 : sheet.Cell(2, 4).Value = "first"
            sheet.Cell(3, 1).Value = "FUND02" : sheet.Cell(3, 2).Value = 800 : sheet.Cell(3, 3).Value = 400 : sheet.Cell(3, 4).Value = "second"
            book.SaveAs(path)
        End Using
        Dim uc As New UcUTFHomeIncomeDistEvent
        OpenTab(uc, "Income Distribution Event", Sub()
                                                     uc.xtcEvent.SelectedTabPage = uc.xtpManualEvent
                                                     ' The file is chosen in the open-file dialog the button shows.
                                                     ChooseFile(path)
                                                     Press(uc, "btnManualBatchUpload")
                                                     Dim lines As List(Of DataRow) = Rows(Find(Of GridControl)(uc, "gcIncDistManual"))
                                                     Assert.Equal({"FUND01", "FUND02"}, lines.Select(Function(r) CStr(r("qFundCode"))).ToArray())
                                                     Assert.Equal(750.25D, CDec(lines(0)("GrossProceed")))
                                                     Assert.Equal(800D, CDec(lines(1)("DistUnits")))
                                                     Assert.Equal(2L, CLng(lines(1)("RowNum")))
                                                 End Sub)
    End Sub

    ' ---- Helpers ----

    Private Shared Function Listed(ByVal lookUp As LookUpEdit, ByVal column As String) As List(Of String)
        Return CType(lookUp.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(column))).ToList()
    End Function

    Private Shared Function Rows(ByVal grid As GridControl) As List(Of DataRow)
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
    End Function

    ''' <summary>Presses the look-up's button of that kind, as the user does to open its list.</summary>
    Private Shared Sub PressListButton(ByVal lookUp As LookUpEdit, ByVal kind As ButtonPredefines)
        lookUp.PerformClick(lookUp.Properties.Buttons.Cast(Of EditorButton)().First(Function(b) b.Kind = kind))
        lookUp.ClosePopup()
    End Sub

    ''' <summary>Opens a look-up's list with its own button (which loads it) and picks the value.</summary>
    Private Shared Sub Pick(ByVal root As Control, ByVal name As String, ByVal value As Object)
        Dim combo As LookUpEdit = Find(Of LookUpEdit)(root, name)
        PressListButton(combo, combo.Properties.Buttons.Cast(Of EditorButton)().First(Function(b) b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown).Kind)
        combo.EditValue = value
        Assert.Equal(value, combo.EditValue)
    End Sub

    ''' <summary>Types the text into the look-up and leaves it, as the user does.</summary>
    Private Shared Sub TypeIn(ByVal root As Control, ByVal lookUp As LookUpEdit, ByVal text As String)
        Dim box As ComboBox = lookUp.Controls.OfType(Of ComboBox)().First()
        box.Focus()
        box.Text = text
        Dim other As Control = AllControls(root).First(Function(c) TypeOf c Is Button AndAlso c.CanFocus AndAlso Not lookUp.Contains(c))
        other.Focus()
        Application.DoEvents()
    End Sub

End Class
