Imports DevExpress.XtraEditors

' Stand-in answers: the cycle a fund's deals fall in, through the placement entry.
Public Class JobsPlacementCycleTests

    ' CASH > Placement Entry: a fund run by an external manager dates its placement on the business
    ' date of its own cycle: FUND02, put on the second cycle (FundCycle 1) whose business date is
    ' 20 Nov 2026, opens its placement on that day, maturing the next working day.
    <Fact>
    Public Sub PlacementOfAFundOnTheSecondCycleIsDatedOnThatCyclesBusinessDate()
        SignIn()
        Dim funds As DataTable = AppServer.Store.Table("aaAAAFundSdf")
        Dim fund As DataRow = funds.Select().First(Function(r) AppServer.Store.Same(r("qFundCode"), "FUND02"))
        Dim previous As Object() = {"ExtFundMng", "FundCycle"}.Select(Function(c) If(funds.Columns.Contains(c), fund(c), DBNull.Value)).ToArray()
        Dim added As String() = {"ExtFundMng", "FundCycle"}.Where(Function(c) Not funds.Columns.Contains(c)).ToArray()
        Dim cycleHeld As Boolean = AppServer.Store.Find("qCycle", "_aaAAACycleSdf", "qCycle", 1) IsNot Nothing
        Dim bizDateBefore As String = AppServer.Store.Find("BoBizDate", "_aaAAACycleSdf", "qCycle", 1)
        Dim tradeDate, maturityDate As Date
        AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND02", "ExtFundMng", "true", "FundCycle", 1)
        AppServer.SdfStore.Upsert("_aaAAACycleSdf", 1, "qCycle", 1, "BoBizDate", New Date(2026, 11, 20))
        Try
            Dim uc As New ObreRo.UCRCBoCashDealEntry
            OpenTab(uc, "Placement Entry", Sub()
                                               Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbFundCode").SetMyValue("FUND02")
                                               tradeDate = Find(Of DateEdit)(uc, "dtTradeDate").DateTime
                                               maturityDate = Find(Of DateEdit)(uc, "dtMaturityDate").DateTime
                                           End Sub)
        Finally
            AppServer.SdfStore.Upsert("aaAAAFundSdf", 1, "qFundCode", "FUND02", "ExtFundMng", previous(0), "FundCycle", previous(1))
            AppServer.SdfStore.Upsert("_aaAAACycleSdf", 1, "qCycle", 1, "BoBizDate", If(String.IsNullOrEmpty(bizDateBefore), CObj(DBNull.Value), bizDateBefore))
            ' A column or cycle the store did not hold goes again: the other funds' FundCycle would
            ' read as "" (not a number) where it read "0" with no column.
            For Each column As String In added
                funds.Columns.Remove(column)
            Next
            If Not cycleHeld Then AppServer.Store.Delete("_aaAAACycleSdf", "qCycle", 1)
        End Try
        Assert.Equal(New Date(2026, 11, 20), tradeDate)
        Assert.Equal(New Date(2026, 11, 23), maturityDate)
    End Sub

End Class
