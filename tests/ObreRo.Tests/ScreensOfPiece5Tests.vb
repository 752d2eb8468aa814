Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' The screens opened by the ribbon handlers of FormOnePortFolioMain.5.vb, each created as its handler
' creates it, driven as a user would, and checked against what the server stand-in holds.
Public Class ScreensOfPiece5Tests

    Private Shared Function ViewOf(ByVal root As Control, ByVal gridName As String) As GridView
        Return CType(Find(Of GridControl)(root, gridName).MainView, GridView)
    End Function

    Private Shared Function Listed(ByVal view As GridView, ByVal field As String) As List(Of String)
        Dim values As New List(Of String)
        For i As Integer = 0 To view.RowCount - 1
            values.Add(CStr(view.GetRowCellValue(i, field)))
        Next
        Return values
    End Function

    Private Shared Sub FocusRow(ByVal view As GridView, ByVal field As String, ByVal value As String)
        view.FocusedRowHandle = Listed(view, field).IndexOf(value)
    End Sub

    Private Shared Function StoreRows(ByVal table As String, ByVal column As String, ByVal value As String) As DataRow()
        Return AppServer.Store.Table(table).Rows.Cast(Of DataRow)().Where(Function(r) String.Equals(CStr(If(IsDBNull(r(column)), "", r(column))), value, StringComparison.OrdinalIgnoreCase)).ToArray()
    End Function

    ' COMPLIANCE > Stock Creation Approval: the securities waiting (Inactive 99) are listed; approving
    ' the focused one, confirmed, activates it in the store and drops it from the list; declined, nothing changes.
    <Fact>
    Public Sub StockCreationApprovalActivatesTheConfirmedSecurityOnly()
        SignIn()
        Dim UC As New UcRAStockCreationApproval
        OpenTab(UC, "Stock Creation Approval",
                Sub()
                    Dim view As GridView = ViewOf(UC, "GridControl")
                    Assert.Contains("NEWBND01", Listed(view, "qStockCode"))
                    Assert.Contains("NEWEQT02", Listed(view, "qStockCode"))
                    Assert.DoesNotContain("1155", Listed(view, "qStockCode"))

                    FocusRow(view, "qStockCode", "NEWEQT02")
                    Press(UC, "BtnApprove")
                    Assert.Equal("99", CStr(StoreRows("aaAAASecuritySdf", "qStockCode", "NEWEQT02")(0)("Inactive")))

                    FocusRow(view, "qStockCode", "NEWBND01")
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "BtnApprove")
                    Assert.Equal("0", CStr(StoreRows("aaAAASecuritySdf", "qStockCode", "NEWBND01")(0)("Inactive")))
                    Assert.DoesNotContain("NEWBND01", Listed(view, "qStockCode"))
                    Assert.Contains("NEWEQT02", Listed(view, "qStockCode"))
                End Sub)
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_StockCreationApproved, Messages)
    End Sub

    ' REPORT > Settings > Widget: the widget types are offered, the user's own choice ticked; saving the
    ' ticked ones replaces the user's widgets in the store, and the next opening shows them ticked.
    <Fact>
    Public Sub WidgetSettingSavesTheTickedWidgetsForTheUser()
        SignIn()
        Dim frm As New FormWidgetSetting
        OpenDialog(frm, Sub()
                            Dim list As CheckedListBox = Find(Of CheckedListBox)(frm, "ChkWidget")
                            Assert.Equal({"Cash Position", "Maturity Calendar", "Top Holdings"}, list.Items.Cast(Of Object).Select(Function(o) o.ToString()).OrderBy(Function(t) t).ToArray())
                            Assert.Empty(list.CheckedItems)
                            For i As Integer = 0 To list.Items.Count - 1
                                list.SetItemChecked(i, list.Items(i).ToString() <> "Top Holdings")
                            Next
                            Press(frm, "btnSave")
                        End Sub)
        Dim mine = StoreRows("_RptWidgetUser", "U_ID", "admin").Select(Function(r) CStr(r("qWidgetType"))).OrderBy(Function(s) s).ToArray()
        Assert.Equal({"CASHPOS", "MATURITY"}, mine)
        Assert.Single(StoreRows("_RptWidgetUser", "U_ID", "dealer1"))

        Dim again As New FormWidgetSetting
        OpenDialog(again, Sub()
                              Dim list As CheckedListBox = Find(Of CheckedListBox)(again, "ChkWidget")
                              Assert.Equal({"Cash Position", "Maturity Calendar"}, list.CheckedItems.Cast(Of Object).Select(Function(o) o.ToString()).OrderBy(Function(t) t).ToArray())
                              list.SetItemChecked(list.Items.IndexOf("Cash Position"), False)
                              Answers.Enqueue(DialogResult.OK)
                              Answers.Enqueue(DialogResult.Yes)
                              Press(again, "btnSave")
                              Assert.False(again.Visible)
                          End Sub)
        Assert.Equal({"MATURITY"}, StoreRows("_RptWidgetUser", "U_ID", "admin").Select(Function(r) CStr(r("qWidgetType"))).ToArray())
    End Sub
    ' REPORT > Settings > Developer > Report Type: the report procedures are listed with the report type
    ' each belongs to; Cancel lists them all again.
    <Fact>
    Public Sub ReportTypeListsTheReportProceduresWithTheirType()
        SignIn()
        Dim UC As New UCRRReportType
        OpenTab(UC, "Report Type",
                Sub()
                    Dim view As GridView = ViewOf(UC, "grdRptType")
                    Dim procs As List(Of String) = Listed(view, "qProcName")
                    Assert.Contains("pRptFundHolding", procs)
                    Assert.Contains("pRptCashMovement", procs)
                    Assert.Equal("CASH", CStr(view.GetRowCellValue(procs.IndexOf("pRptCashMovement"), "Type")))
                    Press(UC, "btnCancel")
                    Assert.Equal(procs.Count, view.RowCount)
                End Sub)
        Assert.Empty(Messages)
    End Sub
    ' SBL > Lending | Borrowing Transaction: Search lists the outstanding SBL parcels of every fund and
    ' security, ZO shown as lent and any other code as borrowed; with the fund left blank Search lists nothing new.
    <Fact>
    Public Sub SblTransactionListShowsLendingAndBorrowingOnSearch()
        SignIn()
        Dim UC As New UcRSBLTransactionList
        OpenTab(UC, "Lending | Borrowing Transaction",
                Sub()
                    Press(UC, "BtnSearch")
                    Dim view As GridView = ViewOf(UC, "GridSecLending")
                    Dim parcels As List(Of String) = Listed(view, "ParcelID")
                    Assert.Equal("Lending To", CStr(view.GetRowCellValue(parcels.IndexOf("SBLP5-0001"), "TranType")))
                    Assert.Equal("Borrowed From", CStr(view.GetRowCellValue(parcels.IndexOf("SBLP5-0002"), "TranType")))

                    AppServer.Store.Insert("BoAAAPositionTrn", "ParcelID", "SBLP5-0003", "qFundCode", "FUND001", "qStockCode", "5347", "qTrnCode", "ZO")
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode").SetMyValue("")
                    Press(UC, "BtnSearch")
                    Assert.DoesNotContain("SBLP5-0003", Listed(view, "ParcelID"))
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode").SetMyValue("ALL")
                    Press(UC, "BtnSearch")
                    Assert.Contains("SBLP5-0003", Listed(view, "ParcelID"))
                End Sub)
        Assert.Empty(Messages)
    End Sub
    Private Shared Function Tree(ByVal nodes As TreeNodeCollection) As String
        Return String.Join(",", nodes.Cast(Of TreeNode).Select(Function(n) n.Text & If(n.Nodes.Count > 0, "(" & Tree(n.Nodes) & ")", "")))
    End Function

    ' REPORT > Crystal Reports: the report tree the user may open is built from the report wizard tree,
    ' roots (parent 0) with their reports under them, each report's tag its report id.
    <Fact>
    Public Sub CrystalReportsShowsTheReportTree()
        SignIn()
        Dim UC As New UcRRMain
        OpenTab(UC, "Crystal Report",
                Sub()
                    Dim treeSdf As TreeView = Find(Of TreeView)(UC, "TreeSDF")
                    Assert.Equal("Daily Reports(Fund Holding),Monthly Reports(Cash Movement)", Tree(treeSdf.Nodes))
                    Assert.Equal(102, CInt(treeSdf.Nodes(1).Nodes(0).Tag))
                End Sub)
        Assert.Empty(Messages)
    End Sub

    ' REPORT > Excel Report: the Excel report tree is built from the same tree, its roots those of parent -1.
    <Fact>
    Public Sub ExcelReportShowsTheExcelReportTree()
        SignIn()
        OpenTab(New UCRRExcelMain, "Excel Report",
                Sub()
                    Dim treeSdf As TreeView = Find(Of TreeView)(Application.OpenForms.OfType(Of FormRadarPortFolioMain)().Last(), "TreeSDF")
                    Assert.Equal("Excel Daily(Fund Valuation Sheet)", Tree(treeSdf.Nodes))
                    Assert.Equal(201, CInt(treeSdf.Nodes(0).Nodes(0).Tag))
                End Sub)
        Assert.Empty(Messages)
    End Sub
    ' REPORT > User Report: the user-defined reports are listed under their report type, each type once,
    ' reports by name within it.
    <Fact>
    Public Sub UserReportListsTheUserDefinedReportsByType()
        SignIn()
        OpenTab(New UCRRUserReportViewer, "User Defined Report",
                Sub()
                    Dim treeSdf As TreeView = Find(Of TreeView)(Application.OpenForms.OfType(Of FormRadarPortFolioMain)().Last(), "TreeSDF")
                    Assert.Equal("Cash Reports(Daily Cash Balance),Holding Reports(Holdings by Fund,Holdings by Sector)", Tree(treeSdf.Nodes))
                    Assert.Equal("UDR_HOLD_BYSECTOR", CStr(treeSdf.Nodes(1).Nodes(1).Tag))
                End Sub)
        Assert.Empty(Messages)
    End Sub
    ' COMPLIANCE > Breach Approval: Browse lists the breaches of the chosen product type on the chosen
    ' trade date; another product type or another date lists none of them.
    <Fact>
    Public Sub BreachApprovalListsTheBreachesOfTheProductTypeAndDate()
        SignIn()
        Dim UC As New UCComplianceBreach
        OpenTab(UC, "Breach Approval",
                Sub()
                    Dim view As GridView = ViewOf(UC, "gcBreachTran")
                    Dim productType As DevExpress.XtraEditors.ComboBoxEdit = Find(Of DevExpress.XtraEditors.ComboBoxEdit)(UC, "CmbProductType")
                    Dim tradeDate As DevExpress.XtraEditors.DateEdit = Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtTradeDate")
                    productType.SelectedIndex = 3
                    tradeDate.DateTime = New Date(2026, 1, 2)
                    Press(UC, "btnBrowse")
                    Assert.Equal({"BR00000001"}, Listed(view, "qBreachID").ToArray())

                    productType.SelectedIndex = 0
                    Press(UC, "btnBrowse")
                    Assert.Equal({"BR00000002"}, Listed(view, "qBreachID").ToArray())

                    tradeDate.DateTime = New Date(2026, 1, 5)
                    Press(UC, "btnBrowse")
                    Assert.Equal(0, view.RowCount)
                End Sub)
        Assert.Empty(Messages)
    End Sub
End Class
