' Stand-in for the pPriceChangeCheck table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pPriceChangeCheckDataTable
            Inherits FendarenDataTable(Of pPriceChangeCheckRow)

            Public Sub New()
                MyBase.New("pPriceChangeCheck", "ABFChange", GetType(String), "Alert", GetType(String), "Description", GetType(String), "MV_1", GetType(String), "PriceChangeFC", GetType(String), "PriceChangeSC", GetType(String), "PriceFC_1", GetType(String), "PriceFC_2", GetType(String), "PriceSC_1", GetType(String), "PriceSC_2", GetType(String), "ValGain_2", GetType(String), "qAssetClass", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpPriceChangeCheckRow() As pPriceChangeCheckRow
                Return CType(NewRow(), pPriceChangeCheckRow)
            End Function
        End Class

        Public Class pPriceChangeCheckRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
