Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>Lists that stayed empty on good input, through their screens.</summary>
Public Class StoppedJobsCTests

    ' PORTFOLIO > Check Utilities > Portfolio Holding Match: on the day of the custodian's holding
    ' statement shipped in the folder the company setting names, Refresh finds the file of the
    ' custodian matched by file (on today's date it has none).
    <Fact>
    Public Sub HoldingMatchFindsTheCustodiansStatementOfTheDay()
        SignIn()
        ' the custodian's matching as the sample data has it
        AppServer.Store.Table("aaAAACounterPartySdf").Select("qCPCode = 'PHMCUS2'")(0)("CommunicationMethod") = "PHM"
        Dim UC As New ObreRo.UcRPPortHoldingMatch
        Dim today As String = Nothing, ofTheDay As String = Nothing
        OpenTab(UC, "Portfolio Holding Match",
                Sub()
                    Dim custodians As GridView = CType(Find(Of GridControl)(UC, "GridBroker").MainView, GridView)
                    Dim fileOf = Function() CStr(custodians.GetRowCellValue(Enumerable.Range(0, custodians.RowCount).First(Function(h) CStr(custodians.GetRowCellValue(h, "qCPCode")) = "PHMCUS2"), "FileName"))
                    Press(UC, "BtnRefresh")
                    today = fileOf()
                    Find(Of DateEdit)(UC, "DtValueDate").DateTime = New Date(2026, 12, 1)
                    Press(UC, "BtnRefresh")
                    ofTheDay = fileOf()
                End Sub)
        Assert.Equal("File Not Found", today)
        Assert.Equal("PHM_SIGMSGSG_20261201.XLSX", ofTheDay)
        Assert.Empty(Messages)
    End Sub

End Class
