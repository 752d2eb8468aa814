' Stand-in for the BoAAAIndexSdf table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        Public Class BoAAAIndexSdfDataTable
            Inherits FendarenDataTable(Of BoAAAIndexSdfRow)

            Public Sub New()
                ' Hands the table name and its one column, qIndexBenchmark typed String, to the
                ' FendarenDataTable base.
                MyBase.New("BoAAAIndexSdf", "qIndexBenchmark", GetType(String))
            End Sub

            Public Function NewBoAAAIndexSdfRow() As BoAAAIndexSdfRow
                ' The returned row is detached until added to Rows; CType throws
                ' InvalidCastException if NewRow yields a different row type.
                Return CType(NewRow(), BoAAAIndexSdfRow)
            End Function
        End Class

        Public Class BoAAAIndexSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qIndexBenchmark As String
                Get
                    Return GetValue(Of String)("qIndexBenchmark")
                End Get
                Set(ByVal value As String)
                    ' Writes through the column-name indexer, which throws ArgumentException if
                    ' the table has no such column.
                    Me("qIndexBenchmark") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
