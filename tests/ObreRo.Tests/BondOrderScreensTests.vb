' The bond order screen opened by the ribbon handlers of FormOnePortfolioMain.CashBondAndReportItems.vb (BOND page) and
' FormOnePortfolioMain.LoanPropertyAndBankingItems.vb (PRIVATE BANKING page), created as those handlers create it, against the
' application server stand-in.
Public Class BondOrderScreensTests

    Private Shared Sub Allocate(ByVal UC As Control, ByVal price As Decimal, ByVal ParamArray allocations() As Tuple(Of String, Double))
        Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(UC, "gcBondPurchase").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Find(Of DevExpress.XtraEditors.LookUpEdit)(UC, "cmbBndStock").EditValue = "BORD2031"
        Find(Of DevExpress.XtraEditors.CalcEdit)(UC, "CalcPrice").Value = price
        For i As Integer = 0 To allocations.Length - 1
            view.FocusedRowHandle = i
            view.SetRowCellValue(i, "qFundCode", allocations(i).Item1)
            view.SetRowCellValue(i, "AllocateUnit", allocations(i).Item2)
        Next
    End Sub

    ' Both ribbon buttons (BOND and PRIVATE BANKING pages) create the screen the same way.
    <Fact>
    Public Sub BondOrderAllocatesFundsChecksTheirLimitsAndSavesTheOrders()
        SignIn()
        Dim UC As New ObreRo.UCRBBondOrder
        ' Whole hundreds of units: at 98.5 no half cent is left for the screen and the test to round apart.
        Dim units As Double = 1000000 + New Random().Next(1, 999) * 100
        Dim overLimit As Double = 6000000 + New Random().Next(1, 99999)
        Dim stockName As String = Nothing, saveMessages As String() = Nothing
        Dim values As New List(Of Object)
        OpenTab(UC, "Bond Order Screen", Sub()
                                             Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(UC, "gcBondPurchase").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                             Allocate(UC, 98.5D, Tuple.Create("FUND01", units), Tuple.Create("FUND02", 500000.0))
                                             stockName = Find(Of DevExpress.XtraEditors.TextEdit)(UC, "txtBNDName").Text
                                             values.AddRange({view.GetRowCellValue(0, "MarketValue"), view.GetRowCellValue(0, "UpFlag"), view.GetRowCellValue(1, "MarketValue")})
                                             Press(UC, "btnBondSave")
                                             saveMessages = Messages.ToArray()
                                             Messages.Clear()
                                             ' Over the fund's 5,000,000 bond limit: flagged, and the save asks first (cancelled here).
                                             Allocate(UC, 100D, Tuple.Create("FUND01", overLimit))
                                             values.Add(view.GetRowCellValue(0, "UpFlag"))
                                             Answers.Enqueue(DialogResult.Cancel)
                                             Press(UC, "btnBondSave")
                                         End Sub)
        Assert.Equal("Tenaga Nasional Berhad 4.25% 2031", stockName)
        ' Prices are per 100 nominal.
        Assert.Equal(Math.Round(units * 0.985, 2), CDbl(values(0)))
        Assert.Equal("OK", CStr(values(1)))
        Assert.Equal(492500.0, CDbl(values(2)))
        Assert.Equal({MYLanguage.Str_SaveSuccessfully}, saveMessages)
        Assert.Equal("OB", CStr(values(3)))
        Assert.Equal({MYLanguage.Str_TrnBreachContinue}, Messages.ToArray())
        Dim saved = AppServer.Store.Table("FoBndPositionTrn").Select("qStockCode = 'BORD2031' And qFundCode = 'FUND01'").Where(Function(r) CDbl(r("FaceValue")) = units OrElse CDbl(r("FaceValue")) = overLimit).ToArray()
        Assert.Single(saved)
        Assert.Equal(units, CDbl(saved(0)("FaceValue")))
        Assert.Equal("BP", CStr(saved(0)("qTrnCode")))
        Assert.Single(AppServer.Store.Table("FoBndPositionTrn").Select("qBndTrnID = '" & CStr(saved(0)("qBndTrnID")) & "'"))
    End Sub

End Class
