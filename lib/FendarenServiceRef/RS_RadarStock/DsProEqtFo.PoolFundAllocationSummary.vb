' Stand-in for the PoolFundAllocationSummary table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        Public Class PoolFundAllocationSummaryDataTable
            Inherits FendarenDataTable(Of PoolFundAllocationSummaryRow)

            Public Sub New()
                ' Sixteen name/type pairs follow the table name: seven Decimal, seven String and
                ' two DateTime (SettleDate, TradeDate). CashAvailable, TradeCountMarket and
                ' TradeCountRTC are declared as String.
                MyBase.New("PoolFundAllocationSummary", "AlloCashPct", GetType(Decimal), "AlloStatus", GetType(String), "AvgPrice", GetType(Decimal), "CashAvailable", GetType(String), "ExchangeRate", GetType(Decimal), "SecuredQty", GetType(Decimal), "SettleDate", GetType(DateTime), "StockName", GetType(String), "TotalExpenses", GetType(Decimal), "TotalGrossProceed", GetType(Decimal), "TotalNetProceed", GetType(Decimal), "TradeCountMarket", GetType(String), "TradeCountRTC", GetType(String), "TradeDate", GetType(DateTime), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewPoolFundAllocationSummaryRow() As PoolFundAllocationSummaryRow
                Return CType(NewRow(), PoolFundAllocationSummaryRow)
            End Function
        End Class

        ''' <summary>
        ''' The row declares no typed properties, so each of the sixteen columns is read or written
        ''' by its name string, which must match the constructor exactly.
        ''' </summary>
        Public Class PoolFundAllocationSummaryRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
