' Stand-in for the spGetCRExportDistinctValue table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class spGetCRExportDistinctValueDataTable
            Inherits FendarenDataTable(Of spGetCRExportDistinctValueRow)

            Public Sub New()
                ' One String column, Description, with no typed property on the row, so it is read
                ' by name.
                MyBase.New("spGetCRExportDistinctValue", "Description", GetType(String))
            End Sub

            Public Function NewspGetCRExportDistinctValueRow() As spGetCRExportDistinctValueRow
                ' Returns a detached row; the cast fails if NewRow yields another type.
                Return CType(NewRow(), spGetCRExportDistinctValueRow)
            End Function
        End Class

        Public Class spGetCRExportDistinctValueRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
