' Stand-in for the aaAAAYieldCurveHst table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' UpdateaaAAAYieldCurveHst sends this table and GetSelectedYCurve returns it; each row
        ''' holds one yield for a value date, benchmark and tenor.
        ''' </summary>
        Public Class aaAAAYieldCurveHstDataTable
            Inherits FendarenDataTable(Of aaAAAYieldCurveHstRow)

            Public Sub New()
                MyBase.New("aaAAAYieldCurveHst", "qBenchmarkCode", GetType(String), "TenorYr", GetType(Double), "ValueDate", GetType(DateTime), "Yield", GetType(Double))
                ' The key order is ValueDate, qBenchmarkCode, TenorYr, which differs from the
                ' order the columns are declared in. FindByValueDateqBenchmarkCodeTenorYr passes
                ' its values in this key order, so changing one requires changing the other.
                SetPrimaryKey("ValueDate", "qBenchmarkCode", "TenorYr")
            End Sub

            Public Function NewaaAAAYieldCurveHstRow() As aaAAAYieldCurveHstRow
                Return CType(NewRow(), aaAAAYieldCurveHstRow)
            End Function

            ''' <summary>
            ''' TenorYr is Double here to match the column, while DeleteYCurve takes the tenor as a
            ''' String, so converting between the two is left to the caller.
            ''' </summary>
            Public Function FindByValueDateqBenchmarkCodeTenorYr(ByVal ValueDate As Date, ByVal qBenchmarkCode As String, ByVal TenorYr As Double) As aaAAAYieldCurveHstRow
                Return FindRow(ValueDate, qBenchmarkCode, TenorYr)
            End Function
        End Class

        Public Class aaAAAYieldCurveHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qBenchmarkCode As String
                Get
                    Return GetValue(Of String)("qBenchmarkCode")
                End Get
                Set(ByVal value As String)
                    Me("qBenchmarkCode") = value
                End Set
            End Property

            Public Property TenorYr As Double
                Get
                    Return GetValue(Of Double)("TenorYr")
                End Get
                Set(ByVal value As Double)
                    Me("TenorYr") = value
                End Set
            End Property

            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            Public Property Yield As Double
                Get
                    Return GetValue(Of Double)("Yield")
                End Get
                Set(ByVal value As Double)
                    ' Yield is the only column outside the key set in the constructor, so it is
                    ' the one value that can change without altering which key the row is stored
                    ' under.
                    Me("Yield") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
