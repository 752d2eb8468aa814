' The unit pricing and cash flow screens of the ribbon (settlement date change, unit pricing input limit, export file,
' third party upload file, settled maturity adjustment, omnibus placement, cash flow details), created
' as their ribbon handlers create them, against the application server stand-in.
Public Class UnitPricingAndCashFlowScreensTests

    Private Shared Function StoreRow(ByVal table As String, ByVal filter As String) As DataRow
        Return AppServer.Store.Table(table).Select(filter).Single()
    End Function

    ''' <summary>The handle of the row the grid shows (in its own order) holding that value.</summary>
    Private Shared Function RowOf(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal column As String, ByVal value As String) As Integer
        Return Enumerable.Range(0, view.RowCount).First(Function(i) Convert.ToString(view.GetRowCellValue(i, column)) = value)
    End Function

    ' UNIT PRICING > Settlement Date Change: Show lists the unsettled settlements traded on or after the
    ' date; a ticked row is saved with the date typed in its row, or with the one bulk date; a fund with
    ' none is told so.
    <Fact>
    Public Sub SettlementDateChangeSavesTheRowDateAndTheBulkDate()
        SignIn()
        Dim UC As New ObreRo.UcRUPChgSettDt
        Dim listed As List(Of String) = Nothing
        OpenTab(UC, "Settlement Date Change", Sub()
                                                  UC.dtpTradeSettleDate.DateTime = New Date(2026, 11, 1)
                                                  Press(UC, "BtnShow")
                                                  listed = ListedIn(UC.grdChgSettDt, "SettleID")
                                                  Dim row As Integer = RowOf(UC.GridView1, "SettleID", "S5DSET01")
                                                  UC.GridView1.SetRowCellValue(row, "PayDate", New Date(2026, 11, 10))
                                                  UC.GridView1.SetRowCellValue(row, "Select", True)
                                                  Press(UC, "btnSave")
                                                  ' again, one bulk date for the ticked row
                                                  UC.dtpTradeSettleDate.DateTime = New Date(2026, 11, 1)
                                                  Press(UC, "BtnShow")
                                                  UC.chkBulkChange.Checked = True
                                                  UC.dtpBulkSettleDate.EditValue = New Date(2031, 1, 7)
                                                  UC.GridView1.SetRowCellValue(RowOf(UC.GridView1, "SettleID", "S5DSET02"), "Select", True)
                                                  Press(UC, "btnSave")
                                                  UC.CmbFundCode.EditValue = "FUND03"
                                                  UC.dtpTradeSettleDate.DateTime = New Date(2026, 11, 1)
                                                  Press(UC, "BtnShow")
                                              End Sub)
        Assert.Equal({"S5DSET01", "S5DSET02"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal(New Date(2026, 11, 10), CDate(StoreRow("spChangeSettlementDate", "SettleID = 'S5DSET01'")("PayDate")))
        Assert.Equal(New Date(2031, 1, 7), CDate(StoreRow("spChangeSettlementDate", "SettleID = 'S5DSET02'")("PayDate")))
        Assert.Equal(2, Messages.Where(Function(m) m = MainMdl.MYLanguage.Str_SettlementDateUpdated).Count())
        Assert.Equal(MainMdl.MYLanguage.Str_NoRecordFound, Messages.Last())
    End Sub

    ' UNIT PRICING > U.P. Input Limit: Search lists the limits of the business date it opens on; Input
    ' opens the limit entry, whose fund look-up lists the unit trust funds; without a fund it is refused
    ' and stays open, with one the limit row is saved. FUND01's limit of 14 Dec 2026, edited from the
    ' list, is saved in its place.
    <Fact>
    Public Sub UnitInputLimitIsSavedFromTheInputDialog()
        SignIn()
        Dim UC As New ObreRo.UcRUPUnitInputLimit
        Dim stayedOpen As Boolean = False
        Dim listedOnOpening As List(Of String) = Nothing, funds As List(Of String) = Nothing, afterEdit As List(Of String) = Nothing
        ' The sample limit of FUND05 is put on the business date (the clock's date) for this run.
        Dim limit As DataRow = AppServer.Store.Table("BoAAAUPricingInputTrnLimit").Select("qFundCode = 'FUND05'")(0)
        Dim sampleDate As Object = limit("qValDate")
        limit("qValDate") = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Try
            OpenTab(UC, "U.P. Input Limit ", Sub()
                                                 ' Opened on the business date, Search lists that day's limits.
                                                 Press(UC, "BtnSearch")
                                                 listedOnOpening = ListedIn(UC.GridUPInput, "qFundCode")
                                                 UC.dtValueDate.DateTime = New Date(2026, 11, 20)
                                                 WhenShown(Of ObreRo.FormUnitPricingUnitInputRec)(Sub(f)
                                                                                                      Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CalcEditUnitsCreated").EditValue = 1000
                                                                                                      Press(f, "BtnOk")
                                                                                                      stayedOpen = f.Visible
                                                                                                      Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFund")
                                                                                                      fund.PerformClick(fund.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis))
                                                                                                      fund.ClosePopup()
                                                                                                      funds = CType(fund.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).ToList()
                                                                                                      Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFund").SetMyValue("FUND02")
                                                                                                      Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CalcEditDollarCreated").EditValue = 1250
                                                                                                      Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CalcEditUnitsRedeem").EditValue = 400
                                                                                                      Press(f, "BtnOk")
                                                                                                  End Sub)
                                                 Press(UC, "BtnInput")
                                                 UC.dtValueDate.DateTime = New Date(2026, 12, 14)
                                                 Press(UC, "BtnSearch")
                                                 WhenShown(Of ObreRo.FormUnitPricingUnitInputRec)(Sub(f)
                                                                                                      Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CalcEditUnitsCreated").EditValue = 160000
                                                                                                      Press(f, "BtnOk")
                                                                                                  End Sub)
                                                 DoubleClickGrid(UC.GridUPInput)
                                                 afterEdit = ListedIn(UC.GridUPInput, "qFundCode")
                                             End Sub)
        Finally
            limit("qValDate") = sampleDate
        End Try
        Assert.True(stayedOpen)
        Assert.Equal(New String() {"FUND05"}, listedOnOpening.ToArray())
        Dim saved As DataRow = StoreRow("BoAAAUPricingInputTrnLimit", "qFundCode = 'FUND02'")
        Assert.Equal(New Date(2026, 11, 20), CDate(saved("qValDate")).Date)
        Assert.Equal(1000D, CDec(saved("UnitsCreated")))
        Assert.Equal(1250D, CDec(saved("DollarCreated")))
        Assert.Equal(400D, CDec(saved("UnitsRedeem")))
        Assert.Contains("FUND04", funds)
        Assert.DoesNotContain("FUND01", funds)
        Assert.Equal({"FUND01"}, afterEdit.ToArray())
        Dim edited As DataRow = StoreRow("BoAAAUPricingInputTrnLimit", "qFundCode = 'FUND01' AND qValDate = '2026-12-14T00:00:00'")
        Assert.Equal(160000D, CDec(edited("UnitsCreated")))
        Assert.Equal(185175D, CDec(edited("DollarCreated")))
    End Sub

    ' CASH > Settled Maturity Adjustment: Download lists the settled maturities of the trade date as
    ' magnitudes with their total; an adjusted income replaces the income in the total and, confirmed,
    ' is saved as the placement's income and settle amount, and listed so when downloaded again; saving
    ' with nothing ticked is refused. With a fund chosen (its text selected, as picking it leaves it) only
    ' that fund's are listed.
    <Fact>
    Public Sub SettledMaturityAdjustmentSavesTheAdjustedIncome()
        SignIn()
        Dim UC As New ObreRo.UCRCSettlementAdjForMaturity
        Dim listed As DataTable = Nothing, ofFund As DataTable = Nothing, reloaded As DataTable = Nothing
        Dim totalAfterEdit As Decimal
        OpenTab(UC, "Settled Maturity Adjustment", Sub()
                                                       Press(UC, "btnSaveAdjustment")
                                                       UC.dtTradeDate.DateTime = New Date(2026, 11, 30)
                                                       Press(UC, "btnLoadAll")
                                                       listed = CType(UC.GridControl1.DataSource, DataTable).Copy()
                                                       Dim row As Integer = RowOf(UC.GridView1, "qEventTrxID", "S5DMAT01")
                                                       UC.GridView1.SetRowCellValue(row, "TranIncomeAdj", 2600D)
                                                       totalAfterEdit = CDec(UC.GridView1.GetRowCellValue(row, "Total"))
                                                       UC.GridView1.SetRowCellValue(row, "Selection", True)
                                                       Answers.Enqueue(DialogResult.Yes)
                                                       Press(UC, "btnSaveAdjustment")
                                                       Press(UC, "btnLoadAll")
                                                       reloaded = CType(UC.GridControl1.DataSource, DataTable).Copy()
                                                       UC.cmbFundCode.SetMyValue("FUND02")
                                                       UC.cmbFundCode.Focus()
                                                       UC.cmbFundCode.SelectAll()
                                                       Press(UC, "btnLoadAll")
                                                       ofFund = CType(UC.GridControl1.DataSource, DataTable).Copy()
                                                   End Sub)
        Assert.Equal({"S5DMAT02"}, ofFund.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qEventTrxID"))).ToArray())
        Assert.Equal(MainMdl.MYLanguage.Str_NoRowSelectedContent, Messages.First())
        Assert.Equal({"S5DMAT01", "S5DMAT02"}, listed.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qEventTrxID"))).OrderBy(Function(x) x).ToArray())
        Assert.Equal(102500D, CDec(listed.Select("qEventTrxID = 'S5DMAT01'")(0)("Total")))
        Assert.Equal(51200D, CDec(listed.Select("qEventTrxID = 'S5DMAT02'")(0)("Total")))
        Assert.Equal(102600D, totalAfterEdit)
        Assert.Equal(2600D, CDec(reloaded.Select("qEventTrxID = 'S5DMAT01'")(0)("TranIncome")))
        Assert.Equal(102600D, CDec(reloaded.Select("qEventTrxID = 'S5DMAT01'")(0)("Total")))
        Dim saved As DataRow = StoreRow("BoAAAPositionTrn", "qEventTrxID = 'S5DMAT01'")
        Assert.Equal(-2600D, CDec(saved("TranIncome")))
        Assert.Equal(102600D, CDec(saved("SCNetProceed")))
        Assert.Contains(Messages, Function(m) m.StartsWith(MainMdl.MYLanguage.Str_MsgTotal & "1"))
    End Sub

    ' CASH > Settled Maturity Adjustment: a fund chosen in the box, its text no longer selected, still
    ' narrows Download to that fund's maturities.
    <Fact>
    Public Sub SettledMaturityAdjustmentListsTheChosenFundsOnly()
        SignIn()
        Dim UC As New ObreRo.UCRCSettlementAdjForMaturity
        Dim ofFund As DataTable = Nothing
        OpenTab(UC, "Settled Maturity Adjustment", Sub()
                                                       UC.dtTradeDate.DateTime = New Date(2026, 11, 30)
                                                       UC.cmbFundCode.SetMyValue("FUND02")
                                                       UC.cmbFundCode.DeselectAll()
                                                       Press(UC, "btnLoadAll")
                                                       ofFund = CType(UC.GridControl1.DataSource, DataTable).Copy()
                                                   End Sub)
        Assert.Equal({"S5DMAT02"}, ofFund.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qEventTrxID"))).ToArray())
    End Sub

    ' CASH > Cash Flow Details (every company but "NM"): the funds of the global currency are listed
    ' with their cash available; an added cash amount recomputes it, and saved, is listed again.
    <Fact>
    Public Sub CashFlowDetailsRecomputesCashAvailableAndSavesIt()
        SignIn()
        Dim UC As New ObreRo.UCRCFundBankDetails
        Dim opened As DataTable = Nothing
        Dim afterEdit As Decimal
        Dim reloaded As DataTable = Nothing
        OpenTab(UC, "Cash Flow Details", Sub()
                                             opened = CType(UC.GCBank.DataSource, DataTable).Copy()
                                             Dim row As Integer = RowOf(UC.GvBank, "qFundCode", "FUND04")
                                             UC.GvBank.SetRowCellValue(row, "AdditionalCash", 1000D)
                                             afterEdit = CDec(UC.GvBank.GetRowCellValue(row, "CashAvailable"))
                                             Answers.Enqueue(DialogResult.Yes)
                                             Answers.Enqueue(DialogResult.Yes)
                                             Press(UC, "btnSave")
                                             Press(UC, "btnLoadAll")
                                             reloaded = CType(UC.GCBank.DataSource, DataTable)
                                         End Sub)
        Assert.Empty(Messages.Where(Function(m) m.Contains("Operator")))
        Assert.Equal({"FUND01", "FUND04"}, opened.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).OrderBy(Function(x) x).ToArray())
        ' FUND01: saved actual balance 10,000 + inflow 2,500 - outflow 1,000
        Assert.Equal(11500D, CDec(opened.Select("qFundCode = 'FUND01'")(0)("CashAvailable")))
        ' FUND04: GL balance 40,000 + 3,000 - 500, then 1,000 added
        Assert.Equal(42500D, CDec(opened.Select("qFundCode = 'FUND04'")(0)("CashAvailable")))
        Assert.Equal(43500D, afterEdit)
        Assert.Equal(1000D, CDec(StoreRow("_FoCshBankDetail", "qFundCode = 'FUND04' AND qCurrencyCode = 'MYR'")("AdditionalCash")))
        Assert.Equal(43500D, CDec(reloaded.Select("qFundCode = 'FUND04'")(0)("CashAvailable")))
    End Sub

    ' CASH > Cash Flow Details, capital type 3, with saved details: the cash of a CreditLimit 0 fund
    ' without saved details is swept out and given to the CreditLimit 1 fund, whose total follows.
    <Fact>
    Public Sub CashFlowDetailsSweepsTheCashOfAnUnsavedFundToTheReceivingFund()
        SignIn()
        Dim tag As String = Guid.NewGuid().ToString("N").Substring(0, 4).ToUpperInvariant()
        Dim giving As String = "SWG" & tag, taking As String = "SWT" & tag
        Dim setting As DataRow = AppServer.Store.Table("_Setting").Select("S_Name = 'CapitalType'")(0)
        Dim capitalType As Object = setting("S_Value")
        Dim opened As DataTable = Nothing
        setting("S_Value") = "3"
        AppServer.Store.Insert("sp_GenRCBankDetail", "qFundCode", giving, "qCurrencyCode", "MYR", "CreditLimit", 0, "GLBankBalance", 5000, "InFlow", 0, "OutFlow", 0)
        AppServer.Store.Insert("sp_GenRCBankDetail", "qFundCode", taking, "qCurrencyCode", "MYR", "CreditLimit", 1, "GLBankBalance", 1000, "InFlow", 0, "OutFlow", 0)
        AppServer.Store.Insert("_FoCshBankDetail", "qFundCode", taking, "qCurrencyCode", "MYR", "AdditionalCash", 0, "CapitalInOut", 0, "ActualBankBalance", 0)
        Try
            Dim UC As New ObreRo.UCRCFundBankDetails
            OpenTab(UC, "Cash Flow Details", Sub() opened = CType(UC.GCBank.DataSource, DataTable).Copy())
        Finally
            setting("S_Value") = capitalType
            AppServer.Store.Delete("sp_GenRCBankDetail", "qFundCode", giving)
            AppServer.Store.Delete("sp_GenRCBankDetail", "qFundCode", taking)
            AppServer.Store.Delete("_FoCshBankDetail", "qFundCode", taking)
        End Try
        Assert.Equal(0D, CDec(opened.Select("qFundCode = '" & giving & "'")(0)("CashAvailable")))
        ' its own 1,000 and the 5,000 swept in
        Dim receiving As DataRow = opened.Select("qFundCode = '" & taking & "'")(0)
        Assert.Equal(5000D, CDec(receiving("CapitalInOut")))
        Assert.Equal(6000D, CDec(receiving("CashAvailable")))
        Assert.Equal(6000D, CDec(receiving("CPTT")))
    End Sub

    ' CASH > Cash Flow Details (company "NM"): the funds are listed and a double-clicked fund shows
    ' its own cash flows in the drill-down.
    <Fact>
    Public Sub NorrotorCashFlowDetailsDrillsDownToTheFundsCashFlows()
        SignIn()
        Dim UC As New ObreRo.UCRCFundBankDetailsNorrotor
        Dim funds As List(Of String) = Nothing
        Dim drilled As DataTable = Nothing
        OpenTab(UC, "Cash Flow Details", Sub()
                                             funds = ListedIn(UC.GCBank, "qFundCode")
                                             UC.GvBank.FocusedRowHandle = RowOf(UC.GvBank, "qFundCode", "FUND04")
                                             WhenShown(Of ObreRo.FormRCFundBankDetailsDrillDownNorrotor)(Sub(f) drilled = CType(Find(Of DevExpress.XtraGrid.GridControl)(f, "Grid_Data").DataSource, DataTable))
                                             DoubleClickGrid(UC.GCBank)
                                         End Sub)
        Assert.Contains("FUND01", funds)
        Assert.Contains("FUND04", funds)
        Assert.Equal({"FUND04", "FUND04"}, drilled.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).ToArray())
        Assert.Equal({"Coupon received FD001", "Custodian fee"}, drilled.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Details"))).OrderBy(Function(x) x).ToArray())
    End Sub

    ' CASH > Cash Flow Details (company "NM"), Add New: the add fund dialog refuses a blank fund; each
    ' fund added is listed, one already listed is refused; saved, they are listed again with their names.
    <Fact>
    Public Sub NorrotorCashFlowDetailsAddsFundsAndSavesThem()
        SignIn()
        Dim UC As New ObreRo.UCRCFundBankDetailsNorrotor
        Dim stayedOpen As Boolean = False
        Dim added As List(Of String) = Nothing
        Dim reloaded As DataTable = Nothing
        Dim addFund = Sub(fund As String, blankFirst As Boolean)
                          WhenShown(Of ObreRo.FormRCAddFundBankDetails)(Sub(f)
                                                                            If blankFirst Then
                                                                                Press(f, "btnAdd")
                                                                                stayedOpen = f.Visible
                                                                            End If
                                                                            Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue(fund)
                                                                            Press(f, "btnAdd")
                                                                        End Sub)
                          Press(UC, "btnAddNew")
                      End Sub
        OpenTab(UC, "Cash Flow Details", Sub()
                                             UC.CmbCurrency.SetMyValue("USD")
                                             Press(UC, "btnLoadAll")
                                             addFund("FUND01", True)
                                             addFund("FUND04", False)
                                             addFund("FUND02", False)
                                             added = ListedIn(UC.GCBank, "qFundCode")
                                             Answers.Enqueue(DialogResult.Yes)
                                             Press(UC, "btnSave")
                                             Press(UC, "btnLoadAll")
                                             reloaded = CType(UC.GCBank.DataSource, DataTable)
                                         End Sub)
        Assert.True(stayedOpen)
        ' FUND02 is the one fund the USD download lists
        Assert.Equal({"FUND01", "FUND02", "FUND04"}, added.OrderBy(Function(x) x).ToArray())
        Assert.Contains(MainMdl.MYLanguage.Str_FundCodeExisting, Messages)
        Assert.Contains(MainMdl.MYLanguage.Str_RecordSaved, Messages)
        Assert.Equal(3, AppServer.Store.Table("_FoCshBankDetail").Select("qCurrencyCode = 'USD'").Length)
        Assert.Equal({"FUND01", "FUND02", "FUND04"}, reloaded.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).OrderBy(Function(x) x).ToArray())
        Assert.Equal("Growth Equity Fund", CStr(reloaded.Select("qFundCode = 'FUND01'")(0)("FundName")))
    End Sub

    ' CASH > Omnibus Placement: Load lists the payment entity groups and their funds with the funds'
    ' cash available summed per group; New Group adds a group row.
    <Fact>
    Public Sub OmnibusPlacementListsGroupsWithTheirFundsCash()
        SignIn()
        Dim UC As New ObreRo.UCRCOmnibusPlacement
        Dim groups As DataTable = Nothing
        Dim funds As List(Of String) = Nothing
        Dim groupsAfterNew As Integer
        OpenTab(UC, "Omnibus Placement", Sub()
                                             Press(UC, "btnLoadAll")
                                             groups = CType(UC.gcGroup.DataSource, DataTable).Copy()
                                             funds = ListedIn(UC.gcDetail, "qFundCode")
                                             Press(UC, "btnNewGroup")
                                             groupsAfterNew = CType(UC.gcGroup.DataSource, DataTable).Rows.Count
                                         End Sub)
        Assert.Equal({"PE01", "PE02", "PE03"}, groups.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("PaymentEntity"))).OrderBy(Function(x) x).ToArray())
        Assert.Contains("FUND01", funds)
        Assert.Contains("FUND02", funds)
        ' PE01 holds FUND01 (cash 145,000) and FUND02 (cash 85,000)
        Assert.Equal(230000D, CDec(groups.Select("PaymentEntity = 'PE01'")(0)("TotalCashAvailable")))
        Assert.Equal(groups.Rows.Count + 1, groupsAfterNew)
    End Sub

    ' CASH > Omnibus Placement > Settlement: the maturing placements are listed under their payment
    ' entity; settling the group (one placement's interest adjusted, confirmed) settles both and stores
    ' the adjusted income, and the settlement opened again lists them as settled.
    <Fact>
    Public Sub OmnibusMaturitiesAreSettledAndListedAsSettled()
        SignIn()
        Dim UC As New ObreRo.UCRCOmnibusPlacement
        Dim before As DataTable = Nothing
        Dim after As DataTable = Nothing
        ' the screen and the settlement it opens are tabs of the program's own tab host, as the ribbon handler adds them
        Dim host As ObreRo.FormRadarPortFolioMain = ObreRo.My.MyProject.Forms.FormRadarPortFolioMain
        host.AddUC(UC, "Omnibus Placement")
        RunModal(host, Sub()
            Press(UC, "btnMaturity")
            Dim maturity As ObreRo.UcRCOmnibusMaturity = AllControls(host).OfType(Of ObreRo.UcRCOmnibusMaturity)().Last()
            Dim placements As DataTable = CType(maturity.gcGroup.DataSource, DataTable).DataSet.Tables(1)
            before = placements.Copy()
            maturity.GridView1.SetRowCellValue(RowOf(maturity.GridView1, "PaymentEntity", "PE02"), "Selection", True)
            ' the interest adjustment, in the placement row the group's detail view edits
            placements.Select("qEventTrxID = 'PLSOM01'")(0)("Adjustment") = 1300
            Answers.Enqueue(DialogResult.Yes)
            Press(maturity, "btnUpload")
            ' opened again (as the button creates it)
            after = CType(New ObreRo.UcRCOmnibusMaturity().gcGroup.DataSource, DataTable).DataSet.Tables(1).Copy()
        End Sub)
        StopDashboard(host)
        Assert.False(CBool(before.Select("qEventTrxID = 'PLSOM01'")(0)("Settled")))
        Assert.Contains(MainMdl.MYLanguage.Str_MsgConfirmSettle & "PLSOM01, Amount : " & 501300.0.ToString("N"), Messages)
        Assert.Contains(MainMdl.MYLanguage.Str_MsgTotal & "2" & MainMdl.MYLanguage.Str_MsgSettledSuccessful, Messages)
        Assert.Contains(MainMdl.MYLanguage.Str_MsgTotal & "1" & MainMdl.MYLanguage.Str_MsgInterestAdjustSuccessful, Messages)
        Assert.True(CBool(after.Select("qEventTrxID = 'PLSOM01'")(0)("Settled")))
        Assert.True(CBool(after.Select("qEventTrxID = 'PLSOM02'")(0)("Settled")))
        Assert.Equal(-1300D, CDec(StoreRow("BoAAAPositionTrn", "qEventTrxID = 'PLSOM01'")("TranIncome")))
        Assert.Equal(501300D, CDec(StoreRow("BoAAAPositionTrn", "qEventTrxID = 'PLSOM01'")("SCNetProceed")))
    End Sub

    ' CASH > Omnibus Placement, Group Exception: a sheet whose placements take a fund past its cash
    ' available is refused; one within it is listed as placements (rate as a fraction, proceeds
    ' negative) and uploaded.
    <Fact>
    Public Sub OmnibusGroupExceptionUploadsTheSheetsPlacements()
        SignIn()
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Dim writeSheet = Sub(path As String, amounts As Double(), remarks As String())
                             Using book As New ClosedXML.Excel.XLWorkbook()
                                 Dim sheet = book.AddWorksheet("CSH")
                                 sheet.Cell("A1").Value = "Group"
                                 For i As Integer = 0 To amounts.Length - 1
                                     Dim n As Integer = i + 2
                                     sheet.Cell("A" & n).Value = "GX" : sheet.Cell("B" & n).Value = "FUND04" : sheet.Cell("C" & n).Value = 3.5 - i
                                     sheet.Cell("D" & n).Value = 30 : sheet.Cell("E" & n).Value = bizDate : sheet.Cell("F" & n).Value = bizDate.AddDays(30)
                                     sheet.Cell("G" & n).Value = "CPP5" : sheet.Cell("H" & n).Value = "FDP" : sheet.Cell("I" & n).Value = amounts(i)
                                     sheet.Cell("K" & n).Value = "BANKAC01" : sheet.Cell("L" & n).Value = "MYR" : sheet.Cell("Q" & n).Value = remarks(i)
                                 Next
                                 book.SaveAs(path)
                             End Using
                         End Sub
        Dim over As String = "/tmp/ObreRoGrpExc-over-" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".xlsx"
        Dim within As String = "/tmp/ObreRoGrpExc-" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".xlsx"
        ' FUND04 has 500,000 cash available
        writeSheet(over, {300000, 250000}, {"GX over 1", "GX over 2"})
        writeSheet(within, {300000, 150000}, {"GX exception 1", "GX exception 2"})
        Dim UC As New ObreRo.UCRCOmnibusPlacement
        Dim uploadAfterRefusal As Boolean = True
        Dim listed As List(Of String) = Nothing
        OpenTab(UC, "Omnibus Placement", Sub()
                                             WhenShown(Of ObreRo.FormRCOmnibusGroupException)(Sub(f)
                                                                                                  ChooseFile(over)
                                                                                                  Press(f, "btnExcelUpload")
                                                                                                  uploadAfterRefusal = Find(Of Button)(f, "btnUpload").Enabled
                                                                                                  ChooseFile(within)
                                                                                                  Press(f, "btnExcelUpload")
                                                                                                  listed = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(f, "gcExcelUpload"), "Remarks")
                                                                                                  Answers.Enqueue(DialogResult.Yes)
                                                                                                  Press(f, "btnUpload")
                                                                                              End Sub)
                                             Press(UC, "btnExcelUpload")
                                         End Sub)
        Assert.False(uploadAfterRefusal)
        Assert.Contains("Cash Available less than 0 at fund = FUND04", Messages)
        Assert.Equal({"GX exception 1", "GX exception 2"}, listed.ToArray())
        Assert.Contains(MainMdl.MYLanguage.Str_MsgTotal & "2" & MainMdl.MYLanguage.Str_MsgUploadedSuccessful, Messages)
        Assert.Empty(AppServer.Store.Table("FoCshPositionTrn").Select("Remarks LIKE 'GX over*'"))
        Dim saved As DataRow = StoreRow("FoCshPositionTrn", "Remarks = 'GX exception 1'")
        Assert.Equal(0.035, CDbl(saved("Rate")), 6)
        Assert.Equal(-300000D, CDec(saved("Proceed")))
        Assert.Equal("FP", CStr(saved("qTrnCode")))
        Assert.Equal("FDP*MYR*CPP5", CStr(saved("qStockCode")))
        Assert.Equal(bizDate.AddDays(30), CDate(saved("MaturityDate")).Date)
        Assert.Equal(0.025, CDbl(StoreRow("FoCshPositionTrn", "Remarks = 'GX exception 2'")("Rate")), 6)
    End Sub

    ' REPORT > Third Party Upload File: the chosen procedure's parameters are asked for; without a
    ' folder the export is refused, with one the file is written there, named from the parameters.
    <Fact>
    Public Sub ThirdPartyUploadFileIsWrittenToTheChosenFolder()
        SignIn()
        Dim folder As String = "/tmp/ObreRoUpload-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        IO.Directory.CreateDirectory(folder)
        Dim frm As New ObreRo.Form3rdUploadFileGeneration
        Dim refusedFiles As Integer = -1
        OpenDialog(frm, Sub()
                            frm.cmbProcName.SetMyValue("S5DFundFile")
                            Find(Of FendarenControls.FendarenLookUpEdit)(frm, "@Ccy").SetMyValue("USD")
                            frm.CmbPath.EditValue = ""
                            Press(frm, "BtnExport")
                            refusedFiles = IO.Directory.GetFiles(folder).Length
                            frm.CmbPath.EditValue = folder
                            Press(frm, "BtnExport")
                        End Sub)
        Assert.Equal(0, refusedFiles)
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "FUNDLIST USD.csv")))
        Assert.Contains(Messages, Function(m) m.StartsWith("(FUNDLIST USD) " & MainMdl.MYLanguage.Str_ExportSuccess))
    End Sub

    ' UNIT PRICING > Export File: Generate Excel File lays the day's unit prices out in fund order under
    ' the template's headings (a leading zero fund prefix kept as text, N/A distribution left blank);
    ' the FMS file leaves the distribution heading out.
    <Fact>
    Public Sub ExportFileGeneratesThePriceWorkbookOfTheDay()
        SignIn()
        Dim UC As New ObreRo.UcRUPExportFile
        Dim shown As String = IO.Path.Combine(Microsoft.Office.Interop.Excel.Application.ShownFolder, "Book1.xlsx")
        Dim excelRows As New List(Of String), fmsHeading As String = Nothing
        Dim readSheet = Function() As List(Of String)
                            Dim app As New Microsoft.Office.Interop.Excel.Application
                            Dim book = app.Workbooks.Open(shown)
                            Dim sheet = book.Worksheets(1)
                            Dim rows = Enumerable.Range(1, 3).Select(Function(r) String.Join(";", Enumerable.Range(1, 4).Select(Function(c) Convert.ToString(sheet.Cells(r, c).Value)))).ToList()
                            book.Close(False)
                            app.Quit()
                            Return rows
                        End Function
        OpenTab(UC, "Export File", Sub()
                                       UC.txtType.SelectedIndex = 2
                                       UC.dtpExcelDate.DateTime = New Date(2026, 11, 25)
                                       IO.File.Delete(shown)
                                       Press(UC, "BtnGenerateExcel")
                                       Application.DoEvents()
                                       excelRows = readSheet()
                                       UC.txtType.SelectedIndex = 1
                                       UC.dtpExcelDate.DateTime = New Date(2026, 11, 25)
                                       IO.File.Delete(shown)
                                       Press(UC, "BtnGenerateFMS")
                                       Application.DoEvents()
                                       fmsHeading = readSheet()(0)
                                   End Sub)
        Assert.Equal("FUND_CODE;NAV;VALDT;DistriStatus", excelRows(0))
        Assert.Equal("AB;0.9876;25/11/2026;CD", excelRows(1))
        Assert.Equal("012;1.2345;25/11/2026; ", excelRows(2))
        Assert.Equal("FUND_CODE;NAV;VALDT;", fmsHeading)
    End Sub

    ' REPORT > Third Party Upload File: a procedure whose parameter is a plain text box, with no look-up
    ' or auto value, shows that box holding its default value.
    <Fact>
    Public Sub ThirdPartyUploadFileShowsAPlainTextParameterWithItsDefault()
        SignIn()
        Dim settings As DataTable = AppServer.Store.Table("aaAAARptUserRptProcSetting")
        Dim proc As DataRow = settings.Rows.Add()
        proc("qProcName") = "S7PrefixFile"
        proc("Type") = "E"
        proc("FileType") = "CSV"
        proc("Template") = "0"
        proc("TemplatePath") = "//PREFIXLIST|@Prefix"
        proc("Param") = "@Prefix"
        proc("AutoValue") = ""
        proc("CaptionValue") = "Fund Prefix"
        proc("DefValue") = "D"
        proc("vaExternalLink") = "select qFundCode, FundName from aaAAAFundSdf where FundPrefix = @Prefix"
        settings.AcceptChanges()
        Dim shown As Object = Nothing
        Try
            Dim frm As New ObreRo.Form3rdUploadFileGeneration
            OpenDialog(frm, Sub()
                                frm.cmbProcName.SetMyValue("S7PrefixFile")
                                shown = Find(Of DevExpress.XtraEditors.TextEdit)(frm, "@Prefix")?.EditValue
                            End Sub)
        Finally
            settings.Rows.Remove(proc)
        End Try
        Assert.Empty(Messages)
        Assert.Equal("D", Convert.ToString(shown))
    End Sub
End Class
