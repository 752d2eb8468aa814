Imports ObreRo

''' <summary>Jobs that stopped short of their result, through their screens.</summary>
Public Class StoppedJobsHTests

    ' PRIVATE BANKING > Bond Transaction, Order: the list holds the orders kept at OA or OK (a buy
    ' order shows as Buy); picking one loads it on the screen, its Save turned to Update.
    <Fact>
    Public Sub BondTransactionLoadsAnOrderPickedAndUpdatesIt()
        SignIn()
        Dim uc As New UcRBBondTransaction
        uc.set_Flag(True)
        Dim listed As List(Of String) = Nothing, modes As List(Of String) = Nothing, loaded As Integer = -1, caption As String = ""
        WhenShown(Of FormRBBndOrderTrans)(Sub(f)
                                              Dim grid As DevExpress.XtraGrid.GridControl = Find(Of DevExpress.XtraGrid.GridControl)(f, "gcBndUploadedTrn")
                                              listed = ListedIn(grid, "qBndTrnID")
                                              modes = ListedIn(grid, "TranMode")
                                              Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                              view.FocusedRowHandle = listed.IndexOf("J39FBNDORD01")
                                              view.SelectRow(view.FocusedRowHandle)
                                              DoubleClickGrid(grid)
                                          End Sub)
        OpenTab(uc, "Bond Transaction Screen", Sub()
                                                   Press(uc, "btnBndOrder")
                                                   Dim shown As DataTable = TryCast(Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcBondPurchase").DataSource, DataTable)
                                                   If shown IsNot Nothing Then loaded = shown.Rows.Count
                                                   caption = Find(Of Control)(uc, "btnBondSave").Text
                                               End Sub)
        Assert.Contains("J39FBNDORD01", listed)
        Assert.DoesNotContain("BNDTRN01", listed)
        Assert.All(modes, Sub(m) Assert.Contains(m, {"Buy", "Sell"}))
        Assert.True(loaded = 1, String.Join(" | ", Messages))
        Assert.Equal("U&pdate", caption)
    End Sub

End Class
