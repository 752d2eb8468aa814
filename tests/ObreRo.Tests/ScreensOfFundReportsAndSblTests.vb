Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' The screens opened by the ribbon handlers of FormOnePortfolioMain.CashBondAndReportItems.vb, each created as its handler
' creates it, driven as a user would, and checked against what the server stand-in holds.
Public Class ScreensOfFundReportsAndSblTests

    Private Shared Sub FocusRow(ByVal view As GridView, ByVal field As String, ByVal value As String)
        view.FocusedRowHandle = ShownIn(view, field).IndexOf(value)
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
                    Assert.Contains("NEWBND01", ShownIn(view, "qStockCode"))
                    Assert.Contains("NEWEQT02", ShownIn(view, "qStockCode"))
                    Assert.DoesNotContain("1155", ShownIn(view, "qStockCode"))

                    FocusRow(view, "qStockCode", "NEWEQT02")
                    Press(UC, "BtnApprove")
                    Assert.Equal("99", CStr(StoreRows("aaAAASecuritySdf", "qStockCode", "NEWEQT02")(0)("Inactive")))

                    FocusRow(view, "qStockCode", "NEWBND01")
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "BtnApprove")
                    Assert.Equal("0", CStr(StoreRows("aaAAASecuritySdf", "qStockCode", "NEWBND01")(0)("Inactive")))
                    Assert.DoesNotContain("NEWBND01", ShownIn(view, "qStockCode"))
                    Assert.Contains("NEWEQT02", ShownIn(view, "qStockCode"))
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
    ' each belongs to; Cancel lists them all again. A type chosen shows its description and ticks the
    ' tables it offers; a new type saved with tables ticked shows them when chosen again; deleted, it is
    ' no longer listed.
    <Fact>
    Public Sub ReportTypeListsTheReportProceduresWithTheirType()
        SignIn()
        Dim UC As New UCRRReportType
        OpenTab(UC, "Report Type",
                Sub()
                    Dim view As GridView = ViewOf(UC, "grdRptType")
                    Dim procs As List(Of String) = ShownIn(view, "qProcName")
                    Assert.Contains("pRptFundHolding", procs)
                    Assert.Contains("pRptCashMovement", procs)
                    Assert.Equal("CASH", CStr(view.GetRowCellValue(procs.IndexOf("pRptCashMovement"), "Type")))
                    Press(UC, "btnCancel")
                    Assert.Equal(procs.Count, view.RowCount)

                    Dim description = Find(Of DevExpress.XtraEditors.TextEdit)(UC, "txtRptTypeDesc")
                    Dim ticked = Function() String.Join(",", CType(view.GridControl.DataSource, DataTable).Select("Tag = True", "qProcName").Select(Function(r) CStr(r("qProcName"))))
                    PickFromList(UC, "cmbRptType", "HOLD", DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
                    Assert.Equal("Holding Reports", CStr(description.EditValue))
                    Assert.Equal("pRptHoldingByFund,pRptHoldingBySector", ticked())

                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbRptType").SetMyValue("RISK")
                    description.EditValue = "Risk reports"
                    For Each proc As String In {"pRptHoldingBySector", "pRptDailyCashBalance"}
                        CType(view.GridControl.DataSource, DataTable).Select("qProcName = '" & proc & "'")(0)("Tag") = True
                    Next
                    Press(UC, "btnSave")
                    ReportScreensTests.WaitUntil(Function() Messages.Count = 1)
                    PickFromList(UC, "cmbRptType", "HOLD", DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
                    PickFromList(UC, "cmbRptType", "RISK", DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
                    Assert.Equal("Risk reports", CStr(description.EditValue))
                    Assert.Equal("pRptDailyCashBalance,pRptHoldingBySector", ticked())

                    Press(UC, "btnDelete")
                    ReportScreensTests.WaitUntil(Function() Messages.Count = 2)
                    PickFromList(UC, "cmbRptType", "HOLD", DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
                    Assert.Equal({"CASH", "HOLD"}, CType(Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbRptType").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qRptType"))).ToArray())
                End Sub)
        Assert.Equal({MainMdl.MYLanguage.Str_Done, MainMdl.MYLanguage.Str_Done}, Messages.ToArray())
    End Sub
    ' SBL > Lending | Borrowing Transaction: Search lists the SBL parcels of every fund and security
    ' outstanding on the business date (FUND04's open lending SBLP10-01 among them, not a parcel matured
    ' by then), ZO shown as lent and ZI as borrowed, not the other transactions that carry a parcel ID
    ' (FX deals); with the fund left blank Search lists nothing new. A parcel lists the units still out: SBLPJA01
    ' less the units returned by then, and not at all once all are returned.
    <Fact>
    Public Sub SblTransactionListShowsLendingAndBorrowingOnSearch()
        SignIn()
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        AppServer.Store.Insert("BoAAAPositionTrn", "ParcelID", "SBLP5-0004", "qFundCode", "FUND02", "qStockCode", "5347", "qTrnCode", "ZO", "TradeDate", bizDate.AddMonths(-3), "MaturityDate", bizDate)
        Dim UC As New UcRSBLTransactionList
        Try
            OpenTab(UC, "Lending | Borrowing Transaction",
                    Sub()
                        Press(UC, "BtnSearch")
                        Dim view As GridView = ViewOf(UC, "GridSecLending")
                        Dim parcels As List(Of String) = ShownIn(view, "ParcelID")
                        Assert.Equal("Lending To", CStr(view.GetRowCellValue(parcels.IndexOf("SBLP5-0001"), "TranType")))
                        Assert.Equal("Borrowed From", CStr(view.GetRowCellValue(parcels.IndexOf("SBLP5-0002"), "TranType")))
                        Assert.Equal("FUND04|Lending To", CStr(view.GetRowCellValue(parcels.IndexOf("SBLP10-01"), "qFundCode")) & "|" & CStr(view.GetRowCellValue(parcels.IndexOf("SBLP10-01"), "TranType")))
                        Assert.DoesNotContain("SBLP5-0004", parcels)
                        Assert.DoesNotContain("FXG-S5H-01", parcels)
                        Assert.Equal("2026-01-09|0.015", CDate(view.GetRowCellValue(parcels.IndexOf("SBLP5-0001"), "PayDate")).ToString("yyyy-MM-dd") & "|" & CDec(view.GetRowCellValue(parcels.IndexOf("SBLP5-0001"), "TranYTM")).ToString(Globalization.CultureInfo.InvariantCulture))

                        AppServer.Store.Insert("BoAAAPositionTrn", "ParcelID", "SBLP5-0003", "qFundCode", "FUND02", "qStockCode", "5347", "qTrnCode", "ZO", "TradeDate", bizDate)
                        Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode").SetMyValue("")
                        Press(UC, "BtnSearch")
                        Assert.DoesNotContain("SBLP5-0003", ShownIn(view, "ParcelID"))
                        Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode").SetMyValue("ALL")
                        Press(UC, "BtnSearch")
                        Assert.Contains("SBLP5-0003", ShownIn(view, "ParcelID"))

                        AppServer.Store.Insert("BoAAAPositionTrn", "qEventTrxID", "SBM5-T1", "qMasterID", "SBLMJA-01", "qProductType", "SBL", "qTrnCode", "ZM", "TradeDate", bizDate, "UnitFaceValue", -5000)
                        Press(UC, "BtnSearch")
                        Assert.Equal(-15000D, CDec(view.GetRowCellValue(ShownIn(view, "ParcelID").IndexOf("SBLPJA01"), "UnitFaceValue")))
                        AppServer.Store.Insert("BoAAAPositionTrn", "qEventTrxID", "SBM5-T2", "qMasterID", "SBLMJA-01", "qProductType", "SBL", "qTrnCode", "ZM", "TradeDate", bizDate, "UnitFaceValue", -15000)
                        Press(UC, "BtnSearch")
                        Assert.DoesNotContain("SBLPJA01", ShownIn(view, "ParcelID"))
                    End Sub)
        Finally
            AppServer.Store.Delete("BoAAAPositionTrn", "qEventTrxID", "SBM5-T1")
            AppServer.Store.Delete("BoAAAPositionTrn", "qEventTrxID", "SBM5-T2")
            AppServer.Store.Delete("BoAAAPositionTrn", "ParcelID", "SBLP5-0003")
            AppServer.Store.Delete("BoAAAPositionTrn", "ParcelID", "SBLP5-0004")
        End Try
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Types the units and leaves the field.</summary>
    Private Shared Sub EnterUnits(ByVal frm As Control, ByVal units As String)
        Dim unit = Find(Of DevExpress.XtraEditors.TextEdit)(frm, "txtUnit")
        unit.Text = units
        GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(unit, {EventArgs.Empty})
    End Sub

    ' SBL > Lending | Borrowing Transaction, New and Edit: a lending beyond the dealer's SBL limit
    ' (100,000) is refused and its units set back to 0; within it the parcel is booked and listed
    ' as lent; edited from its row's Edit button, the parcel is reversed and booked again with the new
    ' units, listed in its place.
    <Fact>
    Public Sub SblTransactionEnteredWithinTheLimitAndEditedIsListedAgain()
        SignIn()
        Dim UC As New UcRSBLTransactionList
        Dim refusedUnits As String = Nothing, shownForEdit As String = Nothing, firstParcel As String = Nothing
        Dim listedFirst As DataRow = Nothing, listedAfterEdit As New List(Of String)
        OpenTab(UC, "Lending | Borrowing Transaction",
                Sub()
                    Dim view As GridView = ViewOf(UC, "GridSecLending")
                    WhenShown(Of FormSBLTransaction)(Sub(f)
                                                         Find(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "cmbTranType").SelectedIndex = 0
                                                         PickFromList(f, "cmbFundCode", "FUND03")
                                                         PickFromList(f, "cmbStockCode", "6888")
                                                         PickFromList(f, "cmbCP", "CLA01")
                                                         EnterUnits(f, "150000")
                                                         refusedUnits = Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtUnit").Text
                                                         EnterUnits(f, "80000")
                                                         Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtLendingFeeRate").EditValue = 0.035D
                                                         Answers.Enqueue(DialogResult.Yes)
                                                         Press(f, "btnSave")
                                                     End Sub)
                    Press(UC, "btnNew")
                    Dim dt As DataTable = CType(Find(Of GridControl)(UC, "GridSecLending").DataSource, DataTable)
                    listedFirst = dt.Select("qCPCode = 'CLA01' AND qStockCode = '6888'").Single()
                    firstParcel = CStr(listedFirst("ParcelID"))

                    WhenShown(Of FormSBLTransaction)(Sub(f)
                                                         shownForEdit = Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtUnit").Text & "|" & Find(Of DevExpress.XtraEditors.LookUpEdit)(f, "cmbCP").Text & "|" & Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtLendingFeeRate").Text
                                                         EnterUnits(f, "90000")
                                                         Answers.Enqueue(DialogResult.Yes)
                                                         Press(f, "btnSave")
                                                     End Sub)
                    ' Edit is the second of the row cell's shown buttons (Reverse and Edit, 100 px each)
                    ClickCell(view, ShownIn(view, "ParcelID").IndexOf(firstParcel), view.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().First(Function(c) TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit), 150)
                    dt = CType(Find(Of GridControl)(UC, "GridSecLending").DataSource, DataTable)
                    For Each row As DataRow In dt.Select("qCPCode = 'CLA01' AND qStockCode = '6888'")
                        listedAfterEdit.Add(CStr(row("ParcelID")) & "|" & CStr(row("TranType")) & "|" & CDec(row("UnitFaceValue")).ToString("0"))
                    Next
                End Sub)
        Assert.Contains("Cannot lend out more than limit set by compliance.", Messages)
        Assert.Equal("0", refusedUnits)
        Assert.Equal("Lending To", CStr(listedFirst("TranType")))
        Assert.Equal(-80000D, CDec(listedFirst("UnitFaceValue")))
        Assert.Equal("6888|CLA01", CStr(listedFirst("qStockCode")) & "|" & CStr(listedFirst("qCPCode")))
        Assert.Equal("80,000.00|CLA01|3.50 %", shownForEdit)
        Assert.Single(listedAfterEdit)
        Assert.EndsWith("|Lending To|-90000", listedAfterEdit(0))
        Assert.NotEqual(firstParcel, listedAfterEdit(0).Split("|"c)(0))
        Assert.Equal("1", CStr(StoreRows("BoAAAPositionTrn", "ParcelID", firstParcel)(0)("ReversalFlag")))
        Assert.Equal(0.035D, CDec(StoreRows("BoAAAPositionTrn", "ParcelID", listedAfterEdit(0).Split("|"c)(0))(0)("TranYTM")))
    End Sub
    Private Shared Function Tree(ByVal nodes As TreeNodeCollection) As String
        Return String.Join(",", nodes.Cast(Of TreeNode).Select(Function(n) n.Text & If(n.Nodes.Count > 0, "(" & Tree(n.Nodes) & ")", "")))
    End Function

    ' REPORT > Crystal Reports: the report tree the user may open is built from the report wizard tree,
    ' roots (parent 0) with their reports under them, each report's tag its report id (not Fund
    ' Performance, 103, which only the auditors' role may open). Fund Holding,
    ' double-clicked, asks for its parameters and previews its layout (in the program's report folder)
    ' with the values entered.
    <Fact>
    Public Sub CrystalReportsShowsTheReportTreeAndPreviewsFundHolding()
        SignIn()
        Dim UC As New UcRRMain
        Dim dialogTitle As String = Nothing, shown As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        OpenTab(UC, "Crystal Report",
                Sub()
                    Dim treeSdf As TreeView = Find(Of TreeView)(UC, "TreeSDF")
                    Assert.Equal("Daily Reports(Fund Holding),Monthly Reports(Cash Movement)", Tree(treeSdf.Nodes))
                    Assert.Equal(102, CInt(treeSdf.Nodes(1).Nodes(0).Tag))
                    WhenShown(Of FormRRAutoParam)(Sub(f)
                                                      dialogTitle = f.Text
                                                      Find(Of DevExpress.XtraEditors.DateEdit)(f, "@AsAt").DateTime = New Date(2026, 10, 30)
                                                      Find(Of DevExpress.XtraEditors.BaseEdit)(f, "@FundCode").EditValue = "FUND02"
                                                      Press(f, "btnOK")
                                                  End Sub)
                    DoubleClickNode(treeSdf, treeSdf.Nodes(0).Nodes(0))
                    Dim preview As Form = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Visible AndAlso f.Controls.OfType(Of UCRRReportPreview)().Any())
                    shown = CType(CType(AllControls(preview).First(Function(c) c.Name = "CRViewer"), Object).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                    preview.Close()
                End Sub)
        Assert.Empty(Messages)
        Assert.Equal("Fund Holding", dialogTitle)
        Assert.Equal("Report/crFundHolding.rpt", shown.FilePath)
        Assert.Equal(New Date(2026, 10, 30), CDate(CType(shown.ParameterFields("@AsAt").CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value))
        Assert.Equal("FUND02", CStr(CType(shown.ParameterFields("@FundCode").CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value))
    End Sub

    ' REPORT > Excel Report: the Excel report tree is built from the same tree, its roots those of parent -1.
    ' Fund Valuation Sheet, double-clicked, copies its add-ins and template from the program's report
    ' folder to the user's report folder and opens the workbook in Excel.
    <Fact>
    Public Sub ExcelReportShowsTheExcelReportTreeAndOpensFundValuationSheet()
        SignIn()
        Dim logged As String = Nothing
        OpenTab(New UCRRExcelMain, "Excel Report",
                Sub()
                    Dim screen As Form = Application.OpenForms.OfType(Of FormRadarPortFolioMain)().Last()
                    Dim treeSdf As TreeView = Find(Of TreeView)(screen, "TreeSDF")
                    Assert.Equal("Excel Daily(Fund Valuation Sheet)", Tree(treeSdf.Nodes))
                    Assert.Equal(201, CInt(treeSdf.Nodes(0).Nodes(0).Tag))
                    DoubleClickNode(treeSdf, treeSdf.Nodes(0).Nodes(0))
                    Application.DoEvents()
                    Dim log As ListBox = Find(Of ListBox)(screen, "ListBoxActionLog")
                    logged = CStr(log.Items(log.Items.Count - 1))
                End Sub)
        Assert.Empty(Messages)
        Dim localReports As String = ObreRo.MainMdl.getLocalReportDirectory()
        Assert.Equal(IO.Path.Combine(localReports, "Fund Valuation Sheet.xlsx") & " file opened. ", logged)
        Assert.True(IO.File.Exists((localReports & "/newFendaren.xla").Replace("\"c, "/"c)))
        Assert.Equal(IO.File.ReadAllBytes("Report/Fund Valuation Sheet.xlsx"), IO.File.ReadAllBytes(IO.Path.Combine(localReports, "Fund Valuation Sheet.xlsx").Replace("\"c, "/"c)))
    End Sub
    ' REPORT > User Report: the user-defined reports are listed under their report type, each type once,
    ' reports by name within it (not UDR_HOLD_NEWUSER, which only newuser may view). Daily Cash Balance, double-clicked, asks for its fund and date and
    ' previews the fund's cash flows settled by that date (the SQL the server answers), in amounts of the
    ' fund's cash; Holdings by
    ' Sector previews each holding with its stock's market sector.
    <Fact>
    Public Sub UserReportListsTheUserDefinedReportsByTypeAndPreviewsDailyCashBalance()
        SignIn()
        Dim dialogTitle As String = Nothing
        Dim previews As New List(Of List(Of String))
        OpenTab(New UCRRUserReportViewer, "User Defined Report",
                Sub()
                    Dim treeSdf As TreeView = Find(Of TreeView)(Application.OpenForms.OfType(Of FormRadarPortFolioMain)().Last(), "TreeSDF")
                    Assert.Equal("Cash Reports(Daily Cash Balance),Holding Reports(Holdings by Fund,Holdings by Sector)", Tree(treeSdf.Nodes))
                    Assert.Equal("UDR_HOLD_BYSECTOR", CStr(treeSdf.Nodes(1).Nodes(1).Tag))
                    ' the preview is modal: its rows are read and it is closed once shown
                    Dim preview = Sub(node As TreeNode)
                                      Dim watch As New Timer With {.Interval = 100}
                                      AddHandler watch.Tick, Sub()
                                                                 Dim shown As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "Print Preview")
                                                                 If shown Is Nothing Then Return
                                                                 watch.Stop()
                                                                 previews.Add(AllControls(shown).OfType(Of DataGridView)().First().Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToList())
                                                                 shown.Close()
                                                             End Sub
                                      watch.Start()
                                      DoubleClickNode(treeSdf, node)
                                  End Sub
                    For Each fundAsAt As Tuple(Of String, Date) In {Tuple.Create("FUND04", #11/27/2026#), Tuple.Create("FUND04", #12/15/2026#), Tuple.Create("FUND01", #1/2/2026#)}
                        WhenShown(Of FormRRAutoParam)(Sub(f)
                                                          dialogTitle = f.Text
                                                          PickFromList(f, "FundCode", fundAsAt.Item1, DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                                          Find(Of DevExpress.XtraEditors.DateEdit)(f, "AsAt").DateTime = fundAsAt.Item2
                                                          Press(f, "btnOK")
                                                      End Sub)
                        preview(treeSdf.Nodes(0).Nodes(0))
                    Next
                    preview(treeSdf.Nodes(1).Nodes(1))
                End Sub)
        Assert.Empty(Messages)
        Assert.Equal("Daily Cash Balance", dialogTitle)
        ' the title, then the data source's columns and its rows: FUND04's coupon of 3,000 received on
        ' 25/11/2026, and its fee of 500 paid on 30/11/2026 once that date is reached
        Assert.Equal({"UDR_CASH_DAILY||", "qFundCode|StockCurrency|AmountSC", "FUND04|MYR|3000"}, previews(0).ToArray())
        Assert.Equal({"UDR_CASH_DAILY||", "qFundCode|StockCurrency|AmountSC", "FUND04|MYR|3000", "FUND04|MYR|-500"}, previews(1).ToArray())
        ' FUND01's placement of its idle cash of MYR 10,000 (CSHTRN01) on 02/01/2026
        Assert.Equal({"UDR_CASH_DAILY||", "qFundCode|StockCurrency|AmountSC", "FUND01|MYR|10000"}, previews(2).ToArray())
        ' each holding's stock named with its sector: Maybank a financial, Tenaga a utility
        Assert.Equal("SectorName|qStockCode|UnitFaceValue", previews(3)(1))
        Assert.Contains(previews(3), Function(r) r.StartsWith("Financial services|1155|"))
        Assert.Contains(previews(3), Function(r) r.StartsWith("Utilities|5347|"))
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
                    Assert.Equal({"BR00000001"}, ShownIn(view, "qBreachID").ToArray())

                    productType.SelectedIndex = 0
                    Press(UC, "btnBrowse")
                    Assert.Equal(0, view.RowCount)

                    productType.SelectedIndex = 3
                    tradeDate.DateTime = New Date(2026, 1, 5)
                    Press(UC, "btnBrowse")
                    Assert.Equal(0, view.RowCount)
                End Sub)
        Assert.Empty(Messages)
    End Sub

    Private Shared Function BarButton(ByVal owner As Object, ByVal name As String) As DevExpress.XtraBars.BarItem
        Return CType(owner.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(owner), DevExpress.XtraBars.BarItem)
    End Function

    ' COMPLIANCE > Breach Request Notification: the BR recipients are listed; New adds a recipient saved
    ' in the store and listed again; the same e-mail a second time is refused as a duplicate.
    <Fact>
    Public Sub BreachNotificationAddsARecipientOnceOnly()
        SignIn()
        Dim email As String = "p5-" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@localhost"
        Dim frmNotification As New FormRABRNotification
        OpenDialog(frmNotification,
                   Sub()
                       Dim view As GridView = ViewOf(frmNotification, "GridBR")
                       Assert.Contains("compliance@localhost", ShownIn(view, "Email"))
                       Assert.DoesNotContain("dealing@localhost", ShownIn(view, "Email"))
                       Dim before As Integer = view.RowCount
                       For Each attempt As String In {"first", "again"}
                           WhenShown(Of FormLimitEmailAlert)(Sub(f)
                                                                 Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtRecipient").EditValue = "Risk desk " & attempt
                                                                 Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtEmail").EditValue = email
                                                                 Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtDepartment").EditValue = "Risk"
                                                                 Press(f, "BtnSave")
                                                             End Sub)
                           BarButton(frmNotification, "BtnNew").PerformClick()
                       Next
                       Assert.Equal(before + 1, view.RowCount)
                       Assert.Contains(email, ShownIn(view, "Email"))
                   End Sub)
        Dim saved As DataRow() = StoreRows("_Limit_EmailAlertListSdf", "Email", email)
        Assert.Single(saved)
        Assert.Equal("Risk desk first", CStr(saved(0)("Recipient")))
        Assert.Equal("BR", CStr(saved(0)("AlertType")))
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_ExistingDataDetected, Messages)
    End Sub

    ' CASH > Bank Book: View lists the fund's movements on the chosen bank account between the dates chosen,
    ' with the running balance from the balance before them; with no bank account chosen nothing is listed; the bank account look-up
    ' offers the fund's accounts.
    <Fact>
    Public Sub BankBookListsTheMovementsWithARunningBalance()
        SignIn()
        Dim UC As New UcRCBankBook
        OpenTab(UC, "Bank Book",
                Sub()
                    Dim view As GridView = ViewOf(UC, "gcBnkDetails")
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode").SetMyValue("FUND01")
                    Press(UC, "btnView")
                    Assert.Equal(0, view.RowCount)

                    ' the fund's bank accounts (of its payment entities) are offered, not another fund's
                    PickFromList(UC, "cmbBank", "BANKAC01")
                    Dim offered As String() = CType(Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbBank").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qBankAccNo"))).ToArray()
                    Assert.Contains("BANKAC01", offered)
                    Assert.DoesNotContain("BANKAC02", offered)
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpStartDate").DateTime = New Date(2026, 12, 1)
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpEndDate").DateTime = New Date(2026, 12, 15)
                    Press(UC, "btnView")
                    Dim ids As List(Of String) = ShownIn(view, "TranID")
                    ' the account's movements of the range, each a transaction of its own (no opening balance among them)
                    Assert.Equal({"Dividend received", "Coupon received", "Placement paid"}, ShownIn(view, "TranDesc").ToArray())
                    Assert.Equal(1000.0, CDbl(view.GetRowCellValue(ids.IndexOf("BB5-0001"), "CalBal")))
                    Assert.Equal(1500.0, CDbl(view.GetRowCellValue(ids.IndexOf("BB5-0002"), "CalBal")))
                    Assert.Equal(1200.0, CDbl(view.GetRowCellValue(ids.IndexOf("BB5-0003"), "CalBal")))
                    ' from Saturday 12 December: the balance on the weekday before (Friday 11: 1,000 + 500) opens it
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpStartDate").DateTime = New Date(2026, 12, 12)
                    Press(UC, "btnView")
                    Assert.Equal({"", "BB5-0003"}, ShownIn(view, "TranID").ToArray())
                    Assert.Equal({1500.0, 1200.0}, {CDbl(view.GetRowCellValue(0, "CalBal")), CDbl(view.GetRowCellValue(1, "CalBal"))})

                    ' the trust account of ledger 110209 (BANKAC09, unless the bank account test has renumbered it)
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbBank").SetMyValue(AppServer.Store.Table("aaAAABankAccountSdf").Select("BankGL = '110209'")(0)("qBankAccNo"))
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpStartDate").DateTime = New Date(2026, 1, 1)
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpEndDate").DateTime = New Date(2026, 1, 31)
                    Press(UC, "btnView")
                    Assert.Equal({"", "BB9-0101", "BB9-0102"}, ShownIn(view, "TranID").ToArray())
                    Assert.Equal(337500.0, CDbl(view.GetRowCellValue(2, "CalBal")))
                End Sub)
        Assert.Empty(Messages)
    End Sub

    ' COMPLIANCE > Radar Audit Report: the audit rows of the company are listed on opening, the date range
    ' taken from the first and last; regenerating from the business date on is refused, from a past date it runs.
    <Fact>
    Public Sub RadarAuditReportListsTheAuditAndRegeneratesPastDatesOnly()
        SignIn()
        Dim UC As New UcRAGenReport
        OpenTab(UC, "RadarAudit Report",
                Sub()
                    Dim view As GridView = ViewOf(UC, "gcBreachTran")
                    Assert.Equal({"Sector limit", "Single issuer limit"}, ShownIn(view, "Attribute").ToArray())
                    Dim fromDate As DevExpress.XtraEditors.DateEdit = Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtTradeDate")
                    Assert.Equal(New Date(2026, 12, 9), fromDate.DateTime.Date)
                    Assert.Equal(New Date(2026, 12, 11), Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtEndDate").DateTime.Date)

                    Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                    fromDate.DateTime = bizDate
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnBrowse")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_PleaseSelectADateLesserThantheBusinessDate, Messages)
                    Assert.Equal(2, view.RowCount)

                    fromDate.DateTime = New Date(2026, 12, 10)
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnBrowse")
                    Assert.Contains("Generate RadarAudit Completed.", Messages)
                    Press(UC, "btnLoadTran")
                    Assert.Equal(2, view.RowCount)
                End Sub)
    End Sub

    ' CASH > Cash Projection Listing: Load Cash Flow lists the cash flows falling on the date chosen, of every
    ' fund when the fund is left blank, and only the chosen fund's otherwise: the fund's cash deals (as Cash
    ' Deal Entry keeps them) placed or maturing that day, with their transaction code, type and amount in the
    ' fund's currency (a dollar deal of a ringgit fund at the fund currency's rate to the dollar, 0.8); a deal
    ' saved before its maturity keeps no interest yet and matures with the interest worked out as Cash Deal Entry
    ' shows it (300,000 at 3.5% for 27 days of a 365-day year: 776.71).
    <Fact>
    Public Sub CashProjectionListingListsAllFundsOrTheChosenOne()
        SignIn()
        Dim ids As String() = Enumerable.Range(0, 3).Select(Function(i) "J69L" & Guid.NewGuid().ToString("N").Substring(0, 6)).ToArray()
        AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", ids(0), "qTrnCode", "FP", "qFundCode", "FUND01", "qStockCode", "FDP*MYR*CPP5", "qCPCode", "CPP5", "SettCurrency", "MYR",
                               "TradeDate", New Date(2031, 3, 3), "MaturityDate", New Date(2031, 4, 3), "UnitFaceValue", 1000, "Interest", 10)
        AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", ids(1), "qTrnCode", "FP", "qFundCode", "FUND02", "qStockCode", "FDP*USD*B01", "qCPCode", "BRK01", "SettCurrency", "USD",
                               "TradeDate", New Date(2031, 2, 4), "MaturityDate", New Date(2031, 3, 4), "UnitFaceValue", 800, "Interest", 4)
        AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", ids(2), "qTrnCode", "FP", "qFundCode", "FUND02", "qStockCode", "FDP*MYR*CPP5", "qCPCode", "CPP5", "SettCurrency", "MYR",
                               "TradeDate", New Date(2031, 2, 5), "MaturityDate", New Date(2031, 3, 4), "TranYTM", 0.035, "UnitFaceValue", 300000, "Interest", 0)
        Dim UC As New UCRCCashFlowProjection
        Dim ofAll As String() = Nothing, ofFund As String() = Nothing
        Try
            OpenTab(UC, "Cash Projection Listing",
                    Sub()
                        Dim view As GridView = ViewOf(UC, "grdTrn")
                        Dim fund As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFundCode")
                        Dim settleDate As DevExpress.XtraEditors.DateEdit = Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtSettleDate")
                        Dim shown = Function() Enumerable.Range(0, view.RowCount).Select(Function(i) String.Join(" ", {"qFundCode", "qTranID", "qTrnCode", "Type", "StockCurrency"}.Select(Function(f) view.GetRowCellValue(i, f))) & " " & CDec(view.GetRowCellValue(i, "AmountFC")).ToString("0.00")).ToArray()
                        fund.SetMyValue("")
                        settleDate.DateTime = New Date(2031, 3, 3)
                        Press(UC, "btnLoadAll")
                        ofAll = shown()
                        fund.SetMyValue("FUND02")
                        settleDate.DateTime = New Date(2031, 3, 4)
                        Press(UC, "btnLoadAll")
                        ofFund = shown()
                    End Sub)
        Finally
            For Each id As String In ids
                AppServer.Store.Delete("BoCshEventTrn", "qEventTrxID", id)
            Next
        End Try
        Assert.Equal({"FUND01 " & ids(0) & " FP Settlement MYR -1000.00"}, ofAll)
        Assert.Equal({"FUND02 " & ids(1) & " FP Maturity USD 1005.00", "FUND02 " & ids(2) & " FP Maturity MYR 300776.71"}, ofFund)
        Assert.Empty(Messages)
    End Sub

    ' BOND > Quotation Entry Screen: the bond quotations are listed; New adds a quotation once its price is
    ' given and its stock and counterparty are not quoted yet, and the list shows it.
    <Fact>
    Public Sub QuotationEntryAddsABondQuotationNotQuotedYet()
        SignIn()
        Dim UC As New UcRPQuotationEntryScreen
        UC.Set_ProductType("BND")
        OpenTab(UC, "Quotation Entry Screen",
                Sub()
                    Dim view As GridView = ViewOf(UC, "GridQuotation")
                    Assert.Contains("QUOTAT02", ShownIn(view, "qQuotationID"))
                    Assert.DoesNotContain("QUOTAT01", ShownIn(view, "qQuotationID"))
                    Dim before As Integer = view.RowCount
                    WhenShown(Of FormQuotationEntryScreen)(Sub(f)
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbStockCode").SetMyValue("5347")
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbCPCode").SetMyValue("BRK01")
                                                               Press(f, "BtnNew")
                                                               Assert.True(f.Visible)
                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtPrice").EditValue = "3.125"
                                                               Press(f, "BtnNew")
                                                               Assert.Contains("Data repeat! Please select different Stock Code or CP Code.", Messages)
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbCPCode").SetMyValue("CUST01")
                                                               Press(f, "BtnNew")
                                                           End Sub)
                    Press(UC, "BtnNew")
                    Assert.Equal(before + 1, view.RowCount)
                    Dim added As Integer = ShownIn(view, "qCPCode").IndexOf("CUST01")
                    Assert.Equal("5347", CStr(view.GetRowCellValue(added, "qStockCode")))
                    Assert.Equal(3.125, CDbl(view.GetRowCellValue(added, "Price")))
                End Sub)
        Dim saved As DataRow() = StoreRows("FoAAAQuotationTrn", "qCPCode", "CUST01").Where(Function(r) CStr(r("qStockCode")) = "5347").ToArray()
        Assert.Single(saved)
        Assert.Equal("BND", CStr(saved(0)("qProductType")))
    End Sub

    ' BOND > Quotation Entry Screen: a quotation priced at zero is refused on New, the entry stays open
    ' and nothing is stored.
    <Fact>
    Public Sub QuotationEntryRefusesAQuotationPricedAtZero()
        SignIn()
        Dim UC As New UcRPQuotationEntryScreen
        UC.Set_ProductType("BND")
        Dim keptOpen As Boolean = False
        OpenTab(UC, "Quotation Entry Screen",
                Sub()
                    WhenShown(Of FormQuotationEntryScreen)(Sub(f)
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbStockCode").SetMyValue("5347")
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbCPCode").SetMyValue("CUST02")
                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtPrice").EditValue = "0"
                                                               Press(f, "BtnNew")
                                                               keptOpen = f.Visible
                                                           End Sub)
                    Press(UC, "BtnNew")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_PriceMustMoreThan0, Messages)
                End Sub)
        Assert.True(keptOpen)
        Assert.Empty(StoreRows("FoAAAQuotationTrn", "qCPCode", "CUST02").Where(Function(r) CStr(r("qStockCode")) = "5347"))
    End Sub

    ' REPORT > Parameter Setting: choosing a user-defined report lists its parameters; a caption changed
    ' and saved (confirmed) is kept on the report's template; with no report chosen Save asks nothing.
    <Fact>
    Public Sub ReportParameterSettingSavesTheChangedCaption()
        SignIn()
        Dim UC As New UCRRUSParamSetting
        OpenTab(UC, "User Defined Report Parameter",
                Sub()
                    Press(UC, "btnSave")
                    Assert.Empty(Messages)

                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbRptName").SetMyValue("UDR_CASH_DAILY")
                    Dim view As GridView = ViewOf(UC, "grdMain")
                    Assert.Equal({"FundCode", "AsAt"}, ShownIn(view, "Param").ToArray())
                    Assert.Equal("DATEPICKER", CStr(view.GetRowCellValue(1, "Control")))
                    view.SetRowCellValue(1, "Caption", "Valuation date")
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnSave")
                    Dim waited As Stopwatch = Stopwatch.StartNew()
                    While Not Messages.Contains(FendarenMultilingual.Class_EN_US.Str_Done) AndAlso waited.ElapsedMilliseconds < 10000
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    End While
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_Done, Messages)
                End Sub)
        Dim template As DataRow = StoreRows("aaAAARptWizardTemplateSave", "vaRptName", "UDR_CASH_DAILY")(0)
        Assert.Equal("FundCode,Fund|AsAt,Valuation date", CStr(template("UDParamList")))
        Assert.Equal("LOOKUPEDIT|DATEPICKER", CStr(template("UDParamControl")))
    End Sub

    ' REPORT > DataSource Setting: Save with no data source named asks nothing; a new export source's query
    ' gives its parameters (Read Param), saving keeps it in the store, and choosing it again lists them.
    <Fact>
    Public Sub DataSourceSettingSavesTheQueryParameters()
        SignIn()
        Dim procName As String = "pExpP5" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim query As String = "SELECT * FROM BoAAAPositionMst WHERE qFundCode = @Fund AND PosDate = @AsAt"
        Dim UC As New UCRRRptUserTableSetting
        OpenTab(UC, "Datasource Setting",
                Sub()
                    Press(UC, "btnSave")
                    Assert.Empty(Messages)

                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbProcName").SetMyValue(procName)
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "CmbProcType").SetMyValue("E")
                    Find(Of DevExpress.XtraEditors.MemoEdit)(UC, "MemoQuery").EditValue = query
                    Press(UC, "btnReadParam")
                    Dim view As GridView = ViewOf(UC, "grdMst")
                    Assert.Equal({"@Fund", "@AsAt"}, ShownIn(view, "Param").ToArray())
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnSave")
                    Dim waited As Stopwatch = Stopwatch.StartNew()
                    While StoreRows("aaAAARptUserRptProcSetting", "qProcName", procName).Length = 0 AndAlso waited.ElapsedMilliseconds < 10000
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    End While
                    Assert.Equal(0, view.RowCount)

                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbProcName").SetMyValue(procName)
                    Assert.Equal({"@Fund", "@AsAt"}, ShownIn(view, "Param").ToArray())
                    Assert.Equal(query, CStr(Find(Of DevExpress.XtraEditors.MemoEdit)(UC, "MemoQuery").EditValue))
                End Sub)
        Dim saved As DataRow = StoreRows("aaAAARptUserRptProcSetting", "qProcName", procName)(0)
        Assert.Equal("E", CStr(saved("Type")))
        Assert.Equal("@Fund,|@AsAt,", CStr(saved("Param")))
    End Sub

    ' REPORT > DataSource Setting: the Delete key pressed in the query box is the query box's, and the
    ' parameter read from the query stays listed.
    <Fact>
    Public Sub DataSourceSettingKeepsTheParameterWhenDeleteIsPressedInTheQuery()
        SignIn()
        Dim UC As New UCRRRptUserTableSetting
        Dim rowsAfter As Integer = -1
        OpenTab(UC, "Datasource Setting",
                Sub()
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "CmbProcType").SetMyValue("E")
                    Dim memo As DevExpress.XtraEditors.MemoEdit = Find(Of DevExpress.XtraEditors.MemoEdit)(UC, "MemoQuery")
                    memo.EditValue = "SELECT * FROM BoAAAPositionMst WHERE qFundCode = @Fund"
                    Press(UC, "btnReadParam")
                    ViewOf(UC, "grdMst").SelectRow(0)
                    memo.Focus()
                    Dim key As Message = Message.Create(memo.Handle, &H100, New IntPtr(CInt(Keys.Delete)), IntPtr.Zero)
                    memo.PreProcessMessage(key)
                    rowsAfter = ViewOf(UC, "grdMst").RowCount
                End Sub)
        Assert.Equal(1, rowsAfter)
    End Sub

    ' REPORT > DataSource Setting: a parameter's default date holding "/" comes back whole on the
    ' parameter it was given to, and the next parameter keeps its own default.
    <Fact>
    Public Sub DataSourceSettingKeepsADefaultDateWithSlashesOnItsParameter()
        SignIn()
        Dim procName As String = "pExpD" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim UC As New UCRRRptUserTableSetting
        Dim shown As New Dictionary(Of String, String)
        OpenTab(UC, "Datasource Setting",
                Sub()
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbProcName").SetMyValue(procName)
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "CmbProcType").SetMyValue("E")
                    Find(Of DevExpress.XtraEditors.MemoEdit)(UC, "MemoQuery").EditValue = "SELECT * FROM BoAAAPositionMst WHERE PosDate = @AsAt AND qFundCode = @Fund"
                    Press(UC, "btnReadParam")
                    Dim view As GridView = ViewOf(UC, "grdMst")
                    view.SetRowCellValue(ShownIn(view, "Param").IndexOf("@AsAt"), "DefValue", "31/12/2025")
                    view.SetRowCellValue(ShownIn(view, "Param").IndexOf("@Fund"), "DefValue", "FUND01")
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnSave")
                    Dim waited As Stopwatch = Stopwatch.StartNew()
                    While StoreRows("aaAAARptUserRptProcSetting", "qProcName", procName).Length = 0 AndAlso waited.ElapsedMilliseconds < 10000
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    End While

                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbProcName").SetMyValue(procName)
                    Dim params As List(Of String) = ShownIn(view, "Param")
                    For Each param As String In params
                        shown(param) = CStr(view.GetRowCellValue(params.IndexOf(param), "DefValue"))
                    Next
                End Sub)
        Assert.Equal("31/12/2025", shown("@AsAt"))
        Assert.Equal("FUND01", shown("@Fund"))
    End Sub

    ' CASH > Money Market Report Printing: Load lists each fund's cash flow for the business date, with
    ' the cash available and the closing bank balance. On the placement page, Load lists the placements
    ' with the financial institution chosen, with their principal and interest and the interest due.
    <Fact>
    Public Sub MoneyMarketReportLoadsTheFundsCashFlow()
        SignIn()
        Dim UC As New UCRCRptPrinting
        OpenTab(UC, "Money Market Report",
                Sub()
                    Press(UC, "btnLoadNOCF")
                    Dim view As GridView = ViewOf(UC, "GcCashFlow")
                    Dim funds As List(Of String) = ShownIn(view, "qFundCode")
                    Assert.Equal(145000.0, CDbl(view.GetRowCellValue(funds.IndexOf("FUND01"), "CashAvailable")))
                    Assert.Equal(35000.0, CDbl(view.GetRowCellValue(funds.IndexOf("FUND02"), "ClosingBankBalance")))

                    Find(Of TabControl)(UC, "TCPlacement").SelectedIndex = 1
                    Find(Of RadioButton)(UC, "rbBroker").Checked = True
                    Dim fi As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbFI")
                    Dim placements As GridView = ViewOf(UC, "GCPlacement")
                    fi.EditValue = "BRK01"
                    Press(UC, "btnLoadPlacement")
                    Assert.Equal({"FUND02"}, ShownIn(placements, "qFundCode").ToArray())
                    Assert.Equal(20002D, CDec(placements.GetRowCellValue(0, "CalPI")))
                    Assert.Equal(2.74D, CDec(placements.GetRowCellValue(0, "CalIntDue")))
                    fi.EditValue = "CUST01"
                    Press(UC, "btnLoadPlacement")
                    Assert.Equal({"FUND01", "FUND05", "FUND05"}, ShownIn(placements, "qFundCode").OrderBy(Function(t) t).ToArray())
                End Sub)
        Assert.Empty(Messages)
    End Sub

    ' CASH > Money Market Report Printing: Load groups the funds' cash flow; a fund with additional cash
    ' shows it summed in the group footer as an amount, like the other sums.
    <Fact>
    Public Sub MoneyMarketReportGroupFooterSumsTheAdditionalCash()
        SignIn()
        Dim fund01 As DataRow = StoreRows("sp_RptRCCashFlowDetails", "qFundCode", "FUND01")(0)
        Dim shown As String = Nothing
        Dim UC As New UCRCRptPrinting
        fund01("AdditionalCash") = "2500.5"
        Try
            OpenTab(UC, "Money Market Report",
                    Sub()
                        Press(UC, "btnLoadNOCF")
                        shown = ViewOf(UC, "GcCashFlow").GroupSummary.Single(Function(s) s.FieldName = "AdditionalCash").SummaryText
                    End Sub)
        Finally
            fund01("AdditionalCash") = "0"
        End Try
        Assert.Equal(2500.5D.ToString("n2"), shown)
    End Sub

    ' CASH > Non-Omnibus Placement Editing: Load Placement lists the placements maturing on the chosen date
    ' with each fund's cash left, the interest due and no injection where the placement is its principal and
    ' interest; a changed injection recomputes them; a selected
    ' placement its fund's cash can't cover is refused, one over its cash limit is held as a breach,
    ' one within both is saved and listed again; a breach approved with a remark is saved with its approval.
    ' Global Limit shows each issuer group's share of the deposits held with the selected placements.
    <Fact>
    Public Sub NonOmnibusPlacementEditingSavesTheChangedPlacement()
        SignIn()
        Dim UC As New UcRCFoCashPlacementEdit
        Dim breachListed As List(Of String) = Nothing
        Dim closeRefused As Boolean = False
        Dim limits As DataTable = Nothing
        OpenTab(UC, "Non-Omnibus Placement Editing",
                Sub()
                    Dim placementDate As DevExpress.XtraEditors.DateEdit = Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtMaturityDate")
                    placementDate.DateTime = New Date(2027, 3, 18)
                    Press(UC, "btnLoadAll")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgNoPlacementRecord, Messages)

                    placementDate.DateTime = New Date(2027, 3, 17)
                    Press(UC, "btnLoadAll")
                    Dim view As GridView = ViewOf(UC, "GridControl1")
                    Assert.Equal({"P5PLC02", "P5PLC01"}, ShownIn(view, "qCshTrnID").ToArray())
                    Assert.Equal(400000D, CDec(view.GetRowCellValue(1, "CashLeft")))
                    Assert.Equal(328.77D, CDec(view.GetRowCellValue(1, "InterestDue")))
                    Assert.Equal(0D, CDec(view.GetRowCellValue(1, "Injection")))

                    view.SetRowCellValue(1, "Injection", 20000)
                    Assert.Equal(120000D, CDec(view.GetRowCellValue(1, "Total")))
                    Assert.Equal(380000D, CDec(view.GetRowCellValue(1, "CashLeft")))
                    Assert.Equal(394.52D, CDec(view.GetRowCellValue(1, "InterestDue")))
                    ' Global Limit: each issuer group's deposits held, with the selected placement's change
                    ' (120,000 for 100,000), as a share of them all; over the company's 0% each is a breach
                    view.SetRowCellValue(1, "Selection", True)
                    WhenShown(Of CashGlobalLimit)(Sub(f) limits = CType(Find(Of GridControl)(f, "GridControl1").DataSource, DataTable))
                    Press(UC, "btnGlobalLimit")
                    view.SetRowCellValue(1, "Selection", False)

                    view.SetRowCellValue(0, "Selection", True)
                    Messages.Clear()
                    Press(UC, "btnSave")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgBankBalanceGreaterZero, Messages)
                    Assert.Equal("100000", CStr(StoreRows("FoCshPositionTrn", "qCshTrnID", "P5PLC01")(0)("FaceValue")))

                    view.SetRowCellValue(0, "Selection", False)
                    view.SetRowCellValue(1, "Selection", True)
                    view.SetRowCellValue(1, "Injection", 60000)
                    Press(UC, "btnSave")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgCashBreach, Messages)
                    Assert.True(CBool(view.GetRowCellValue(1, "Breach")))
                    Assert.Equal("100000", CStr(StoreRows("FoCshPositionTrn", "qCshTrnID", "P5PLC01")(0)("FaceValue")))

                    view.SetRowCellValue(1, "Injection", 20000)
                    Press(UC, "btnSave")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgTotal & "1" & FendarenMultilingual.Class_EN_US.Str_MsgEditedSuccessful, Messages)
                    Assert.Equal(120000.0, CDbl(view.GetRowCellValue(ShownIn(view, "qCshTrnID").IndexOf("P5PLC01"), "Total")))

                    ' over the limit again: the breach, double-clicked, is approved in the breach management
                    ' window (closing it with no remark is refused), and the save then keeps the approval
                    Dim row01 As Integer = ShownIn(view, "qCshTrnID").IndexOf("P5PLC01")
                    view.SetRowCellValue(row01, "Injection", 60000)
                    view.SetRowCellValue(row01, "Selection", True)
                    Press(UC, "btnSave")
                    WhenShown(Of FrmCashBreachManagement)(Sub(f)
                                                              Dim breaches As GridView = ViewOf(f, "GridControl1")
                                                              breachListed = ShownIn(breaches, "qEventTrxID")
                                                              breaches.SetRowCellValue(0, "Approved", True)
                                                              f.Close()
                                                              closeRefused = f.Visible
                                                              breaches.SetRowCellValue(0, "Notes", "Issuer limit waived")
                                                              f.Close()
                                                          End Sub)
                    DoubleClickGrid(Find(Of GridControl)(UC, "GridControl1"))
                    Messages.Clear()
                    Press(UC, "btnSave")
                End Sub)
        Dim deposit = Function(group As String) CDbl(limits.Select("qIssuerGrpCode = '" & group & "'")(0)("TotalDeposit"))
        ' GRPH8 holds 50,000 (its matured deposit left out); P5PLC01's issuer has no group ("0")
        Assert.Equal(50000.0, deposit("GRPH8"))
        Assert.Equal(20000.0, deposit("0"))
        Dim allDeposits As Double = limits.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("TotalDeposit")))
        Assert.All(limits.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(CDbl(r("TotalDeposit")) / allDeposits, CDbl(r("GlobalLimit")), 6))
        Assert.All(limits.Rows.Cast(Of DataRow), Sub(r) Assert.True(CBool(r("Breach"))))
        Assert.Equal({"P5PLC01"}, breachListed.ToArray())
        Assert.True(closeRefused)
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgTotal & "1" & FendarenMultilingual.Class_EN_US.Str_MsgBreachRecordAdded, Messages)
        Dim approval As DataRow = StoreRows("_FoAAABreachAprTrn", "Remarks", "Issuer limit waived").Single()
        Assert.Equal("FUND04", CStr(approval("qFundCode")))
        Assert.Equal(160000.0, CDbl(approval("FaceValue")))
        Dim saved As DataRow = StoreRows("FoCshPositionTrn", "qCshTrnID", "P5PLC01").Single()
        Assert.Equal(160000.0, CDbl(saved("FaceValue")))
        Assert.Equal(-160000.0, CDbl(saved("Proceed")))
        Assert.Equal("FP", CStr(saved("qTrnCode")))
    End Sub

    ' CASH > Propose Deal: Load Maturity asks for the value date and currency; it lists the cash placements
    ' maturing on the value date, each with the profit earned to that date, the sum to roll over and the
    ' financial institution of its cash account; a date with none says so. Upload proposes the selected
    ' ones, and Edit lists, updates and deletes the deals proposed.
    <Fact>
    Public Sub ProposeDealListsTheMaturingPlacementsWithTheirProfit()
        SignIn()
        Dim UC As New UcRCCashProposedDeal
        Dim proposed As List(Of String) = Nothing, proposedAfter As List(Of String) = Nothing
        Dim interestDue, interestAtNewRate, faceValue As Decimal
        Dim days As Long, proposedID As String = Nothing
        OpenTab(UC, "Propose Deal",
                Sub()
                    Dim valueDate As DevExpress.XtraEditors.DateEdit = Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtValueDate")
                    Dim currency As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbCurrencyCode")
                    currency.SetMyValue("")
                    Press(UC, "btnLoadAll")
                    Assert.Contains("Please insert Value Date and Currency Code.", Messages)

                    currency.SetMyValue("MYR")
                    valueDate.DateTime = New Date(2027, 4, 19)
                    Press(UC, "btnLoadAll")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgNoMaturityRecord, Messages)

                    valueDate.DateTime = New Date(2027, 4, 16)
                    Press(UC, "btnLoadAll")
                    Dim view As GridView = ViewOf(UC, "GridControl1")
                    Dim masters As List(Of String) = ShownIn(view, "qMasterID")
                    Assert.Equal({"P5MAT01", "P5MAT02"}, masters.OrderBy(Function(m) m).ToArray())
                    Dim first As Integer = masters.IndexOf("P5MAT01")
                    Assert.Equal(600D, CDec(view.GetRowCellValue(first, "LastProfit")))
                    Assert.Equal(100600D, CDec(view.GetRowCellValue(first, "Total")))
                    Assert.Equal(150D, CDec(view.GetRowCellValue(masters.IndexOf("P5MAT02"), "LastProfit")))
                    Assert.Equal("CPP5", CStr(view.GetRowCellValue(first, "FinancialInstitution")))
                    Assert.Equal("FDP", CStr(view.GetRowCellValue(first, "CashType")))
                    Assert.Equal(3.65D, CDec(view.GetRowCellValue(first, "Rate")))

                    ' Upload proposes the selected maturities (one without a bank account is refused); Edit
                    ' lists the deals proposed for the value date, each with its interest due; a new rate
                    ' recomputes it and, updated, is saved; a deal deleted is no longer listed
                    For Each master As String In {"P5MAT01", "P5MAT02"}
                        view.SetRowCellValue(masters.IndexOf(master), "Tenure", 30)
                        view.SetRowCellValue(masters.IndexOf(master), "FoCshProposeAccruedValuation", "0")
                        view.SetRowCellValue(masters.IndexOf(master), "Selection", True)
                    Next
                    view.SetRowCellValue(first, "qBankAccNo", "")
                    Press(UC, "btnUpload")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgKeyInBankAccDealer, Messages)
                    view.SetRowCellValue(first, "qBankAccNo", "BANKAC01")
                    Press(UC, "btnUpload")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_RecordSaved, Messages)
                    WhenShown(Of FormRPProposeTrnListing)(Sub(f)
                                                              Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtValueDate").DateTime = New Date(2027, 4, 16)
                                                              Press(f, "btnList")
                                                              Dim deals As GridView = ViewOf(f, "GcProposeTrnList")
                                                              proposed = ShownIn(deals, "qMasterID")
                                                              Dim a As Integer = proposed.IndexOf("P5MAT01")
                                                              proposedID = CStr(deals.GetRowCellValue(a, "qCshTrnID"))
                                                              interestDue = CDec(deals.GetRowCellValue(a, "InterestDue"))
                                                              deals.SetRowCellValue(a, "NewRate", "% 4.25")
                                                              interestAtNewRate = CDec(deals.GetRowCellValue(a, "InterestDue"))
                                                              faceValue = CDec(deals.GetRowCellValue(a, "FaceValue"))
                                                              days = DateDiff("d", deals.GetRowCellValue(a, "ValueDate"), deals.GetRowCellValue(a, "MaturityDate"))
                                                              deals.SetRowCellValue(a, "Adjustment", 555)
                                                              deals.SetRowCellValue(a, "Selection", True)
                                                              Press(f, "btnUpdate")
                                                              deals.SetRowCellValue(ShownIn(deals, "qMasterID").IndexOf("P5MAT02"), "Selection", True)
                                                              Answers.Enqueue(DialogResult.Yes)
                                                              Press(f, "btnDelete")
                                                              proposedAfter = ShownIn(deals, "qMasterID")
                                                          End Sub)
                    Messages.Clear()
                    Press(UC, "btnEdit")
                End Sub)
        Assert.Equal({"P5MAT01", "P5MAT02"}, proposed.OrderBy(Function(d) d).ToArray())
        ' the placement's face value for its days at 3.65%, then at 4.25%, on a 365-day basis
        Assert.Equal(Math.Round(faceValue * 0.0365D * days / 365, 2), interestDue)
        Assert.Equal(Math.Round(faceValue * 0.0425D * days / 365, 2), interestAtNewRate)
        Assert.Contains(FendarenMultilingual.Class_EN_US.Str_MsgTotal & "1) " & FendarenMultilingual.Class_EN_US.Str_RecordSaved, Messages)
        Assert.Equal({"P5MAT01"}, proposedAfter.ToArray())
        Dim saved As DataRow = StoreRows("FoCshProposeTrn", "qCshTrnID", proposedID).Single()
        Assert.Equal(0.0425, CDbl(saved("Rate")), 6)
        Assert.Equal(555.0, CDbl(saved("InterestRM")))
        Assert.Equal("BANKAC01", CStr(saved("SourceBankAccNo")))
        Assert.Empty(StoreRows("FoCshProposeTrn", "qMasterID", "P5MAT02"))
    End Sub

    ' CASH > Omnibus Placement Editing: Load Placement lists the placements maturing on the chosen date, each
    ' with its fund's cash available and what is left after it; a date with none says so.
    <Fact>
    Public Sub OmnibusPlacementEditingListsThePlacementsWithTheCashLeft()
        SignIn()
        Dim UC As New UcRCOmnibusPlacementEdit()
        OpenTab(UC, "Omnibus Placement Editing",
                Sub()
                    Dim placementDate As DevExpress.XtraEditors.DateEdit = Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtMaturityDate")
                    placementDate.DateTime = New Date(2027, 3, 18)
                    Press(UC, "btnLoadAll")
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_NoDataFound, Messages)

                    placementDate.DateTime = New Date(2027, 3, 24)
                    Press(UC, "btnLoadAll")
                    Dim view As GridView = ViewOf(UC, "gcDetail")
                    Dim ids As List(Of String) = ShownIn(view, "qCshTrnID")
                    Assert.Equal({"P5PLC03", "P5PLC04"}, ids.OrderBy(Function(t) t).ToArray())
                    Dim fund04 As Integer = ids.IndexOf("P5PLC03")
                    Assert.Equal(500000D, CDec(view.GetRowCellValue(fund04, "CashAvailable")))
                    Assert.Equal(420000D, CDec(view.GetRowCellValue(fund04, "CashLeft")))
                    Assert.Equal(4D, CDec(view.GetRowCellValue(fund04, "Rate")))
                    Assert.Equal(115000D, CDec(view.GetRowCellValue(ids.IndexOf("P5PLC04"), "CashLeft")))
                End Sub)
    End Sub

    ' Omnibus Placement Editing, a counterparty picked (its text not highlighted): Load Placement lists
    ' that counterparty's placements only, here none.
    <Fact>
    Public Sub OmnibusPlacementEditingLoadsThePlacementsOfTheCounterpartyPicked()
        SignIn()
        Dim UC As New UcRCOmnibusPlacementEdit()
        OpenTab(UC, "Omnibus Placement Editing",
                Sub()
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtMaturityDate").DateTime = New Date(2027, 3, 24)
                    Dim counterparty As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "CmbFI")
                    counterparty.SetMyValue("CUST01")
                    counterparty.DeselectAll()
                    Press(UC, "btnLoadAll")
                    Assert.Empty(ShownIn(ViewOf(UC, "gcDetail"), "qCshTrnID"))
                    Assert.Contains(FendarenMultilingual.Class_EN_US.Str_NoDataFound, Messages)
                End Sub)
    End Sub

    ' REPORT > User Report: a report whose template asks a yes/no parameter, double-clicked, asks for it
    ' with a check box holding the template's unticked value, beside its other parameters.
    <Fact>
    Public Sub UserReportAsksItsYesNoParameterWithACheckBox()
        SignIn()
        Dim name As String = "UDR_CHK" & Guid.NewGuid().ToString("N").Substring(0, 6)
        AppServer.Store.Insert("aaAAARptWizardTemplateSave", "vaRptName", name, "vaRptTitle", "Settled Cash", "qRptType", "CASH", "nvTableName", "pRptDailyCashBalance", "nvDisplay", "qFundCode|StockCurrency|AmountSC",
                               "UDParamList", "Settled,Settled only|AsAt,As at", "UDParamControl", "CHECKBOX|DATEPICKER", "UDParamDefVal", "Y~N|", "UDParamTag", "|")
        Dim asked As String = Nothing
        Try
            OpenTab(New UCRRUserReportViewer, "User Defined Report",
                    Sub()
                        Dim treeSdf As TreeView = Find(Of TreeView)(Application.OpenForms.OfType(Of FormRadarPortFolioMain)().Last(), "TreeSDF")
                        Dim node As TreeNode = treeSdf.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).First(Function(n) CStr(n.Tag) = name)
                        WhenShown(Of FormRRAutoParam)(Sub(f)
                                                          Dim settled = Find(Of DevExpress.XtraEditors.CheckEdit)(f, "Settled")
                                                          asked = String.Join("|", settled.Checked, settled.EditValue, Find(Of DevExpress.XtraEditors.DateEdit)(f, "AsAt") IsNot Nothing)
                                                      End Sub)
                        DoubleClickNode(treeSdf, node)
                    End Sub)
        Finally
            AppServer.Store.Delete("aaAAARptWizardTemplateSave", "vaRptName", name)
        End Try
        Assert.Empty(Messages)
        Assert.Equal("False|N|True", asked)
    End Sub

    ' REPORT > Settings > Widget: the types come from the server unsorted (one whose description sorts
    ' first comes last) and another is added on the server while the window is open; the widget ticked
    ' is stored under its own type.
    <Fact>
    Public Sub WidgetSettingStoresTheTypeOfTheTickedWidgetWhateverTheOrderTheTypesComeIn()
        SignIn()
        Dim types As DataTable = AppServer.Store.Table("_RptWidgetType")
        Dim widgets As DataTable = AppServer.Store.Table("_RptWidgetUser")
        Dim before As Object()() = StoreRows("_RptWidgetUser", "U_ID", "admin").Select(Function(r) r.ItemArray).ToArray()
        Dim alerts As DataRow = types.Rows.Add()
        alerts("qWidgetType") = "ALERTS"
        alerts("vaDesc") = "Alerts"
        types.AcceptChanges()
        Dim news As DataRow = Nothing
        Dim saved As String() = Nothing
        Try
            Dim frm As New FormWidgetSetting
            OpenDialog(frm, Sub()
                                Dim list As CheckedListBox = Find(Of CheckedListBox)(frm, "ChkWidget")
                                For i As Integer = 0 To list.Items.Count - 1
                                    list.SetItemChecked(i, list.Items(i).ToString() = "Alerts")
                                Next
                                news = types.Rows.Add()
                                news("qWidgetType") = "NEWS"
                                news("vaDesc") = "News"
                                types.AcceptChanges()
                                Press(frm, "btnSave")
                            End Sub)
            saved = StoreRows("_RptWidgetUser", "U_ID", "admin").Select(Function(r) CStr(r("qWidgetType"))).ToArray()
        Finally
            types.Rows.Remove(alerts)
            If news IsNot Nothing Then types.Rows.Remove(news)
            For Each row As DataRow In StoreRows("_RptWidgetUser", "U_ID", "admin")
                widgets.Rows.Remove(row)
            Next
            For Each values As Object() In before
                widgets.Rows.Add(values)
            Next
            widgets.AcceptChanges()
        End Try
        Assert.Equal({"ALERTS"}, saved)
    End Sub
End Class
