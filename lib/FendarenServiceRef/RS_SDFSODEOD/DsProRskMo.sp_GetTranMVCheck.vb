' Stand-in for the sp_GetTranMVCheck table of the typed dataset DsProRskMo (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Holds the sp_GetTranMVCheck result in fifteen columns. AccDate and TradeDate are
        ''' DateTime. Marketprice, Marketvalue, SCNetProceed, TranPrice and UnitFaceValue are
        ''' Decimal. The other eight, perc included, are String.
        ''' </summary>
        Public Class sp_GetTranMVCheckDataTable
            Inherits FendarenDataTable(Of sp_GetTranMVCheckRow)

            Public Sub New()
                MyBase.New("sp_GetTranMVCheck", "AccDate", GetType(DateTime), "Marketprice", GetType(Decimal), "Marketvalue", GetType(Decimal), "Remarks", GetType(String), "SCNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "perc", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if the base table yields a row of another type.
            ''' The new row is not in Rows until it is added.
            ''' </summary>
            Public Function Newsp_GetTranMVCheckRow() As sp_GetTranMVCheckRow
                Return CType(NewRow(), sp_GetTranMVCheckRow)
            End Function
        End Class

        Public Class sp_GetTranMVCheckRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
