' Stand-in for the StockViewDropList table of the typed dataset dsSDFCommon (RS_UtilityService service reference).
Namespace RS_UtilityService
    Partial Public Class dsSDFCommon

        Public Class StockViewDropListDataTable
            Inherits FendarenDataTable(Of StockViewDropListRow)

            Public Sub New()
                ' The table name is followed by column names, each paired with its type:
                ' qStockCode and StockName, both String. StockViewDropdownList returns this table,
                ' so those two columns are what its result carries.
                MyBase.New("StockViewDropList", "qStockCode", GetType(String), "StockName", GetType(String))
            End Sub

            Public Function NewStockViewDropListRow() As StockViewDropListRow
                Return CType(NewRow(), StockViewDropListRow)
            End Function
        End Class

        Public Class StockViewDropListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
