' Stand-in for the PoolOrderSummary table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        Public Class PoolOrderSummaryDataTable
            Inherits FendarenDataTable(Of PoolOrderSummaryRow)

            Public Sub New()
                ' Seven name/type pairs follow the table name: GrossProceed, OrderPrice and
                ' OrderQty as Decimal, and RecCount, StockName, TranType and qStockCode as String.
                MyBase.New("PoolOrderSummary", "GrossProceed", GetType(Decimal), "OrderPrice", GetType(Decimal), "OrderQty", GetType(Decimal), "RecCount", GetType(String), "StockName", GetType(String), "TranType", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewPoolOrderSummaryRow() As PoolOrderSummaryRow
                Return CType(NewRow(), PoolOrderSummaryRow)
            End Function
        End Class

        ''' <summary>
        ''' The row defines only its constructor, so all seven columns are reached by name.
        ''' </summary>
        Public Class PoolOrderSummaryRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
