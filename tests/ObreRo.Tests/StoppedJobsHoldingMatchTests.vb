Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>Lists that stayed empty on good input, through their screens.</summary>
Public Class StoppedJobsHoldingMatchTests

    ' PORTFOLIO > Check Utilities > Portfolio Holding Match: on the day of the custodian's holding
    ' statement shipped in the folder the company setting names, Refresh finds the file of the
    ' custodian matched by file (on today's date it has none); Import reads it by the custodian's
    ' Excel columns and lists each holding matched, not matched (units differ) or not mapped, against
    ' the fund's holding on that day, with the stock's name.
    <Fact>
    Public Sub HoldingMatchImportsTheCustodiansStatementOfTheDay()
        SignIn()
        ' the custodian's matching and Excel columns as the sample data has them
        AppServer.Store.Table("aaAAACounterPartySdf").Select("qCPCode = 'PHMCUS2'")(0)("CommunicationMethod") = "PHM"
        Dim columns As DataRow = AppServer.Store.Table("BoAAAPHMExcelCol").Select("qCPCode = 'PHMCUS2'")(0)
        columns("ExtFundCodeCol") = "D" : columns("ExtStockCodeCol") = "E" : columns("ExtUFVCol") = "H"
        Dim UC As New ObreRo.UcRPPortHoldingMatch
        Dim today As String = Nothing, ofTheDay As String = Nothing, matched As DataTable = Nothing
        OpenTab(UC, "Portfolio Holding Match",
                Sub()
                    Dim custodians As GridView = CType(Find(Of GridControl)(UC, "GridBroker").MainView, GridView)
                    Dim fileOf = Function() CStr(custodians.GetRowCellValue(Enumerable.Range(0, custodians.RowCount).First(Function(h) CStr(custodians.GetRowCellValue(h, "qCPCode")) = "PHMCUS2"), "FileName"))
                    Press(UC, "BtnRefresh")
                    today = fileOf()
                    Find(Of DateEdit)(UC, "DtValueDate").DateTime = New Date(2026, 12, 1)
                    Press(UC, "BtnRefresh")
                    ofTheDay = fileOf()
                    custodians.SelectRow(Enumerable.Range(0, custodians.RowCount).First(Function(h) CStr(custodians.GetRowCellValue(h, "qCPCode")) = "PHMCUS2"))
                    Press(UC, "BtnImport")
                    matched = CType(Find(Of GridControl)(UC, "GridMatch").DataSource, DataTable)
                End Sub)
        Assert.Equal("File Not Found", today)
        Assert.Equal("PHM_SIGMSGSG_20261201.XLSX", ofTheDay)
        Assert.Empty(Messages)
        Assert.Equal({"EXTFUND01/MAYBANK MK/Matched", "EXTFUND02/5347.KL/Not Match", "EXTFUND09/UNKNOWN/Map Error"},
                     matched.Rows.Cast(Of DataRow).Select(Function(r) r("ExtFundCode") & "/" & r("ExtStockCode") & "/" & r("MatchStatusDesc")).ToArray())
        Assert.Equal({"Malayan Banking Berhad 10000", "Tenaga Nasional Berhad 19500"},
                     matched.Select("MatchStatusDesc <> 'Map Error'", "ExtFundCode").Select(Function(r) r("StockName") & " " & CDec(r("AdjUFV")).ToString("0")).ToArray())
        Assert.Equal(-500D, CDec(matched.Select("ExtFundCode = 'EXTFUND02'")(0)("DiffCheck")))
    End Sub

End Class
