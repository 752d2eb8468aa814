' Stand-in for the _Limit_StockAttribute_StockName table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table declared with only its name. The constructor passes no column pairs, so this
        ''' code gives the table no columns.
        ''' </summary>
        Public Class _Limit_StockAttribute_StockNameDataTable
            Inherits FendarenDataTable(Of _Limit_StockAttribute_StockNameRow)

            Public Sub New()
                MyBase.New("_Limit_StockAttribute_StockName")
            End Sub

            Public Function New_Limit_StockAttribute_StockNameRow() As _Limit_StockAttribute_StockNameRow
                Return CType(NewRow(), _Limit_StockAttribute_StockNameRow)
            End Function
        End Class

        ''' <summary>
        ''' Row class with no typed properties; any values must be reached through the row's
        ''' indexer, by column name or by index.
        ''' </summary>
        Public Class _Limit_StockAttribute_StockNameRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
