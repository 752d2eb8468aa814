' Stand-in for the paaAAAProductTypeSdfLookUp table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class paaAAAProductTypeSdfLookUpDataTable
            Inherits FendarenDataTable(Of paaAAAProductTypeSdfLookUpRow)

            Public Sub New()
                ' Eight String columns in one call: event, event type, product type and stock
                ' fields, each given as a name/type pair after the table name.
                MyBase.New("paaAAAProductTypeSdfLookUp", "EventName", GetType(String), "EventTypeName", GetType(String), "ProductTypeDesc", GetType(String), "StockName", GetType(String), "qEventGroupID", GetType(String), "qEventTypeCode", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpaaAAAProductTypeSdfLookUpRow() As paaAAAProductTypeSdfLookUpRow
                ' Returns a detached row that stays outside the table until it is added.
                Return CType(NewRow(), paaAAAProductTypeSdfLookUpRow)
            End Function
        End Class

        ''' <summary>
        ''' Row class without typed properties; all eight columns go through the string-keyed
        ''' indexer.
        ''' </summary>
        Public Class paaAAAProductTypeSdfLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
