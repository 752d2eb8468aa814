' Stand-in for the sp_GenCashPoolFundComponent table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with eight columns. The row class has no properties.
        ''' </summary>
        Public Class sp_GenCashPoolFundComponentDataTable
            Inherits FendarenDataTable(Of sp_GenCashPoolFundComponentRow)

            Public Sub New()
                ' Inflow and Outflow are declared String, while GLBankBalance and MarketValueSC
                ' are Decimal. Combining flows with balances therefore means parsing the strings
                ' first.
                MyBase.New("sp_GenCashPoolFundComponent", "FundName", GetType(String), "GLBankBalance", GetType(Decimal), "Inflow", GetType(String), "MarketValueSC", GetType(Decimal), "Outflow", GetType(String), "qCPCode", GetType(String), "qCurrency", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function Newsp_GenCashPoolFundComponentRow() As sp_GenCashPoolFundComponentRow
                Return CType(NewRow(), sp_GenCashPoolFundComponentRow)
            End Function
        End Class

        ''' <summary>
        ''' With no properties, every column of this row is read and written by name through the
        ''' indexer.
        ''' </summary>
        Public Class sp_GenCashPoolFundComponentRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
