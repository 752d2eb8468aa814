' Stand-in for the pPriceChangeCheck table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pPriceChangeCheckDataTable
            Inherits FendarenDataTable(Of pPriceChangeCheckRow)

            Public Sub New()
                ' Nine columns are Decimal and four are String: Alert, Description, qAssetClass
                ' and qStockCode. The _1 and _2 suffixes are part of the names, so PriceFC_1 and
                ' PriceFC_2 are separate columns and must be read by their full names.
                MyBase.New("pPriceChangeCheck", "ABFChange", GetType(Decimal), "Alert", GetType(String), "Description", GetType(String), "MV_1", GetType(Decimal), "PriceChangeFC", GetType(Decimal), "PriceChangeSC", GetType(Decimal), "PriceFC_1", GetType(Decimal), "PriceFC_2", GetType(Decimal), "PriceSC_1", GetType(Decimal), "PriceSC_2", GetType(Decimal), "ValGain_2", GetType(Decimal), "qAssetClass", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpPriceChangeCheckRow() As pPriceChangeCheckRow
                Return CType(NewRow(), pPriceChangeCheckRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so every column, including the Decimal ones, is read
        ''' by name and converted by the caller.
        ''' </summary>
        Public Class pPriceChangeCheckRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
