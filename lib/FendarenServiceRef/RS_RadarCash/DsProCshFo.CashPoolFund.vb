' Stand-in for the CashPoolFund table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        Public Class CashPoolFundDataTable
            Inherits FendarenDataTable(Of CashPoolFundRow)

            Public Sub New()
                ' Eight columns: seven strings and Price as Decimal.
                MyBase.New("CashPoolFund", "FundCurrency", GetType(String), "FundDesc", GetType(String), "FundName", GetType(String), "GroupDesc", GetType(String), "Price", GetType(Decimal), "PricingCurrency", GetType(String), "S_Name", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewCashPoolFundRow() As CashPoolFundRow
                Return CType(NewRow(), CashPoolFundRow)
            End Function
        End Class

        ''' <summary>
        ''' The row class declares no properties, so all eight columns go through the DataRow
        ''' indexer by name, e.g. row("FundName").
        ''' </summary>
        Public Class CashPoolFundRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
