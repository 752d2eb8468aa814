Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>Jobs that stopped on the server stand-in's answers or its sample data, through their screens.</summary>
Public Class StoppedJobsAllocationOfStockTests

    ' EQUITY > Stock Allocation: the order group picked from the stock's order list is loaded with
    ' its funds; the broker keyed in is taken for every fund (each has it on the stock's exchange),
    ' and the allocation of the units done is saved to the orders, with the brokerage at the orders'
    ' special rate of 0.2% and its VAT at the broker's country's 8% (FUND01: 25,500, brokerage 51.00,
    ' VAT 4.08, paid 25,555.08). FUND02's 8,000 units (68,000) pass its equity limit of 50,000: saved
    ' on Yes at the breach, with the limit it breaches.
    <Fact>
    Public Sub StockAllocationTakesTheBrokerForEveryFundAndSavesTheAllocation()
        SignIn()
        Dim stock As String = "SA" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim group As String = "GRP" & stock
        AppServer.Store.Insert("aaAAASecuritySdf", "qStockCode", stock, "StockName", "Allocation test equity", "qProductType", "EQT", "StockCurrency", "MYR", "Exchange", "KLSE", "Inactive", "0")
        AppServer.Store.Insert("aaEqtSecurityPdf", "qStockCode", stock, "qEqtLink", stock, "Exchange", "KLSE")
        For Each order In {New With {.Fund = "FUND01", .Qty = "3000"}, New With {.Fund = "FUND02", .Qty = "8000"}}
            AppServer.Store.Insert("FoEqtPositionTrn", "qStkTrnID", group & order.Fund, "qOrderID", "ORD" & stock & order.Fund, "qInstructionID", "N/A", "OrderGrpID", group, "qTrnCode", "SP", "qManagerCode", "MANAGE01", "qFundCode", order.Fund, "qStockCode", stock,
                                   "SettCurrency", "MYR", "TradeDate", New Date(2026, 12, 10), "SettleDate", New Date(2026, 12, 14), "ValueDate", New Date(2026, 12, 14), "CustodianCode", "CUST01", "qCPCode", "BRK02", "MarriedDeal", "N", "MarriedBroRate", "0.2", "ExchgRateSF", "1", "OrderQty", order.Qty, "OrderPrice", "8.5", "OrderMV", CDbl(order.Qty) * 8.5, "OrderCost", CDbl(order.Qty) * 8.5,
                                   "AlloQty", "0", "AlloPrice", "0", "OtherFee", "0", "Uploaded", "A", "OmgeoFlag", "M", "ErrDesc", "", "Remark", "Allocation test", "Inactive", "0")
        Next
        Dim uc As New ObreRo.UcRSAllocation
        Dim loaded As List(Of String) = Nothing, groups As List(Of String) = Nothing
        OpenTab(uc, "Allocation", Sub()
                                          WhenShown(Of ObreRo.FormRadarStockOrderList)(Sub(list)
                                                                                          Dim orders As GridControl = Find(Of GridControl)(list, "GridOrderList")
                                                                                          Dim view As GridView = CType(orders.MainView, GridView)
                                                                                          groups = Enumerable.Range(0, view.RowCount).Select(Function(i) CStr(view.GetRowCellValue(i, "OrderGrpID"))).ToList()
                                                                                          view.FocusedRowHandle = groups.IndexOf(group)
                                                                                          DoubleClickGrid(orders)
                                                                                      End Sub)
                                          Find(Of LookUpEdit)(uc, "CmbStock").EditValue = stock
                                          Dim grid As GridControl = Find(Of GridControl)(uc, "GridOrderAllocation")
                                          loaded = ListedIn(grid, "qFundCode")
                                          Dim broker = Find(Of FendarenControls.FendarenLookUpEdit)(uc, "CmbBroker")
                                          broker.SetMyValue("BRK02")
                                          GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(broker, {EventArgs.Empty})
                                          Find(Of TextEdit)(uc, "TxtTotalUnitDone").Text = "11000"
                                          Answers.Enqueue(DialogResult.Yes)
                                          Press(uc, "BtnRsAlloSave")
                                      End Sub)
        Assert.Equal({"FUND01", "FUND02"}, loaded.OrderBy(Function(f) f).ToArray())
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith(FendarenMultilingual.Class_EN_US.Str_InvalidBroker))
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_AllocationCompletedSuccessfully, Messages)
        Dim saved As DataRow() = AppServer.Store.Table("FoEqtPositionTrn").Select("OrderGrpID = '" & group & "'", "qFundCode")
        Dim allocated As Double() = saved.Select(Function(r) CDbl(r("AlloQty"))).ToArray()
        Dim fees As String() = saved.Select(Function(r) String.Join("/", CDec(r("BrokerageFee")), CDec(r("VAT")), CDec(r("NetProceed")))).ToArray()
        Dim brokers As String() = saved.Select(Function(r) CStr(r("qCPCode"))).ToArray()
        Dim breaches As DataRow() = AppServer.Store.Table("_FoAAABreachDetailTrn").Select("qStockCode = '" & stock & "'")
        Dim breached As String() = breaches.Select(Function(r) String.Join("/", r("qFundCode"), r("LimitType"), CDec(r("RuleMax")).ToString("0"), CDec(r("OrderUsed")).ToString("0"))).ToArray()
        ' the allocated orders of this test's stock would be listed by the broker confirmation and order screens
        For Each row As DataRow In saved.Concat(AppServer.Store.Table("aaAAASecuritySdf").Select("qStockCode = '" & stock & "'")).Concat(AppServer.Store.Table("aaEqtSecurityPdf").Select("qStockCode = '" & stock & "'")).Concat(breaches).Concat(AppServer.Store.Table("_FoAAABreachAprTrn").Select("qStockCode = '" & stock & "'"))
            row.Table.Rows.Remove(row)
        Next
        Assert.Equal({3000.0, 8000.0}, allocated)
        Assert.Equal({"51/4.08/-25555.08", "136/10.88/-68146.88"}, fees)
        Assert.All(brokers, Sub(b) Assert.Equal("BRK02", b))
        Assert.Equal({"FUND02/EQUITY/50000/68000"}, breached)
    End Sub

End Class
