' Stand-in for the PoolFundCashAvailable_Listing table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        Public Class PoolFundCashAvailable_ListingDataTable
            Inherits FendarenDataTable(Of PoolFundCashAvailable_ListingRow)

            Public Sub New()
                ' Twelve name/type pairs follow the table name. Nine are Decimal, from
                ' CashAvailable through NetProceedFC, and three are String (qFundCode, FundName,
                ' TranType).
                MyBase.New("PoolFundCashAvailable_Listing", "qFundCode", GetType(String), "FundName", GetType(String), "CashAvailable", GetType(Decimal), "AlloCashPct", GetType(Decimal), "ExchangeRate", GetType(Decimal), "AlloQty", GetType(Decimal), "AlloPrice", GetType(Decimal), "GrossProceed", GetType(Decimal), "Expenses", GetType(Decimal), "NetProceed", GetType(Decimal), "NetProceedFC", GetType(Decimal), "TranType", GetType(String))
            End Sub

            Public Function NewPoolFundCashAvailable_ListingRow() As PoolFundCashAvailable_ListingRow
                Return CType(NewRow(), PoolFundCashAvailable_ListingRow)
            End Function
        End Class

        ''' <summary>
        ''' The row has only a constructor, so its twelve columns are accessed by name through the
        ''' base row class.
        ''' </summary>
        Public Class PoolFundCashAvailable_ListingRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
