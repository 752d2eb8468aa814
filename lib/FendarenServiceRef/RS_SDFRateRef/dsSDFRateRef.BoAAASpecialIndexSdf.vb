' Stand-in for the BoAAASpecialIndexSdf table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' Holds fourteen columns but gives typed properties to only the first two. The other
        ''' twelve are read and written by column name through the row's indexer.
        ''' </summary>
        Public Class BoAAASpecialIndexSdfDataTable
            Inherits FendarenDataTable(Of BoAAASpecialIndexSdfRow)

            Public Sub New()
                ' After the table name the arguments alternate between column name and type, so
                ' they must stay in pairs. InceptionDate and KeyInDate are DateTime, and every
                ' other column is String.
                MyBase.New("BoAAASpecialIndexSdf", "qIndexBenchmark", GetType(String), "qIndexType", GetType(String), "BenchmarkPlus", GetType(String), "FinancialYearEnd", GetType(String), "InceptionDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "RateA", GetType(String), "RateB", GetType(String), "RateC", GetType(String), "RoundDec", GetType(String), "SubIndexA", GetType(String), "SubIndexB", GetType(String), "SubIndexC", GetType(String))
            End Sub

            Public Function NewBoAAASpecialIndexSdfRow() As BoAAASpecialIndexSdfRow
                ' The cast to the typed row throws InvalidCastException if the base table builds
                ' rows of any other class.
                Return CType(NewRow(), BoAAASpecialIndexSdfRow)
            End Function
        End Class

        Public Class BoAAASpecialIndexSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qIndexBenchmark As String
                Get
                    ' The string used here and in the setter must match the constructor's column
                    ' name exactly. A mismatch still compiles and fails only at run time.
                    Return GetValue(Of String)("qIndexBenchmark")
                End Get
                Set(ByVal value As String)
                    Me("qIndexBenchmark") = value
                End Set
            End Property

            Public Property qIndexType As String
                Get
                    Return GetValue(Of String)("qIndexType")
                End Get
                Set(ByVal value As String)
                    Me("qIndexType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
