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
    ' listed, and the one picked loads its units. CPN2027 bought for FUND02 is listed among them as a
    ' holding of its own, and closed in full it is listed no more.
    <Fact>
    Public Sub UniversalProductListHoldingListsTheStocksHoldings()
        SignIn()
        Dim uc As New UcRPUniversalProductTran
        Dim listed As List(Of String) = Nothing, units As String = Nothing
        Dim listedOpen As List(Of String) = Nothing, fundsOpen As List(Of String) = Nothing, unitsOpened As String = Nothing
        OpenTab(uc, "Universal Product Transaction", Sub()
                                                         uc.cmbStockCode.SetMyValue("CPN2027")
                                                         uc.txtUnit.Text = "40000"
                                                         uc.txtPrice.Text = "1"
                                                         uc.gvUPT.FocusedRowHandle = 0
                                                         uc.gvUPT.SetRowCellValue(0, "qFundCode", "FUND02")
                                                         uc.gvUPT.FocusedRowHandle = 0
                                                         uc.gvUPT.SetRowCellValue(0, "UnitFaceValue", 40000)
                                                         Press(uc, "btnSave")
                                                         uc.cmbTranType.SelectedIndex = 1
                                                         WhenShown(Of FormGENHolding)(Sub(f)
                                                                                          f.cmbStockCode.SetMyValue("CPN2027")
                                                                                          Press(f, "btnList")
                                                                                          listedOpen = ListedIn(f.gcUPT, "qMasterID")
                                                                                          fundsOpen = ListedIn(f.gcUPT, "qFundCode")
                                                                                          f.gvUPT.FocusedRowHandle = listedOpen.FindIndex(Function(m) m <> "GENMSTJ61")
                                                                                          Press(f, "btnSelect")
                                                                                      End Sub)
                                                         Press(uc, "btnHolding")
                                                         unitsOpened = uc.txtUnit.Text
                                                         uc.txtPrice.Text = "1"
                                                         Press(uc, "btnSave")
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
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_Saved, FendarenMultilingual.Class_EN_US.Str_Saved}, Messages.ToArray())
        Assert.Equal(2, listedOpen.Count)
        Assert.Equal({"FUND03", "FUND02"}, fundsOpen.ToArray())
        Assert.Equal(40000D, CDec(unitsOpened))
        Assert.Equal({"GENMSTJ61"}, listed.ToArray())
        Assert.Equal(250000D, CDec(units))
    End Sub

End Class
