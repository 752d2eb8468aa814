' Stand-in for the pBoAAAGLChartSdfSelectForMJ table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table of two text columns whose rows have no typed properties, so callers read
        ''' row("qGLCode") and row("Description").
        ''' </summary>
        Public Class pBoAAAGLChartSdfSelectForMJDataTable
            Inherits FendarenDataTable(Of pBoAAAGLChartSdfSelectForMJRow)

            Public Sub New()
                ' Both columns are String, given as name/type pairs after the table name.
                MyBase.New("pBoAAAGLChartSdfSelectForMJ", "qGLCode", GetType(String), "Description", GetType(String))
            End Sub

            Public Function NewpBoAAAGLChartSdfSelectForMJRow() As pBoAAAGLChartSdfSelectForMJRow
                ' CType throws InvalidCastException if NewRow returns a different row class.
                Return CType(NewRow(), pBoAAAGLChartSdfSelectForMJRow)
            End Function
        End Class

        Public Class pBoAAAGLChartSdfSelectForMJRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: rows come only from the table's factory method.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
