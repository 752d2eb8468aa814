Imports ObreRo

' Screens whose look-ups read a code table of A to E (UtilityService.QuickCMB), created as their
' ribbon handlers create them, against the application server stand-in.
Public Class LookUpCodesATests

    ' PORTFOLIO > Setting > Bond Setting > Benchmark Rate: text typed into the benchmark look-up lists
    ' the benchmarks it begins with (BENCHMARKSDF); the one picked gets the new row of a date with no
    ' rate, and its rate reaches the server's store.
    <Fact>
    Public Sub TypedBenchmarkIsListedAndItsRateSaved()
        SignIn()
        Dim valueDate As Date = New Date(2033, 1, 1).AddDays(New Random().Next(0, 3000))
        Dim frm As New FormBenchmarkRate
        Dim listed As List(Of String) = Nothing
        OpenDialog(frm, Sub()
                            ' typed and left, as a user does: text the list lacks loads the list on it
                            frm.CmbBenchmarkCode.Text = "benchm"
                            GetType(DevExpress.XtraEditors.LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.CmbBenchmarkCode, Nothing)
                            listed = CType(frm.CmbBenchmarkCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qBenchmarkCode"))).ToList()
                            frm.CmbBenchmarkCode.EditValue = "BENCHM03"
                            frm.dtpStartDate.DateTime = valueDate
                            frm.dtpEndDate.DateTime = valueDate
                            frm.BtnSearch.PerformClick()
                            frm.gcRateView.SetRowCellValue(0, "Rate", 3.35)
                            Answers.Enqueue(DialogResult.Yes)
                            frm.BtnSave.PerformClick()
                        End Sub)
        Assert.Equal({"BENCHM01", "BENCHM02", "BENCHM03"}, listed)
        Assert.Contains(MainMdl.MYLanguage.Str_ScriptListSaved, Messages)
        Dim saved As DataRow = Assert.Single(AppServer.Store.Table("aaAAARateBenchmarkSdf").Select("qBenchmarkCode = 'BENCHM03'").Where(Function(r) CDate(r("qDate")) = valueDate))
        Assert.Equal(3.35, CDbl(saved("Rate")))
    End Sub

    ' PORTFOLIO > Setting > Bond Setting > Bond Cashflow Static: text typed into the stock look-up
    ' lists the bonds it begins with (BNDSECURITYPDF), and the bond picked is the one whose rate is added.
    <Fact>
    Public Sub TypedBondIsListedAndItsCashflowRateAdded()
        SignIn()
        Dim listed As List(Of String) = Nothing
        Dim added As List(Of DataRow) = Nothing
        Using frmbondCash = New FormBNDCshFlow
            OpenDialog(frmbondCash, Sub()
                                        frmbondCash.CmbStockCode.Text = "bord"
                                        GetType(DevExpress.XtraEditors.LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmbondCash.CmbStockCode, Nothing)
                                        listed = CType(frmbondCash.CmbStockCode.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qStockCode"))).ToList()
                                        frmbondCash.CmbStockCode.EditValue = "BORD2031"
                                        frmbondCash.cmbSource.SelectedItem = "INCOME"
                                        frmbondCash.calBalMaturityVal.EditValue = 500000D
                                        frmbondCash.calCashflowRate.EditValue = 4.25D
                                        frmbondCash.btnAdd.PerformClick()
                                        added = CType(frmbondCash.GCCashflowRate.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
                                    End Sub)
        End Using
        Assert.Equal({"BORD2031"}, listed)
        Assert.Equal("BORD2031", CStr(Assert.Single(added)("qStockCode")))
    End Sub

End Class
