' Stand-in for the PoolRTCFundView table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        Public Class PoolRTCFundViewDataTable
            Inherits FendarenDataTable(Of PoolRTCFundViewRow)

            Public Sub New()
                ' Eight name/type pairs follow the table name. NavPct, UnGnL and UnitFaceValue are
                ' Decimal. CostFC, MarketValueFC, PriceCurr, StockName and qStockCode are String.
                MyBase.New("PoolRTCFundView", "CostFC", GetType(String), "MarketValueFC", GetType(String), "NavPct", GetType(Decimal), "PriceCurr", GetType(String), "StockName", GetType(String), "UnGnL", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "qStockCode", GetType(String))
            End Sub

            Public Function NewPoolRTCFundViewRow() As PoolRTCFundViewRow
                Return CType(NewRow(), PoolRTCFundViewRow)
            End Function
        End Class

        ''' <summary>
        ''' The row has no typed properties, so columns are addressed by their exact name strings.
        ''' </summary>
        Public Class PoolRTCFundViewRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
