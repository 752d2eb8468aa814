' Stand-in for the _RptWidget table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class _RptWidgetDataTable
            Inherits FendarenDataTable(Of _RptWidgetRow)

            Public Sub New()
                ' One String column, Description; _RptWidgetRow has no property for it, so it is
                ' read through the row indexer.
                MyBase.New("_RptWidget", "Description", GetType(String))
            End Sub

            Public Function New_RptWidgetRow() As _RptWidgetRow
                ' The cast needs NewRow to produce an _RptWidgetRow, or InvalidCastException is
                ' thrown.
                Return CType(NewRow(), _RptWidgetRow)
            End Function
        End Class

        Public Class _RptWidgetRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
