Imports ObreRo

''' <summary>Jobs that stopped short of their result, through their screens.</summary>
Public Class StoppedJobsUpdatedBondOrderTests

    ' PRIVATE BANKING > Bond Transaction, Order: the list holds the orders kept at OA or OK (a buy
    ' order shows as Buy); closed with none picked it loads nothing; picking one loads it with its fund
    ' (the user's fund list), the bond's coupon (3.9%), the interest accrued on its 1,000,000 from the
    ' last coupon (15 Jun 2026, actual/actual, annual) to its value date (16 Dec 2026: 184 of 365 days)
    ' and the yield of its price, and Update saves it over the stored order.
    <Fact>
    Public Sub BondTransactionLoadsAnOrderPickedAndUpdatesIt()
        SignIn()
        Dim uc As New UcRBBondTransaction
        uc.set_Flag(True)
        Dim listed As List(Of String) = Nothing, modes As List(Of String) = Nothing, loaded As Integer = -1, caption As String = "", cancelled As String = ""
        Dim fundShown As String = Nothing, coupon As Decimal = -1, accrued As Decimal = -1, yieldShown As Decimal = -1
        OpenTab(uc, "Bond Transaction Screen", Sub()
                                                   ' The screen opens on Buy with the sell grid its designer set; choosing Sell, then Buy shows the buy grid.
                                                   Dim mode As DevExpress.XtraEditors.ComboBoxEdit = Find(Of DevExpress.XtraEditors.ComboBoxEdit)(uc, "CmbBndTranMode")
                                                   mode.SelectedIndex = 1
                                                   mode.SelectedIndex = 0
                                                   ' the list closed with none picked loads nothing
                                                   WhenShown(Of FormRBBndOrderTrans)(Sub(f) f.Close())
                                                   Press(uc, "btnBndOrder")
                                                   cancelled = Find(Of Control)(uc, "btnBondSave").Text & "|" & String.Join(" | ", Messages)
                                                   WhenShown(Of FormRBBndOrderTrans)(Sub(f)
                                                                                         Dim grid As DevExpress.XtraGrid.GridControl = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcBndUploadedTrn")
                                                                                         If grid.DataSource Is Nothing Then Throw New Exception("unbound: " & String.Join(" | ", Messages))
                                                                                         listed = ListedIn(grid, "qBndTrnID")
                                                                                         modes = ListedIn(grid, "TranMode")
                                                                                         Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                                                         view.FocusedRowHandle = listed.IndexOf("J39FBNDORD01")
                                                                                         view.SelectRow(view.FocusedRowHandle)
                                                                                         DoubleClickGrid(grid)
                                                                                     End Sub)
                                                   Press(uc, "btnBndOrder")
                                                   Dim shown As DataTable = TryCast(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcBondPurchase").DataSource, DataTable)
                                                   If shown IsNot Nothing Then loaded = shown.Rows.Count
                                                   caption = Find(Of Control)(uc, "btnBondSave").Text
                                                   fundShown = ViewOf(uc, "gcBondPurchase").GetRowCellDisplayText(0, "qFundCode")
                                                   coupon = Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "CalcCoupon").Value
                                                   accrued = Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "calcAccInt").Value
                                                   yieldShown = Find(Of DevExpress.XtraEditors.CalcEdit)(uc, "CalcBuyYield").Value
                                                   Find(Of DevExpress.XtraEditors.MemoEdit)(uc, "MmEditRemark").Text = "Done at the client's price"
                                                   Press(uc, "btnBondSave")
                                               End Sub)
        Assert.Equal("&Save|", cancelled)
        Assert.Contains("J39FBNDORD01", listed)
        Assert.DoesNotContain("BNDTRN01", listed)
        Assert.All(modes, Sub(m) Assert.Contains(m, {"Buy", "Sell"}))
        Assert.True(loaded = 1, String.Join(" | ", Messages))
        Assert.Equal("U&pdate", caption)
        Assert.Equal("FUND01", fundShown)
        Assert.Equal(0.039D, coupon)
        Assert.Equal(19660.27D, accrued)
        Assert.InRange(yieldShown, 0.035D, 0.0351D)
        Assert.True(Messages.Contains("Updated Done"), String.Join(" | ", Messages))
        Dim stored As DataRow() = AppServer.Store.Table("FoBndPositionTrn").Select("qBndTrnID = 'J39FBNDORD01'")
        Assert.Equal(1, stored.Length)
        Assert.Equal("Done at the client's price", CStr(stored(0)("Remarks")))
    End Sub

End Class
