Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The FX order listings that no file of the first commit defined (../shared/inventory/unreached.txt,
' section F), each opened from its caller's List button as the ribbon opens the caller.
Public Class JoinedFxScreensTests

    <Fact>
    Public Sub FxOrderListLoadsTheChosenOrderGroupAndACancelledListLeavesTheScreen()
        SignIn()
        ' as BtnRFFXOrder_ItemClick
        Dim myUc As New UcRPFXOrder
        OpenTab(myUc, "Foreign Exchange Order", Sub()
                                                   WhenShown(Of FormCshFOCurOrder)(Sub(dialog) Press(dialog, "BtnCancel"))
                                                   Press(myUc, "btnList")
                                                   Assert.Equal("", Find(Of TextEdit)(myUc, "txtGroupID").Text)

                                                   WhenShown(Of FormCshFOCurOrder)(Sub(dialog)
                                                                                        Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                        Dim groups = ListedIn(grid, "qGroupID")
                                                                                        Assert.Contains("FXJGRP01", groups)
                                                                                        Assert.Contains("FXJGRP02", groups)
                                                                                        CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = groups.IndexOf("FXJGRP02")
                                                                                        Press(dialog, "BtnOK")
                                                                                    End Sub)
                                                   Press(myUc, "btnList")
                                                   Assert.Equal("FXJGRP02", Find(Of TextEdit)(myUc, "txtGroupID").Text)
                                                   Assert.Equal("Farid Ismail", Find(Of TextEdit)(myUc, "txtTreasuryDealer").Text)
                                                   Dim orders As GridControl = Find(Of GridControl)(myUc, "GridControl1")
                                                   Assert.Equal({"FXJCUR03"}, ListedIn(orders, "qCurTrnID").ToArray())
                                                   Assert.Equal({5000D}, ListedIn(orders, "BuyAmt").Select(Function(a) CDec(a)).ToArray())
                                               End Sub)
    End Sub

    <Fact>
    Public Sub FxDealEntryListLoadsEveryFundOfTheChosenOrderGroup()
        SignIn()
        ' as BtnRFFXDealEntry_ItemClick
        Dim myUc As New UcRPFXDealEntry()
        myUc.Set_Flag(True)
        OpenTab(myUc, "Foreign Exchange Deal Entry", Sub()
                                                        WhenShown(Of FormCshFOCurOrderAllocation)(Sub(dialog)
                                                                                                      Dim grid As GridControl = Find(Of GridControl)(dialog, "Grid_Data")
                                                                                                      Dim groups = ListedIn(grid, "qGroupID")
                                                                                                      CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = groups.IndexOf("FXJGRP01")
                                                                                                      Press(dialog, "BtnOK")
                                                                                                  End Sub)
                                                        Press(myUc, "btnList")
                                                        Assert.Equal("FXJGRP01", Find(Of TextEdit)(myUc, "txtGroupID").Text)
                                                        Dim deals As GridControl = Find(Of GridControl)(myUc, "gcFxTrn")
                                                        Assert.Equal({"FUND01", "FUND02"}, ListedIn(deals, "qFundCode").OrderBy(Function(f) f).ToArray())
                                                        Assert.Equal({1000D, 3000D}, ListedIn(deals, "BuyAmt").Select(Function(a) CDec(a)).OrderBy(Function(a) a).ToArray())
                                                    End Sub)
    End Sub
End Class
