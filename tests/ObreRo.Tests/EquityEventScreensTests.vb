' The equity event screens of the main form's handler piece FormOnePortFolioMain.7.vb (contra trade
' tagging, corporate event split), created as their ribbon handlers create them, against the
' application server stand-in.
Public Class EquityEventScreensTests

    ''' <summary>The transaction ids a grid lists.</summary>
    Private Shared Function EventIds(ByVal grid As DevExpress.XtraGrid.GridControl) As String()
        If grid.DataSource Is Nothing Then Return {}
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qEventTrxID"))).OrderBy(Function(x) x).ToArray()
    End Function

    ''' <summary>Ticks the check box of a grid row as the user does (the grid's table takes the value).</summary>
    Private Shared Sub Tick(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer, ByVal field As String)
        Dim table As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        Dim column As DataGridViewColumn = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) TypeOf c.Tag Is DevExpress.XtraGrid.Columns.GridColumn AndAlso CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = field)
        table(column.Index, rowHandle).Value = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ContraTradeListsTheSalesOfTheDayAndThePurchasesWithinTheSettlementLegOfTheSaleTicked()
        SignIn()
        Dim _uc As New ObreRo.UcRPEQTContraTrade
        Dim noFund As String() = Nothing, sales As String() = Nothing, purchases As String() = Nothing
        Dim locked As Boolean
        OpenTab(_uc, "Equity Contra Trade Tagging Screen", Sub()
                                                               Dim saleGrid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridTrnSale")
                                                               ' Without a fund the search is refused.
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "CmbStockCode").SetMyValue("H19FEQ1")
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "CmbCpCode").SetMyValue("BRK07")
                                                               Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtpTradeDate").DateTime = New Date(2031, 3, 13)
                                                               Press(_uc, "BtnSearch")
                                                               noFund = EventIds(saleGrid)
                                                               Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "CmbFundCode").SetMyValue("FUND02")
                                                               Press(_uc, "BtnSearch")
                                                               sales = EventIds(saleGrid)
                                                               Tick(saleGrid, 0, "Select")
                                                               purchases = EventIds(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridTrnPurchase"))
                                                               locked = Not Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbFundCode").Enabled
                                                           End Sub)
        Assert.Empty(Messages)
        Assert.Empty(noFund)
        Assert.Equal({"CTS6D01", "CTS6D02"}, sales)
        ' Two working days back from Thursday the 13th: the purchases of the 11th to the 13th, not the one of the 5th.
        Assert.Equal({"CTP6D01", "CTP6D02"}, purchases)
        Assert.True(locked)
    End Sub

    <Fact>
    Public Sub CorporateEventSplitListsTheEventsOfTheChosenTransactionCodeFundAndStock()
        SignIn()
        Dim _uc As New ObreRo.UcRPCorpEvtSplit
        Dim noCode As String() = Nothing, dividends As String() = Nothing
        OpenTab(_uc, "Corporate Event Split", Sub()
                                                  Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcOriTran")
                                                  Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpTranDate").DateTime = New Date(2031, 3, 20)
                                                  ' Without a transaction code the search is refused.
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND02")
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbStockCode").SetMyValue("H19FEQ1")
                                                  Press(_uc, "btnSearch")
                                                  noCode = EventIds(grid)
                                                  Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbTrnCode").SetMyValue("DV")
                                                  Press(_uc, "btnSearch")
                                                  dividends = EventIds(grid)
                                              End Sub)
        Assert.Empty(Messages)
        Assert.Empty(noCode)
        Assert.Equal({"CES6D01", "CES6D02"}, dividends)
    End Sub

End Class
