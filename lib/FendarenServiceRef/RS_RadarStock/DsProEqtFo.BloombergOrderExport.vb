' Stand-in for the BloombergOrderExport table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table whose rows are BloombergOrderExportRow.
        ''' </summary>
        Public Class BloombergOrderExportDataTable
            Inherits FendarenDataTable(Of BloombergOrderExportRow)

            Public Sub New()
                ' Four columns: two string codes, plus OrderQty and OrderPrice as Decimal. Decimal
                ' keeps base-10 values exact.
                MyBase.New("BloombergOrderExport", "qFundCode", GetType(String), "qStockCode", GetType(String), "OrderQty", GetType(Decimal), "OrderPrice", GetType(Decimal))
            End Sub

            Public Function NewBloombergOrderExportRow() As BloombergOrderExportRow
                Return CType(NewRow(), BloombergOrderExportRow)
            End Function
        End Class

        ''' <summary>
        ''' No typed properties; read and write the four columns by name through the default
        ''' indexer.
        ''' </summary>
        Public Class BloombergOrderExportRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
