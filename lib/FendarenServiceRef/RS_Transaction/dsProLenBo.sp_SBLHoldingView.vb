' Stand-in for the sp_SBLHoldingView table of the typed dataset dsProLenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class dsProLenBo

        ''' <summary>
        ''' Thirteen columns. AvailableForLend, LendingOut, Limit_MAX and RulesAllowed are typed
        ''' String, not numeric or Boolean, so reading them yields text.
        ''' </summary>
        Public Class sp_SBLHoldingViewDataTable
            Inherits FendarenDataTable(Of sp_SBLHoldingViewRow)

            Public Sub New()
                MyBase.New("sp_SBLHoldingView", "AvailableForLend", GetType(String), "AverageCost", GetType(Decimal), "CostFC", GetType(Decimal), "LendingOut", GetType(String), "Limit_MAX", GetType(String), "MarketValueFC", GetType(Decimal), "PriceCurr", GetType(Decimal), "RulesAllowed", GetType(String), "StockName", GetType(String), "UnitFaceValue", GetType(Decimal), "UnrealisedGainsStock", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function Newsp_SBLHoldingViewRow() As sp_SBLHoldingViewRow
                Return CType(NewRow(), sp_SBLHoldingViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so values are read through inherited members such as the
        ''' DataRow indexer by column name. That indexer throws ArgumentException for a name not
        ''' among the thirteen columns.
        ''' </summary>
        Public Class sp_SBLHoldingViewRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
