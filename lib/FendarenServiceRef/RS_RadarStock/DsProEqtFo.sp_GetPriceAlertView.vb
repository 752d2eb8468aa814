' Stand-in for the sp_GetPriceAlertView table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table returned by GetPriceAlertView, with price and holding figures per stock.
        ''' </summary>
        Public Class sp_GetPriceAlertViewDataTable
            Inherits FendarenDataTable(Of sp_GetPriceAlertViewRow)

            Public Sub New()
                ' Ten name/Type pairs: CurrentHolding, CutLostPrice, LastPrice, LivePrice,
                ' TargetBuyPrice and TargetSellPrice are Decimal, while StockCurrency, StockName,
                ' Symbol and qStockCode are String.
                MyBase.New("sp_GetPriceAlertView", "CurrentHolding", GetType(Decimal), "CutLostPrice", GetType(Decimal), "LastPrice", GetType(Decimal), "LivePrice", GetType(Decimal), "StockCurrency", GetType(String), "StockName", GetType(String), "Symbol", GetType(String), "TargetBuyPrice", GetType(Decimal), "TargetSellPrice", GetType(Decimal), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Detached until added to Rows; the cast throws if NewRow yields another row type.
            ''' </summary>
            Public Function Newsp_GetPriceAlertViewRow() As sp_GetPriceAlertViewRow
                Return CType(NewRow(), sp_GetPriceAlertViewRow)
            End Function
        End Class

        Public Class sp_GetPriceAlertViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the table's row factory can supply the DataRowBuilder this needs.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
