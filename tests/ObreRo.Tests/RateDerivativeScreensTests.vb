Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

' The rate derivative deal screens of FormOnePortfolioMain.StaticListsAndStockItems.vb (PORTFOLIO > Interest Rate Swap Deal
' Entry, Forward Rate Agreement), created as their ribbon handlers create them, against the
' application server stand-in: the allocation grid takes its columns and each fund's limits from
' IRSDTwithLimit, and a deal allocated to two funds is saved (listed among the swap deals).
Public Class RateDerivativeScreensTests

    Friend Shared Function Allocate(ByVal grid As GridControl, ByVal ParamArray fundsAndUnits() As Object) As DataTable
        Dim dt As DataTable = CType(grid.DataSource, DataTable)
        For i As Integer = 0 To fundsAndUnits.Length - 1 Step 2
            Dim row As DataRow = If(i \ 2 < dt.Rows.Count, dt.Rows(i \ 2), dt.Rows.Add())
            row("qFundCode") = fundsAndUnits(i)
            row("UnitFaceValue") = fundsAndUnits(i + 1)
        Next
        Return dt
    End Function

    ' PORTFOLIO > Forward Rate Agreement: the grid has the allocation columns; the stock code is built
    ' from the currency, the counterparty's cash code and the months; two funds' units that fall
    ' short of the total face value are refused, and once they match both funds' rows are saved.
    <Fact>
    Public Sub FraDealEntryRefusesAnAllocationShortOfTheTotalThenSavesBothFunds()
        SignIn()
        Dim uc As New UCRPFRADealEntry
        Dim units As Integer = New Random().Next(100, 900) * 1000
        OpenTab(uc, "FRA Deal Entry", Sub()
                                          Dim grid = Find(Of GridControl)(uc, "gcFRA")
                                          Dim dt As DataTable = CType(grid.DataSource, DataTable)
                                          Assert.True(dt.Columns.Contains("qFundCode") AndAlso dt.Columns.Contains("UnitFaceValue") AndAlso dt.Columns.Contains("MaxLimitAdj"))
                                          Find(Of TextEdit)(uc, "txtMonth").Text = "3"
                                          Find(Of TextEdit)(uc, "txtStartMonth").Text = "3"
                                          Find(Of BaseEdit)(uc, "cmbSettCurr").EditValue = "MYR"
                                          Find(Of BaseEdit)(uc, "cmbCounterParty").EditValue = "BRK01"
                                          Find(Of BaseEdit)(uc, "cmbFloatIndex").EditValue = "KLIBOR3M"
                                          Assert.Equal("FRA*MYR*B01*3M", Find(Of TextEdit)(uc, "txtStockCode").Text)
                                          Find(Of CalcEdit)(uc, "calcFixRate").Value = 0.035D
                                          Find(Of CalcEdit)(uc, "calcTtlFaceValue").Value = CDec(units + 1000000)
                                          ' A fixed-rate opening receives the coupon: the total face value turns negative.
                                          Assert.Equal(CDec(-units - 1000000), Find(Of CalcEdit)(uc, "calcTtlFaceValue").Value)
                                          Allocate(grid, "FUND01", CDbl(-units), "FUND02", -500000.0)
                                          Press(uc, "btnSave")
                                          Assert.True(Messages.Count = 1 AndAlso Messages(0).Contains("Allocated"), String.Join(" | ", Messages))
                                          Allocate(grid, "FUND01", CDbl(-units), "FUND02", -1000000.0)
                                          Press(uc, "btnSave")
                                      End Sub)
        Assert.True(Messages.Count = 2, String.Join(" | ", Messages))
        Dim saved = AppServer.Store.Table("pvBoAAAPositionTrnGetTrnMstExt").Select("UnitFaceValue = '" & -units & "' AND qFundCode = 'FUND01' AND qStockCode = 'FRA*MYR*B01*3M' AND qTrnCode = 'IO'")
        Assert.Single(saved)
    End Sub

    ' PORTFOLIO > Forward Rate Agreement: start month 3 for 6 months ends the period 9 months after the
    ' deal date (a 3 x 9 agreement).
    <Fact>
    Public Sub FraDealEntryEndsThePeriodTheEndMonthAfterTheDealDate()
        SignIn()
        Dim uc As New UCRPFRADealEntry
        Dim dealDate As Date, endPeriod As Date, endMonth As String = Nothing
        OpenTab(uc, "FRA Deal Entry", Sub()
                                          Find(Of TextEdit)(uc, "txtMonth").Text = "6"
                                          Find(Of TextEdit)(uc, "txtStartMonth").Text = "3"
                                          dealDate = CDate(Find(Of DateEdit)(uc, "dtpDealDate").EditValue)
                                          endPeriod = CDate(Find(Of DateEdit)(uc, "dtpEndPeriod").EditValue)
                                          endMonth = Find(Of TextEdit)(uc, "txtEndMonth").Text
                                      End Sub)
        Assert.Equal("9", endMonth)
        Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dealDate.AddMonths(9), 0).Date, endPeriod.Date)
    End Sub

    ' PORTFOLIO > Interest Rate Swap Deal Entry: the grid has the allocation columns; the stock code
    ' is built from the currency, the counterparty's cash code and the tenor; a deal without its
    ' valuation code is refused as missing information, and with it the two funds' rows are saved.
    <Fact>
    Public Sub IrsDealEntryRefusesADealWithoutValuationCodeThenSavesBothFunds()
        SignIn()
        Dim uc As New UCRPIRSDealEntry
        Dim units As Integer = New Random().Next(100, 900) * 1000
        Dim shown As New List(Of String)
        OpenTab(uc, "IRS Deal Entry", Sub()
                                          Dim grid = Find(Of GridControl)(uc, "gcIRS")
                                          Dim dt As DataTable = CType(grid.DataSource, DataTable)
                                          Assert.True(dt.Columns.Contains("qFundCode") AndAlso dt.Columns.Contains("UnitFaceValue") AndAlso dt.Columns.Contains("MaxLimitAdj"))
                                          Find(Of BaseEdit)(uc, "cmbSettCurr").EditValue = "MYR"
                                          Find(Of BaseEdit)(uc, "cmbFloatIndex").EditValue = "KLIBOR3M"
                                          Find(Of TextEdit)(uc, "txtFixTenor").Text = "5"
                                          Find(Of BaseEdit)(uc, "cmbCounterParty").EditValue = "BRK01"
                                          Assert.Equal("IRS*MYR*B01*5M", Find(Of TextEdit)(uc, "txtStockCode").Text)
                                          Find(Of CalcEdit)(uc, "calcFixedRate").Value = 0.0375D
                                          Find(Of TextEdit)(uc, "txtValCode").Text = ""
                                          Allocate(grid, "FUND01", CDbl(units), "FUND02", 250000.0)
                                          Press(uc, "btnSave")
                                          shown.AddRange(Messages)
                                          Find(Of TextEdit)(uc, "txtValCode").Text = "IRS*MYR*B01*5M*S6B"
                                          Press(uc, "btnSave")
                                      End Sub)
        Assert.True(shown.Count = 1 AndAlso shown(0) = MainMdl.MYLanguage.Str_MissingInformation, String.Join(" | ", Messages))
        Assert.True(Messages.Count = 2, String.Join(" | ", Messages))
        Dim saved = AppServer.Store.Table("pvBoAAAPositionTrnGetTrnMstExt").Select("UnitFaceValue = '" & units & "' AND qFundCode = 'FUND01' AND qStockCode = 'IRS*MYR*B01*5M' AND qTrnCode = 'IO'")
        Assert.Single(saved)
    End Sub

    ' PORTFOLIO > Interest Rate Swap Deal Entry, Open: one press of Delete (key down, then key up) in the
    ' allocation grid removes the focused fund's row only.
    <Fact>
    Public Sub IrsDealEntryDeleteKeyRemovesOnlyTheFocusedRow()
        SignIn()
        Dim uc As New UCRPIRSDealEntry
        Dim left As String() = Nothing
        OpenTab(uc, "IRS Deal Entry", Sub()
                                          Dim dt As DataTable = Allocate(uc.gcIRS, "FUND01", 100000.0, "FUND02", 200000.0, "FUND03", 300000.0)
                                          uc.gcIRSOpenView.FocusedRowHandle = 0
                                          Dim table As DataGridView = uc.gcIRS.Controls.OfType(Of DataGridView)().First()
                                          For Each keyEvent As String In {"OnKeyDown", "OnKeyUp"}
                                              GetType(Control).GetMethod(keyEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(table, {New KeyEventArgs(Keys.Delete)})
                                          Next
                                          left = dt.Select().Select(Function(r) CStr(r("qFundCode"))).ToArray()
                                      End Sub)
        Assert.Equal({"FUND02", "FUND03"}, left)
    End Sub

End Class
