Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

' Model order generation, one of the jobs with no test of their own, created as their ribbon handlers create
' them, against the application server stand-in.
Public Class JobsModelOrderGenerationTests

    ' EQUITY > Order, By Strategy > Strategy > Generate Model Order: FUND01 follows strategy GROWTH
    ' (1155 at 60%), so it buys the whole units of 1155 that 60% of its NAV of 50,000,000 buys at
    ' 9.50 (3,157,894) less the 20,000 it holds; generated again, the orders are replaced once the
    ' overwrite is confirmed, not doubled. The form's designer leaves the button hidden and disabled
    ' and nothing shows it: it is shown and enabled here to reach the job.
    <Fact>
    Public Sub ModelOrdersBringTheStrategysFundsToItsWeightsAndReplaceTheEarlierOnes()
        SignIn()
        Dim first As DataTable = Nothing, again As DataTable = Nothing
        Dim uc As New ObreRo.UcRSOrderMultiFund
        OpenTab(uc, "Order", Sub()
                                 WhenShown(Of ObreRo.FormRSPoolOrder)(
                                     Sub(pool)
                                         Dim generate As Button = Find(Of Button)(pool, "BtnGenModalOrder")
                                         generate.Visible = True
                                         generate.Enabled = True
                                         Press(pool, "BtnGenModalOrder")
                                         first = CType(Find(Of GridControl)(pool, "GridOrderSummary").DataSource, DataTable).Copy()
                                         Answers.Enqueue(DialogResult.Yes)
                                         Press(pool, "BtnGenModalOrder")
                                         again = CType(Find(Of GridControl)(pool, "GridOrderSummary").DataSource, DataTable).Copy()
                                     End Sub)
                                 Find(Of ComboBoxEdit)(uc, "CmbTradingMode").SelectedIndex = 2
                                 Press(uc, "BtnStrategy")
                             End Sub)
        ' the strategy's orders would be listed by the pool order screens of later tests
        For Each order As DataRow In AppServer.Store.Table("RTCOrderList").Select().Where(Function(r) Not Convert.ToBoolean(r("Withdrawal"))).ToArray()
            order.Table.Rows.Remove(order)
        Next
        For Each line As DataRow In AppServer.Store.Table("PoolOrderSummary").Select("qStockCode IN ('1155', '5347')")
            line.Table.Rows.Remove(line)
        Next
        Assert.Equal({"Strategy Order(s) Generated", "Strategy Orders has been generated, do you want to overwrite it?" & vbCrLf & "This will reset all allocation details.", "Strategy Order(s) Generated"}, Messages.ToArray())
        For Each summary As DataTable In {first, again}
            Dim bought As DataRow = summary.Select("qStockCode = '1155'").Single()
            Assert.Equal("Buy", CStr(bought("TranType")))
            Assert.Equal(3137894D, CDec(bought("OrderQty")))
            Assert.Equal(29809993D, CDec(bought("GrossProceed")))
            Assert.Equal("1", CStr(bought("RecCount")))
        Next
    End Sub

End Class
