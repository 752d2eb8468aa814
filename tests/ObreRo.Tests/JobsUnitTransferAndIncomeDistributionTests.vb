Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

''' <summary>UTF trades edited, switched or transferred are the ones chosen, and the
''' UTF and agency listings answer what is asked.</summary>
Public Class JobsUnitTransferAndIncomeDistributionTests

    ''' <summary>The rows of a store table as "ID/column/column..." texts, to compare before and after.</summary>
    Private Shared Function Described(ByVal table As String, ByVal ParamArray columns() As String) As String()
        Return AppServer.Store.Table(table).Select().Select(Function(r) String.Join("/", columns.Select(Function(c) Convert.ToString(r(c))))).ToArray()
    End Function

    ''' <summary>Clicks the button of that index in the grid's Edit column, as the user would.</summary>
    Private Shared Sub ClickRowButton(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal index As Integer)
        Dim buttons = CType(view.Columns("Edit").ColumnEdit, Repository.RepositoryItemButtonEdit)
        GetType(Repository.RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(buttons, New Object() {buttons, New Controls.ButtonPressedEventArgs(buttons.Buttons(index))})
    End Sub

    ' UTF > Unit Transfer: the transfers are listed one a row (out and in legs of a group); Edit loads
    ' the one chosen and Update rewrites its two legs only; Cancel cancels those two legs only.
    <Fact>
    Public Sub UnitTransferUpdatesAndCancelsTheTransferChosen()
        SignIn()
        Dim group As String = "UTG62C" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        For Each leg In {({"K", "UK", "FUND01", "-1000", "10"}), ({"J", "UJ", "FUND02", "1000", "0"})}
            AppServer.Store.Insert("FoUTFPositionTrn", "qUTFTrnID", group & leg(0), "qUTFOrderID", "", "qUTFGroupID", group, "qTrnCode", leg(1), "qFundCode", leg(2), "qStockCode", "UTF001", "qAgentCode", "AGT01",
                                   "TradeDate", Date.Today, "ValueDate", Date.Today, "TranUnit", CDec(leg(3)), "GrossProceed", 0D, "TransferFee", CDec(leg(4)), "ExcludeCost", False, "FullRedemption", False, "Uploaded", "F")
        Next
        Dim others = Function() Described("FoUTFPositionTrn", "qUTFTrnID", "qFundCode", "TranUnit", "Uploaded").Where(Function(r) Not r.StartsWith(group)).OrderBy(Function(r) r).ToArray()
        Dim before As String() = others()
        Dim listed As String = Nothing, loaded As String() = Nothing, updated As String() = Nothing
        Dim uc As New UcUTFUnitTransfer
        OpenTab(uc, "Unit Transfer", Sub()
                                         Dim view = ViewOf(uc, "GCUnitTransfer")
                                         Dim focus = Sub()
                                                         Dim rows = CType(view.GridControl.DataSource, DataTable)
                                                         view.FocusedRowHandle = view.GetRowHandle(rows.Rows.IndexOf(rows.Select("ID = '" & group & "'")(0)))
                                                     End Sub
                                         focus()
                                         listed = String.Join("/", {"FundFrom", "AgentFrom", "FundTo", "AgentTo", "StockCode"}.Select(Function(c) Convert.ToString(view.GetFocusedRowCellValue(c))))
                                         ClickRowButton(view, 0)
                                         loaded = {Find(Of LabelControl)(uc, "LblTransferID").Text, Find(Of Control)(uc, "CmbFundFrom").Text, Find(Of Control)(uc, "CmbFundTo").Text, Find(Of Control)(uc, "BtnSave").Text}
                                         Find(Of CalcEdit)(uc, "CalcUnit").Value = 1500D
                                         Answers.Enqueue(DialogResult.OK)
                                         Press(uc, "BtnSave")
                                         updated = Messages.ToArray()
                                         focus()
                                         Answers.Enqueue(DialogResult.OK)
                                         ClickRowButton(view, 1)
                                     End Sub)
        Assert.Equal("FUND01/AGT01/FUND02/AGT01/UTF001", listed)
        Assert.Equal({group, "FUND01", "FUND02", "Update"}, loaded)
        Assert.Contains("Update Done", updated)
        Assert.Equal(-1500D, CDec(AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFTrnID = '" & group & "K'")(0)("TranUnit")))
        Assert.Contains("Cancel Done", Messages)
        Assert.Equal({"C", "C"}, AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFGroupID = '" & group & "'").Select(Function(r) CStr(r("Uploaded"))).ToArray())
        Assert.Equal(before, others())
    End Sub

    ' UTF > Unit Transfer: Edit of a transfer of another trade date than the screen's loads that
    ' transfer, and Update moves the new units out of one fund and into the other.
    <Fact>
    Public Sub UnitTransferUpdateOfAnotherDatesTransferRewritesBothLegsOfIt()
        SignIn()
        Dim tradeDate As New Date(2031, 3, 3)
        Dim groups As String() = {"UTG62D", "UTG62E"}.Select(Function(g) g & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()).ToArray()
        For Each group In groups
            For Each leg In {({"K", "UK", "FUND01", "-1000"}), ({"J", "UJ", "FUND02", "1000"})}
                AppServer.Store.Insert("FoUTFPositionTrn", "qUTFTrnID", group & leg(0), "qUTFOrderID", "", "qUTFGroupID", group, "qTrnCode", leg(1), "qFundCode", leg(2), "qStockCode", "UTF001", "qAgentCode", "AGT01",
                                       "TradeDate", tradeDate, "ValueDate", tradeDate, "TranUnit", CDec(leg(3)), "GrossProceed", 0D, "TransferFee", 0D, "ExcludeCost", False, "FullRedemption", False, "Uploaded", "F")
            Next
        Next
        Dim loaded As String = Nothing
        Dim uc As New UcUTFUnitTransfer
        OpenTab(uc, "Unit Transfer", Sub()
                                         Dim view = ViewOf(uc, "GCUnitTransfer")
                                         Dim rows = CType(view.GridControl.DataSource, DataTable)
                                         view.FocusedRowHandle = view.GetRowHandle(rows.Rows.IndexOf(rows.Select("ID = '" & groups(1) & "'")(0)))
                                         ClickRowButton(view, 0)
                                         loaded = Find(Of LabelControl)(uc, "LblTransferID").Text
                                         Find(Of CalcEdit)(uc, "CalcUnit").Value = 1500D
                                         Answers.Enqueue(DialogResult.OK)
                                         Press(uc, "BtnSave")
                                     End Sub)
        Dim units = Function(id As String) CDec(AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFTrnID = '" & id & "'")(0)("TranUnit"))
        Assert.Equal(groups(1), loaded)
        Assert.Equal({-1500D, 1500D, -1000D, 1000D}, {units(groups(1) & "K"), units(groups(1) & "J"), units(groups(0) & "K"), units(groups(0) & "J")})
    End Sub

    ' UTF > Income Distribution Event, daily distribution: the UTF chosen is reinvested on its open unit
    ' pricing date (UTF001: 5 January 2026); View lists the UTF's daily distributions of the ex-dates
    ' chosen (UTF001 from 2 to 3 January 2026: FUND01's and FUND02's, not FUND03's of the 4th). Both
    ' saved are booked for their holders, reinvested (neither takes cash) at UTF001's buy price up to
    ' that date (3.00, of the 4th), and are not offered again.
    <Fact>
    Public Sub DailyIncomeDistributionListsTheUtfsDistributionsOfTheExDatesChosenAndBooksThoseSavedOnce()
        SignIn()
        Dim uc As New UcUTFHomeIncomeDistEvent
        Dim listed As List(Of String) = Nothing, reinvestDate As Object = Nothing, listedAgain As List(Of String) = Nothing
        Dim pending As DataTable = AppServer.Store.Table("sp_tmpUTFDailyIncomeDistTrnGetData").Copy()
        Dim view = Sub()
                       Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbDailyStockCode").SetMyValue("UTF001")
                       Find(Of DateEdit)(uc, "dtpDailyExDateFrom").EditValue = New Date(2026, 1, 2)
                       Find(Of DateEdit)(uc, "dtpDailyExDateTo").EditValue = New Date(2026, 1, 3)
                       Press(uc, "btnDailyView")
                   End Sub
        OpenTab(uc, "Income Distribution Event", Sub()
                                                     uc.xtcEvent.SelectedTabPage = uc.xtpDailyDistEvent
                                                     view()
                                                     reinvestDate = Find(Of DateEdit)(uc, "dtpDailyReinvestDate").EditValue
                                                     listed = ListedIn(Find(Of GridControl)(uc, "gcDailyIncDist"), "qFundCode")
                                                     Dim gv = ViewOf(uc, "gcDailyIncDist")
                                                     gv.SetRowCellValue(0, gv.Columns("Select"), True)
                                                     gv.SetRowCellValue(1, gv.Columns("Select"), True)
                                                     Press(uc, "btnDailySave")
                                                     view()
                                                     listedAgain = ListedIn(Find(Of GridControl)(uc, "gcDailyIncDist"), "qFundCode")
                                                 End Sub)
        Dim amount = Function(r As DataRow, c As String) CDec(r(c)).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
        Dim booked As String() = AppServer.Store.Table("BoAAAPositionTrn").Select("Remarks = 'Daily income distribution'", "qFundCode").Select(Function(r) String.Join(" ", r("qFundCode"), r("qTrnCode"), CDate(r("TradeDate")).ToString("yyyy-MM-dd"), CDate(r("AccDate")).ToString("yyyy-MM-dd"),
                                                                                                                                                                 amount(r, "CummFV"), amount(r, "UnitFaceValue"), amount(r, "TranPrice"), amount(r, "SCGrossProceed"), amount(r, "SCNetProceed"))).ToArray()
        ' Clean-up: the distributions booked are taken back and the daily distributions stored again.
        AppServer.Store.Delete("BoAAAPositionTrn", "Remarks", "Daily income distribution")
        AppServer.Store.Table("sp_tmpUTFDailyIncomeDistTrnGetData").Clear()
        AppServer.Store.Table("sp_tmpUTFDailyIncomeDistTrnGetData").Merge(pending)
        Assert.DoesNotContain("Zero or Multiple CloseFlag N.", Messages)
        Assert.Equal(New Date(2026, 1, 5), CDate(reinvestDate))
        Assert.Equal({"FUND01", "FUND02"}, listed.ToArray())
        Assert.Contains("Save Success!", Messages)
        Assert.Equal({"FUND01 DR 2026-01-02 2026-01-05 10000 4 3 13.5 12", "FUND02 DR 2026-01-03 2026-01-05 20000 8 3 27 24"}, booked)
        Assert.Empty(listedAgain)
    End Sub

    ' UTF > Income Distribution Event, daily distribution: a net amount edited twice scales the parts of
    ' the distribution as listed, not as the first edit left them (FUND01 on 2 January 2026: net 12.00
    ' of 12.00 taxable and 1.50 non-taxable income, cut to 6.00 and then to 9.00, keeps three quarters).
    <Fact>
    Public Sub DailyIncomeDistributionEditedTwiceScalesTheListedParts()
        SignIn()
        Dim uc As New UcUTFHomeIncomeDistEvent
        Dim parts As Decimal() = Nothing
        OpenTab(uc, "Income Distribution Event", Sub()
                                                     uc.xtcEvent.SelectedTabPage = uc.xtpDailyDistEvent
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbDailyStockCode").SetMyValue("UTF001")
                                                     Find(Of DateEdit)(uc, "dtpDailyExDateFrom").EditValue = New Date(2026, 1, 2)
                                                     Find(Of DateEdit)(uc, "dtpDailyExDateTo").EditValue = New Date(2026, 1, 2)
                                                     Press(uc, "btnDailyView")
                                                     Dim gv = ViewOf(uc, "gcDailyIncDist")
                                                     gv.SetRowCellValue(0, gv.Columns("NetDistAmount"), 6D)
                                                     gv.SetRowCellValue(0, gv.Columns("NetDistAmount"), 9D)
                                                     parts = {"TaxableIncome", "NonTaxableInc", "TotalDistribution"}.Select(Function(c) CDec(gv.GetRowCellValue(0, gv.Columns(c)))).ToArray()
                                                 End Sub)
        Assert.Equal({9D, 1.13D, 10.13D}, parts)
    End Sub

    ' AGENCY > Agent, attribute entry (as the agent screen opens it for a status): an attribute code
    ' not held is refused; a new attribute of a held code is saved as a row of its own, leaving the
    ' code's other attributes as they were.
    <Fact>
    Public Sub AgentAttributeEntrySavesTheAttributeOfTheCodeGiven()
        Dim unknown As New FormRAGAgentAttributeSdf
        unknown.SetAttriCode("NOSUCHCODE")
        OpenDialog(unknown, Sub()
                            End Sub)
        Assert.Contains("Attribute Code NOSUCHCODE Not Found", Messages)
        Dim attribute As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 5).ToUpper()
        Dim others = Function() Described("_AgentAttributeSdf", "AgentAttributeCode", "AgentAttribute", "Description").Where(Function(r) Not r.Contains(attribute)).OrderBy(Function(r) r).ToArray()
        Dim before As String() = others()
        Dim status As New FormRAGAgentAttributeSdf
        status.SetAttriCode("AgentStatus")
        OpenDialog(status, Sub()
                               Find(Of TextEdit)(status, "TxtAttribute").Text = attribute
                               Find(Of TextEdit)(status, "TxtDescription").Text = "Terminated"
                               Find(Of TextEdit)(status, "txtSortOrder").Text = "9"
                               Press(status, "BtnSave")
                           End Sub)
        Assert.Equal({"AgentStatus/" & attribute & "/Terminated"}, Described("_AgentAttributeSdf", "AgentAttributeCode", "AgentAttribute", "Description").Where(Function(r) r.Contains(attribute)).ToArray())
        Assert.Equal(before, others())
    End Sub

End Class
