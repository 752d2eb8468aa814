Imports DevExpress.XtraGrid
Imports ObreRo

' Cash lists that follow the fund, dates and currency asked, through their screens.
Public Class JobsCashListingTests

    Private Shared Function UniqueCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
    End Function

    Private Shared Function BizDate() As Date
        Return FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    End Function

    ' CASH > Non-Omnibus Placement, Load Maturity: the maturing placement a deal is proposed for today
    ' (FUND01's PLSNOM01) is flagged and its whole sum taken out, not one whose deal is for the next working
    ' day; each fund shows its start-of-day cash of the currency loaded: FUND01's 145,000 ringgit, and none
    ' in dollars, where the ringgit deal flags nothing either.
    <Fact>
    Public Sub NonOmnibusPlacementFlagsTheDealProposedTodayWithTheCurrencysCash()
        SignIn()
        Dim today As String = UniqueCode("J62P"), later As String = UniqueCode("J62P")
        AppServer.Store.Insert("FoCshProposeTrn", "qCshTrnID", today, "qFundCode", "FUND01", "qMasterID", "PLSNOM01", "SettCurrency", "MYR", "ValueDate", BizDate())
        AppServer.Store.Insert("FoCshProposeTrn", "qCshTrnID", later, "qFundCode", "FUND02", "qMasterID", "PLSNOM02", "SettCurrency", "MYR", "ValueDate", AppServer.Calendar.AddWorkDays(BizDate(), 1))
        Dim uc As New UcRCBoCashPlacement()
        Dim ringgit As DataTable = Nothing, dollar As DataTable = Nothing
        Try
            WhileSamplePlacementsMatureToday(Sub() OpenTab(uc, "Non-Omnibus Placement", Sub()
                                                     uc.CmbCurrency.SetMyValue("MYR")
                                                     Press(uc, "btnLoadAll")
                                                     ringgit = CType(uc.grdCshTrn.DataSource, DataTable).Copy()
                                                     uc.CmbCurrency.SetMyValue("USD")
                                                     Press(uc, "btnLoadAll")
                                                     dollar = CType(uc.grdCshTrn.DataSource, DataTable).Copy()
                                                 End Sub))
        Finally
            AppServer.Store.Delete("FoCshProposeTrn", "qCshTrnID", today)
            AppServer.Store.Delete("FoCshProposeTrn", "qCshTrnID", later)
        End Try
        Dim maturing = Function(t As DataTable, id As String) t.Select("qEventTrxID = '" & id & "'").Single()
        Assert.Equal("YES", CStr(maturing(ringgit, "PLSNO01")("ProposeDealFlag")))
        Assert.Equal(-CDec(maturing(ringgit, "PLSNO01")("Total")), CDec(maturing(ringgit, "PLSNO01")("Injection")))
        Assert.Equal("NO", CStr(maturing(ringgit, "PLSNO02")("ProposeDealFlag")))
        Assert.Equal(145000D, CDec(maturing(ringgit, "PLSNO01")("TotalCashAvailable")))
        Assert.Equal("NO", CStr(maturing(dollar, "PLSNO03")("ProposeDealFlag")))
        Assert.Equal(0D, CDec(maturing(dollar, "PLSNO03")("TotalCashAvailable")))
    End Sub

    ' CASH > Cash Pool Fund, a component double-clicked: the drill-down lists that fund's flows in the pool's
    ' currency falling on the business date (a cash deal placed that day), not those of the next day nor those in dollars.
    <Fact>
    Public Sub CashPoolFundDrillsDownToTheComponentsFlowsOfTheDay()
        SignIn()
        Dim ids As String() = {UniqueCode("J62F"), UniqueCode("J62F"), UniqueCode("J62F")}
        Dim deal = Sub(id As String, currency As String, day As Date, amount As Integer)
                       AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", id, "qTrnCode", "FP", "qFundCode", "FUND04", "qStockCode", "FDP*" & currency & "*B01", "qCPCode", "BRK01",
                                              "SettCurrency", currency, "TradeDate", day, "MaturityDate", day.AddDays(90), "UnitFaceValue", amount)
                   End Sub
        deal(ids(0), "MYR", BizDate(), 700)
        deal(ids(1), "MYR", AppServer.Calendar.AddWorkDays(BizDate(), 1), 300)
        deal(ids(2), "USD", BizDate(), 900)
        Dim uc As New UcRCCashPoolFund
        Dim drilled As DataTable = Nothing
        Try
            OpenTab(uc, "Cash Pool Fund", Sub()
                                              Press(uc, "btnLoad")
                                              Dim components As GridControl = Find(Of GridControl)(uc, "gcFund")
                                              CType(components.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ListedIn(components, "qFundCode").IndexOf("FUND04")
                                              WhenShown(Of FormRCFundBankDetailsDrillDown)(Sub(f) drilled = CType(Find(Of GridControl)(f, "GridControl1").DataSource, DataTable))
                                              DoubleClickGrid(components)
                                          End Sub)
        Finally
            For Each id As String In ids
                AppServer.Store.Delete("BoCshEventTrn", "qEventTrxID", id)
            Next
        End Try
        Dim flows As String() = drilled.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("qFundCode"), r("Category"), r("TotalSum"))).ToArray()
        Assert.Contains("FUND04 Outflow -700", flows)
        Assert.DoesNotContain("FUND04 Outflow -300", flows)
        Assert.DoesNotContain("FUND04 Outflow -900", flows)
    End Sub

    ' CASH > Cash Flow Details: with unsettled flows shown, a fund's are those of the unsettled leg (-2) in
    ' the currency, not its other flows; Delete removes the cash flow details saved for the currency
    ' (ringgit) and keeps those of the others. The ringgit rows are put back after.
    <Fact>
    Public Sub CashFlowDetailsShowsTheUnsettledFlowsAndDeletesTheCurrencysSavedRows()
        SignIn()
        Dim unsettled As String = UniqueCode("J62U"), settled As String = UniqueCode("J62U")
        AppServer.Store.Insert("aaAAACashFlowTrn", "qCshID", unsettled, "qFundCode", "FUND01", "StockCurrency", "MYR", "SettlementLegFlag", -2, "AmountSC", 700, "SetDate", BizDate())
        AppServer.Store.Insert("aaAAACashFlowTrn", "qCshID", settled, "qFundCode", "FUND01", "StockCurrency", "MYR", "SettlementLegFlag", 0, "AmountSC", 300, "SetDate", BizDate())
        Dim saved As DataTable = AppServer.Store.Table("_FoCshBankDetail")
        Dim ringgitRows As DataTable = saved.Clone()
        For Each row As DataRow In saved.Select("qCurrencyCode = 'MYR'")
            ringgitRows.ImportRow(row)
        Next
        Dim others As Integer = saved.Select("qCurrencyCode <> 'MYR'").Length
        Dim uc As New UCRCFundBankDetails
        Dim unsettle As Decimal, left As String() = Nothing, othersLeft As Integer
        Try
            OpenTab(uc, "Cash Flow Details", Sub()
                                                 Find(Of DevExpress.XtraEditors.CheckEdit)(uc, "ceExcludeUnsettle").Checked = True
                                                 Press(uc, "btnLoadAll")
                                                 unsettle = CDec(CType(uc.GCBank.DataSource, DataTable).Select("qFundCode = 'FUND01'").Single()("Unsettle"))
                                                 Answers.Enqueue(DialogResult.Yes)
                                                 Press(uc, "btnDelete")
                                                 left = saved.Select("qCurrencyCode = 'MYR'").Select(Function(r) CStr(r("qFundCode"))).ToArray()
                                                 othersLeft = saved.Select("qCurrencyCode <> 'MYR'").Length
                                             End Sub)
        Finally
            AppServer.Store.Delete("aaAAACashFlowTrn", "qCshID", unsettled)
            AppServer.Store.Delete("aaAAACashFlowTrn", "qCshID", settled)
            For Each row As DataRow In ringgitRows.Rows
                If saved.Select("qFundCode = '" & CStr(row("qFundCode")) & "' AND qCurrencyCode = 'MYR'").Length = 0 Then saved.ImportRow(row)
            Next
            saved.AcceptChanges()
        End Try
        Assert.Equal(700D, unsettle)
        Assert.NotEqual(0, ringgitRows.Rows.Count)
        Assert.Empty(left)
        Assert.Equal(others, othersLeft)
    End Sub

    ' PORTFOLIO > Cash > Placement Batch Process, Reversal: Load lists the placements (cash events, as Cash Deal
    ' Entry keeps them) of the fund group's funds traded on the date (its yield as a percentage), not another
    ' group's nor another day's; with no group chosen (all funds) the other group's too. The group's placement
    ' ticked and reversed (not back-dated) is marked reversed on the business date and leaves the list.
    <Fact>
    Public Sub PlacementReversalListsTheGroupsPlacementsOfTheDateAndReversesThem()
        SignIn()
        Dim day As New Date(2031, 7, 15)
        Dim ids As String() = Enumerable.Range(0, 3).Select(Function(i) UniqueCode("J62R")).ToArray()
        Dim placement = Sub(id As String, fund As String, traded As Date)
                            AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", id, "qTrnCode", "FP", "qFundCode", fund, "qStockCode", "FDP*MYR*CPP5", "qCPCode", "CPP5",
                                                   "SettCurrency", "MYR", "TradeDate", traded, "MaturityDate", traded.AddDays(30), "TranYTM", 0.035, "UnitFaceValue", 100000)
                        End Sub
        placement(ids(0), "FUND01", day)
        placement(ids(1), "FUND03", day)
        placement(ids(2), "FUND02", day.AddDays(1))
        Dim uc As New UCRPPlacementBatchUpload
        Dim ofGroup As DataTable = Nothing, ofAll As List(Of String) = Nothing, reversal As String() = Nothing
        Try
            OpenTab(uc, "Placement Batch Process", Sub()
                                                       Find(Of DevExpress.XtraEditors.RadioGroup)(uc, "rgType").SelectedIndex = 2
                                                       uc.deRevTradeDate.DateTime = day
                                                       uc.cmbRevFundGrpCode.SetMyValue("GRP01")
                                                       Press(uc, "btnRevLoad")
                                                       ofGroup = CType(uc.gcCshTrn.DataSource, DataTable).Copy()
                                                       uc.cmbRevFundGrpCode.SetMyValue("")
                                                       Press(uc, "btnRevLoad")
                                                       ofAll = ListedIn(uc.gcCshTrn, "qEventTrxID")
                                                       uc.cmbRevFundGrpCode.SetMyValue("GRP01")
                                                       Press(uc, "btnRevLoad")
                                                       ViewOf(uc, "gcCshTrn").SetRowCellValue(0, "Select", True)
                                                       Answers.Enqueue(DialogResult.Yes)
                                                       Press(uc, "btnUpload")
                                                   End Sub)
            reversal = ids.Select(Function(id) AppServer.Store.Table("BoCshEventTrn").Select().Single(Function(r) AppServer.Store.Same(r("qEventTrxID"), id))) _
                          .Select(Function(r) Convert.ToString(r("ReversalFlag")) & " " & If(IsDBNull(r("RevDate")), "", CDate(AppServer.Store.ToType(r("RevDate"), GetType(Date))).ToString("yyyy-MM-dd"))).ToArray()
        Finally
            For Each id As String In ids
                AppServer.Store.Delete("BoCshEventTrn", "qEventTrxID", id)
            Next
        End Try
        Dim listed As DataRow = ofGroup.Rows.Cast(Of DataRow).Single()
        Assert.Equal(ids(0), CStr(listed("qEventTrxID")))
        Assert.Equal(3.5D, CDec(listed("TranYTM")))
        Assert.Equal({ids(0), ids(1)}.OrderBy(Function(i) i).ToArray(), ofAll.OrderBy(Function(i) i).ToArray())
        Assert.Equal({"1 " & BizDate().ToString("yyyy-MM-dd"), " ", " "}, reversal)
        Assert.Contains("No Data found.", Messages)
        Assert.Contains("Reversal Done." & vbNewLine & "Please kindly roll Trial Balance and NAV if needed.", Messages)
    End Sub

    ' CASH > Money Market Report Printing, Print with Auto Print by Print Page Flag: the cash flow is
    ' printed for each page flag from 0 up to the highest a fund is given (FUND02's 2): three previews.
    <Fact>
    Public Sub MoneyMarketReportPrintsEachPageFlagUpToTheFundsHighest()
        SignIn()
        AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND02", "PrintPageFlag", "2")
        Dim previews As Integer, lastFlag As String = Nothing
        Try
            Dim uc As New UCRCRptPrinting
            OpenTab(uc, "Money Market Report", Sub()
                                                   Find(Of DevExpress.XtraEditors.CheckEdit)(uc, "chkAutoPrintByPrintPageFlag").Checked = True
                                                   Press(uc, "btnPrintNOCF")
                                                   lastFlag = Find(Of DevExpress.XtraEditors.TextEdit)(uc, "txtPrintPageFlag").Text
                                                   Dim shown As Form() = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = "Print Preview").ToArray()
                                                   previews = shown.Length
                                                   For Each preview As Form In shown
                                                       preview.Close()
                                                   Next
                                               End Sub)
        Finally
            AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND02", "PrintPageFlag", DBNull.Value)
        End Try
        Assert.Equal("2", lastFlag)
        Assert.Equal(3, previews)
    End Sub

End Class
