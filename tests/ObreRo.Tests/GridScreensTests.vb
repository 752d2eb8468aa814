Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' Screens whose work rests on the grid: totals shown under a listing, a listing written to a file,
' a typed cell worked on by the screen's code, a clicked row shown in the screen's editors. Each is
' created as its ribbon handler creates it and driven through the grid as a user would.
Public Class GridScreensTests

    ' PORTFOLIO > Generate Wrap Fee, View: the accruals of the fund group are listed, with the wrap
    ' fee and its tax totalled under the list.
    <Fact>
    Public Sub WrapFeeViewListsTheGroupsAccrualsWithTheirTotals()
        SignIn()
        Dim oUC As New UCRPWrapFee
        Dim footer As String = Nothing
        Dim fees As New List(Of Decimal)
        OpenTab(oUC, "Generate Wrap Fee", Sub()
                                              Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbFundGrp").SetMyValue("GRP02")
                                              Press(oUC, "btnShow")
                                              Dim view As GridView = ViewOf(oUC, "gcAccEngine")
                                              For i As Integer = 0 To view.RowCount - 1
                                                  If view.IsDataRow(i) Then fees.Add(CDec(view.GetRowCellValue(i, "WrapFee")))
                                              Next
                                              footer = FooterOf(oUC, "gcAccEngine")
                                          End Sub)
        Assert.Empty(Messages)
        Assert.Equal({45D, 80.25D, 120.5D}, fees.OrderBy(Function(f) f).ToArray())
        Assert.Contains("Wrap Fee: 245.75", footer)
        Assert.Contains("Tax Amount: SUM=19.66", footer)
    End Sub

    ' PORTFOLIO > Generate Wrap Fee, Export: the accruals listed are written to the Excel file the
    ' user names, under the grid's column captions.
    <Fact>
    Public Sub WrapFeeExportWritesTheListedAccrualsToExcel()
        SignIn()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "h5-wrapfee-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim oUC As New UCRPWrapFee
        OpenTab(oUC, "Generate Wrap Fee", Sub()
                                              Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "cmbFundGrp").SetMyValue("GRP02")
                                              Press(oUC, "btnShow")
                                              ChooseFile(path)
                                              Press(oUC, "btnExport")
                                          End Sub)
        Assert.Empty(Messages)
        Dim sheet As NPOI.SS.UserModel.ISheet
        Using file As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(file).GetSheetAt(0)
        End Using
        IO.File.Delete(path)
        Dim header As List(Of String) = sheet.GetRow(0).Cells.Select(Function(c) c.StringCellValue).ToList()
        Dim feeColumn As Integer = header.IndexOf("Wrap Fee")
        Assert.True(feeColumn >= 0, String.Join("|", header))
        Dim fees As New List(Of Double)
        For r As Integer = 1 To sheet.LastRowNum
            Dim cell As NPOI.SS.UserModel.ICell = sheet.GetRow(r).GetCell(feeColumn)
            If cell IsNot Nothing AndAlso cell.CellType = NPOI.SS.UserModel.CellType.Numeric Then fees.Add(cell.NumericCellValue)
        Next
        Assert.Equal({45.0, 80.25, 120.5}, fees.OrderBy(Function(f) f).ToArray())
    End Sub

    ' DERIVATIVE > Forward Curve History: the curve of a day, pair and source is listed; a bid typed
    ' into the grid recomputes the compounded and straight-line deltas between each tenor and the next.
    <Fact>
    Public Sub ForwardCurveRecomputesTheBidDeltasWhenABidIsTyped()
        SignIn()
        Dim UCRPFwdCurveHst = New UcRDFwdCurveHst
        Dim deltas As New List(Of Double)
        OpenTab(UCRPFwdCurveHst, "Forward Curve History", Sub()
                                                             Find(Of DevExpress.XtraEditors.DateEdit)(UCRPFwdCurveHst, "dtValueDate").DateTime = New Date(2026, 3, 2)
                                                             Find(Of FendarenControls.FendarenLookUpEdit)(UCRPFwdCurveHst, "CmbCurrencyPair").SetMyValue("USDMYR")
                                                             ' With no source picked the search is stopped before it asks the server.
                                                             Press(UCRPFwdCurveHst, "BtnSearch")
                                                             Assert.Null(Find(Of GridControl)(UCRPFwdCurveHst, "gvFwdCurveHst").DataSource)
                                                             Find(Of DevExpress.XtraEditors.ComboBoxEdit)(UCRPFwdCurveHst, "CMBSource").SelectedIndex = 2
                                                             Press(UCRPFwdCurveHst, "BtnSearch")
                                                             Dim view As GridView = ViewOf(UCRPFwdCurveHst, "gvFwdCurveHst")
                                                             Assert.Equal({"1", "7", "30"}, Enumerable.Range(0, view.RowCount).Select(Function(i) CStr(view.GetRowCellValue(i, "Day"))).ToArray())
                                                             TypeIntoCell(UCRPFwdCurveHst, "gvFwdCurveHst", 1, "Bid", "4.43")
                                                             For Each field As String In {"BidCPDelta", "BidSLDelta"}
                                                                 deltas.Add(CDbl(view.GetRowCellValue(0, field)))
                                                                 deltas.Add(CDbl(view.GetRowCellValue(1, field)))
                                                             Next
                                                             Assert.Equal("0", CStr(view.GetRowCellValue(2, "BidSLDelta")))
                                                         End Sub)
        Assert.Empty(Messages)
        ' Day 1 to day 7 spans 7 days, day 7 to day 30 spans 24.
        Assert.Equal(Math.Pow(4.43 / 4.4, 1 / 7), deltas(0), 9)
        Assert.Equal(Math.Pow(4.45 / 4.43, 1 / 24), deltas(1), 9)
        Assert.Equal(0.03 / 7, deltas(2), 9)
        Assert.Equal(0.02 / 24, deltas(3), 9)
    End Sub

    ' PORTFOLIO > Income Adjustment: the income transactions of a trade date and product type not yet
    ' reversed are listed; the focused one's figures fill the editors, local amounts shown also in the
    ' foreign currency at its exchange rate, and clicking another row fills them with that one's, balanced.
    <Fact>
    Public Sub IncomeAdjustmentShowsTheFiguresOfTheClickedTransaction()
        SignIn()
        Dim oUC As New UcRPIncomeAdj
        Dim first As Dictionary(Of String, String) = Nothing
        Dim clicked As Dictionary(Of String, String) = Nothing
        OpenTab(oUC, "Income Adjustment Screen", Sub()
                                                     Find(Of DevExpress.XtraEditors.DateEdit)(oUC, "dtpTranDate").DateTime = New Date(2026, 3, 2)
                                                     Dim productType As FendarenControls.FendarenLookUpEdit = Find(Of FendarenControls.FendarenLookUpEdit)(oUC, "CmbProductType")
                                                     productType.PerformClick(productType.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
                                                     productType.ClosePopup()
                                                     productType.EditValue = "Equity"
                                                     Assert.Equal("EQT", productType.Text)
                                                     Dim view As GridView = ViewOf(oUC, "gcTranList")
                                                     Dim rows As List(Of String) = Enumerable.Range(0, view.RowCount).Select(Function(i) CStr(view.GetRowCellValue(i, "qEventTrxID"))).ToList()
                                                     Assert.Contains("GRIDINC002", rows)
                                                     first = Figures(oUC)
                                                     ClickRow(oUC, "gcTranList", rows.IndexOf("GRIDINC002"))
                                                     clicked = Figures(oUC)
                                                 End Sub)
        Assert.Empty(Messages)
        Assert.Equal("GRIDINC001", first("txtTranID"))
        Assert.Equal("450", first("txtSCNetProceed"))
        Assert.Equal("5", first("txtGrossDividend"))
        ' The clicked one: a USD transaction at the store's USD/MYR rate of 1.25, its local amounts divided back into USD.
        Assert.Equal("GRIDINC002", clicked("txtTranID"))
        Assert.Equal("Interest income of Tenaga", clicked("txtRemarks"))
        Assert.Equal("1.25", clicked("txtExchangeRate"))
        Assert.Equal("1200", clicked("txtSCGrossProceed"))
        Assert.Equal("1080", clicked("txtSCNetProceed"))
        Assert.Equal("960", clicked("txtFCGrossProceed"))
        Assert.Equal("864", clicked("txtFCNetProceed"))
        Assert.Equal("1200", clicked("txtSCTaxGrossProceed"))
        Assert.Equal("120", clicked("txtSCTaxAmount"))
        Assert.Equal("6", clicked("txtGrossDividend"))
        Assert.Equal("0.1", clicked("txtDividendTax"))
        ' Its figures balance: nothing is left over to adjust.
        Assert.Equal("0", clicked("txtDiff"))
    End Sub

    Private Shared Function Figures(ByVal root As Control) As Dictionary(Of String, String)
        Return {"txtTranID", "txtRemarks", "txtExchangeRate", "txtSCGrossProceed", "txtSCNetProceed", "txtFCGrossProceed", "txtFCNetProceed", "txtSCTaxGrossProceed", "txtSCTaxAmount", "txtGrossDividend", "txtDividendTax", "txtDiff"}.ToDictionary(Function(n) n, Function(n) Find(Of Control)(root, n).Text)
    End Function

    ' ---- helpers ----

    ''' <summary>The totals line the grid shows under its rows (once the pending paint is done).</summary>
    Private Shared Function FooterOf(ByVal root As Control, ByVal gridName As String) As String
        Application.DoEvents()
        Return Find(Of GridControl)(root, gridName).Controls.OfType(Of Label)().First().Text
    End Function

    ''' <summary>Clicks a row of the grid, as the user does.</summary>
    Private Shared Sub ClickRow(ByVal root As Control, ByVal gridName As String, ByVal rowHandle As Integer)
        Dim table As DataGridView = TableOf(root, gridName)
        table.Focus()
        table.CurrentCell = table(table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, rowHandle)
        Application.DoEvents()
    End Sub

    ''' <summary>Types the text into a cell of the grid as the user does: clicks the cell, edits it, leaves it.</summary>
    Private Shared Sub TypeIntoCell(ByVal root As Control, ByVal gridName As String, ByVal rowHandle As Integer, ByVal field As String, ByVal text As String)
        Dim table As DataGridView = TableOf(root, gridName)
        Dim column As DataGridViewColumn = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) TypeOf c.Tag Is DevExpress.XtraGrid.Columns.GridColumn AndAlso CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field)
        table.Focus()
        table.CurrentCell = table(column.Index, rowHandle)
        Assert.True(table.BeginEdit(True), field & " can't be edited")
        table.EditingControl.Text = text
        table.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>The table the grid shows its rows in.</summary>
    Private Shared Function TableOf(ByVal root As Control, ByVal gridName As String) As DataGridView
        Return Find(Of GridControl)(root, gridName).Controls.OfType(Of DataGridView)().First()
    End Function
End Class
