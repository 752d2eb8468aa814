' Stand-in for the pBoAAAIndexTrnGetLastUploadDate table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' Both columns have typed properties. No key is declared, so there is no find method and
        ''' lookups must go through the rows.
        ''' </summary>
        Public Class pBoAAAIndexTrnGetLastUploadDateDataTable
            Inherits FendarenDataTable(Of pBoAAAIndexTrnGetLastUploadDateRow)

            Public Sub New()
                ' qIndexBenchmark is String and ValueDate is DateTime, matching the property types
                ' on the row.
                MyBase.New("pBoAAAIndexTrnGetLastUploadDate", "qIndexBenchmark", GetType(String), "ValueDate", GetType(DateTime))
            End Sub

            Public Function NewpBoAAAIndexTrnGetLastUploadDateRow() As pBoAAAIndexTrnGetLastUploadDateRow
                Return CType(NewRow(), pBoAAAIndexTrnGetLastUploadDateRow)
            End Function
        End Class

        Public Class pBoAAAIndexTrnGetLastUploadDateRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qIndexBenchmark As String
                Get
                    Return GetValue(Of String)("qIndexBenchmark")
                End Get
                Set(ByVal value As String)
                    Me("qIndexBenchmark") = value
                End Set
            End Property

            Public Property ValueDate As Date
                Get
                    ' The type argument must stay Date to match the DateTime column given in the
                    ' constructor.
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
