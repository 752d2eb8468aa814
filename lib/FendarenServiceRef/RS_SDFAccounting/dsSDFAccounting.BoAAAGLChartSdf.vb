' Stand-in for the BoAAAGLChartSdf table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Returned by GetGLChart and GetGLChartByGLMapCode. It declares only the qGLCode column,
        ''' and because its row type has no typed properties, that column is read by name.
        ''' </summary>
        Public Class BoAAAGLChartSdfDataTable
            Inherits FendarenDataTable(Of BoAAAGLChartSdfRow)

            Public Sub New()
                MyBase.New("BoAAAGLChartSdf", "qGLCode", GetType(String))
            End Sub

            Public Function NewBoAAAGLChartSdfRow() As BoAAAGLChartSdfRow
                Return CType(NewRow(), BoAAAGLChartSdfRow)
            End Function
        End Class

        Public Class BoAAAGLChartSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
