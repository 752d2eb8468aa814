Imports DevExpress.XtraEditors
Imports ObreRo

''' <summary>Screens of issue 61 whose server answers now follow what the user asked.</summary>
Public Class Jobs61ATests

    ' PORTFOLIO > Bond Analytics: the analytic ID BA01 chosen fills its benchmark and period.
    <Fact>
    Public Sub BondAnalyticsAnalyticIdFillsItsBenchmarkAndPeriod()
        SignIn()
        Dim uc As New UcRPBondAnalytics
        Dim filled As Object() = Nothing
        OpenTab(uc, "Bond Analytics", Sub()
                                          Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbAnalyticID").SetMyValue("BA01")
                                          filled = {Find(Of LookUpEdit)(uc, "cmbBenchmarkCode").EditValue, Find(Of DateEdit)(uc, "dtpStartDate").DateTime, Find(Of DateEdit)(uc, "dtpEndDate").DateTime}
                                      End Sub)
        Assert.Equal(New Object() {"BENCHM01", New Date(2026, 1, 2), New Date(2026, 12, 31)}, filled)
    End Sub

    ' PORTFOLIO > Universal Product Transaction, Close, List Holding: the holdings of CPN2027 alone are
    ' listed, and the one picked loads its units.
    <Fact>
    Public Sub UniversalProductListHoldingListsTheStocksHoldings()
        SignIn()
        Dim uc As New UcRPUniversalProductTran
        Dim listed As List(Of String) = Nothing, units As String = Nothing
        OpenTab(uc, "Universal Product Transaction", Sub()
                                                         uc.cmbTranType.SelectedIndex = 1
                                                         WhenShown(Of FormGENHolding)(Sub(f)
                                                                                          f.cmbStockCode.SetMyValue("CPN2027")
                                                                                          Press(f, "btnList")
                                                                                          listed = ListedIn(f.gcUPT, "qMasterID")
                                                                                          f.gvUPT.SelectRow(0)
                                                                                          Press(f, "btnSelect")
                                                                                      End Sub)
                                                         Press(uc, "btnHolding")
                                                         units = uc.txtUnit.Text
                                                     End Sub)
        Assert.Empty(Messages)
        Assert.Equal({"GENMSTJ61"}, listed.ToArray())
        Assert.Equal(250000D, CDec(units))
    End Sub

End Class
