Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' A fund's current holding, through the order screens.
Public Class JobsOrderCurrentHoldingTests

    ' EQUITY > Order (by fund manager, MANAGE01, 1155) and EQUITY > Single Fund: a holding counts once,
    ' on the latest date it is held. FUND01's position MST00000001 (10,000) is stored again for a later
    ' day, beside its other position of 10,000: the order screen shows 20,000. XR2F01's position of
    ' 1155, stored on 14 and 17 Aug (20,000 each), shows 20,000 on the single fund screen.
    <Fact>
    Public Sub CurrentHoldingCountsEachPositionOnceOnTheLatestDateItIsHeld()
        SignIn()
        AppServer.Store.Insert("BoAAAPositionMstHst", "qMasterID", "MST00000001", "qFundCode", "FUND01", "qStockCode", "1155", "qProductType", "EQT", "HistoryDate", New Date(2026, 12, 8), "UnitFaceValue", 10000, "CostSC", 95000)
        Dim fund01 As Object = Nothing, xr2 As DataTable = Nothing
        Try
            Dim order As New ObreRo.UcRSOrderMultiFund
            OpenTab(order, "Order", Sub()
                                        Find(Of CheckedComboBoxEdit)(order, "ChkCmbMng").EditValue = "'MANAGE01'"
                                        Find(Of ComboBoxEdit)(order, "CmbBuySell").SelectedIndex = 1
                                        Find(Of FendarenControls.FendarenLookUpEdit)(order, "CmbExchange").SetMyValue("KLSE")
                                        PickFromList(order, "CmbSec", "1155", Controls.ButtonPredefines.Combo)
                                        Find(Of LookUpEdit)(order, "CmbSec").ShowPopup()
                                        Find(Of LookUpEdit)(order, "CmbSec").ClosePopup()
                                        Dim grid As GridControl = Find(Of GridControl)(order, "GridStockMain")
                                        fund01 = CType(grid.MainView, GridView).GetRowCellValue(ListedIn(grid, "qFundCode").IndexOf("FUND01"), "CurrentHolding")
                                    End Sub)
        Finally
            AppServer.Store.Delete("BoAAAPositionMstHst", "qMasterID", "MST00000001", "HistoryDate", New Date(2026, 12, 8))
        End Try
        Dim singleFund As New ObreRo.UcRSOrderSingleFund
        OpenTab(singleFund, "Order Single Fund", Sub()
                                                 Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(singleFund, "CmbFundCode")
                                                 fund.SetMyValue("XR2F01")
                                                 ' the user leaves the field
                                                 GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fund, {EventArgs.Empty})
                                                 xr2 = CType(Find(Of GridControl)(singleFund, "GridOrder").DataSource, DataTable)
                                             End Sub)
        Assert.Equal(20000.0, CDbl(fund01))
        Assert.Equal(20000.0, CDbl(xr2.Select("qStockCode = '1155'").Single()("CurrentHolding")))
    End Sub

End Class
