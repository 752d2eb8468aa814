' Stand-in for the GetRTCHoldingSummary table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        Public Class GetRTCHoldingSummaryDataTable
            Inherits FendarenDataTable(Of GetRTCHoldingSummaryRow)

            Public Sub New()
                ' Six name/type pairs follow the table name: three Decimal (SellQty, UnGnL,
                ' UnitFaceValue) and three String, including MarketValueFC.
                MyBase.New("GetRTCHoldingSummary", "MarketValueFC", GetType(String), "SellQty", GetType(Decimal), "StockName", GetType(String), "UnGnL", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "qStockCode", GetType(String))
            End Sub

            Public Function NewGetRTCHoldingSummaryRow() As GetRTCHoldingSummaryRow
                Return CType(NewRow(), GetRTCHoldingSummaryRow)
            End Function
        End Class

        ''' <summary>
        ''' The row class defines only its constructor. Its six columns are reached by name through
        ''' the members inherited from FendarenDataRow.
        ''' </summary>
        Public Class GetRTCHoldingSummaryRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
