' Stand-in for the sp_GenCashProjection table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with 11 columns. Its row class exposes none of them as properties.
        ''' </summary>
        Public Class sp_GenCashProjectionDataTable
            Inherits FendarenDataTable(Of sp_GenCashProjectionRow)

            Public Sub New()
                ' AmountFC and AmountSC are both Decimal, SetDate is DateTime and all the other
                ' columns are String. Arithmetic on amounts needs no conversion, while every code
                ' column is compared as text.
                MyBase.New("sp_GenCashProjection", "AmountFC", GetType(Decimal), "AmountSC", GetType(Decimal), "FundName", GetType(String), "SetDate", GetType(DateTime), "StockCurrency", GetType(String), "Type", GetType(String), "qCPCode", GetType(String), "qCshID", GetType(String), "qFundCode", GetType(String), "qTranID", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function Newsp_GenCashProjectionRow() As sp_GenCashProjectionRow
                Return CType(NewRow(), sp_GenCashProjectionRow)
            End Function
        End Class

        ''' <summary>
        ''' Columns such as AmountFC are reached by name through the indexer, since this class
        ''' declares no properties.
        ''' </summary>
        Public Class sp_GenCashProjectionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
