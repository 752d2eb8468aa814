' Stand-in for the PoolFundCashAvailable_Listing_Sell table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        Public Class PoolFundCashAvailable_Listing_SellDataTable
            Inherits FendarenDataTable(Of PoolFundCashAvailable_Listing_SellRow)

            Public Sub New()
                ' The column layout matches PoolFundCashAvailable_Listing pair for pair, except
                ' that the third column is CurrentHolding instead of CashAvailable. Both are
                ' Decimal.
                MyBase.New("PoolFundCashAvailable_Listing_Sell", "qFundCode", GetType(String), "FundName", GetType(String), "CurrentHolding", GetType(Decimal), "AlloCashPct", GetType(Decimal), "ExchangeRate", GetType(Decimal), "AlloQty", GetType(Decimal), "AlloPrice", GetType(Decimal), "GrossProceed", GetType(Decimal), "Expenses", GetType(Decimal), "NetProceed", GetType(Decimal), "NetProceedFC", GetType(Decimal), "TranType", GetType(String))
            End Sub

            Public Function NewPoolFundCashAvailable_Listing_SellRow() As PoolFundCashAvailable_Listing_SellRow
                Return CType(NewRow(), PoolFundCashAvailable_Listing_SellRow)
            End Function
        End Class

        ''' <summary>
        ''' The row exposes no typed properties. Code shared with the other listing must use
        ''' CurrentHolding, not CashAvailable, as the third column's name.
        ''' </summary>
        Public Class PoolFundCashAvailable_Listing_SellRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
