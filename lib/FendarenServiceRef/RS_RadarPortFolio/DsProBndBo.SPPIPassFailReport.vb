' Stand-in for the SPPIPassFailReport table of the typed dataset DsProBndBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProBndBo

        Public Class SPPIPassFailReportDataTable
            Inherits FendarenDataTable(Of SPPIPassFailReportRow)

            Public Sub New()
                ' Nine name/type pairs follow the table name. CostFC and MarketValueFC are String
                ' columns, while UnitFaceValue is Decimal and HistoryDate is DateTime.
                MyBase.New("SPPIPassFailReport", "CostFC", GetType(String), "HistoryDate", GetType(DateTime), "MarketValueFC", GetType(String), "ParcelID", GetType(String), "StockName", GetType(String), "TestResult", GetType(String), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewSPPIPassFailReportRow() As SPPIPassFailReportRow
                Return CType(NewRow(), SPPIPassFailReportRow)
            End Function
        End Class

        ''' <summary>
        ''' The row declares no typed properties, so TestResult and the other columns are reached by
        ''' name through the row indexer.
        ''' </summary>
        Public Class SPPIPassFailReportRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
