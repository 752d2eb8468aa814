' Stand-in for the ECLDiminutionReport table of the typed dataset DsProBndBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProBndBo

        Public Class ECLDiminutionReportDataTable
            Inherits FendarenDataTable(Of ECLDiminutionReportRow)

            Public Sub New()
                ' Nine name/type pairs follow the table name. CostFC, Diminution and MarketValueFC
                ' are declared as String rather than as a number, so a caller has to convert them
                ' before adding or comparing them.
                MyBase.New("ECLDiminutionReport", "CostFC", GetType(String), "Diminution", GetType(String), "HistoryDate", GetType(DateTime), "MarketValueFC", GetType(String), "ParcelID", GetType(String), "StockName", GetType(String), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewECLDiminutionReportRow() As ECLDiminutionReportRow
                Return CType(NewRow(), ECLDiminutionReportRow)
            End Function
        End Class

        ''' <summary>
        ''' The row declares no typed properties, so all nine columns are read and written by name
        ''' through the row indexer.
        ''' </summary>
        Public Class ECLDiminutionReportRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
