' Stand-in for the aaAAARateBenchmarkSdf table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' Eight columns with a two-column key. Only qBenchmarkCode and qDate have typed
        ''' properties; Bid, Offer, Rate, t and the key-in columns go through the indexer.
        ''' </summary>
        Public Class aaAAARateBenchmarkSdfDataTable
            Inherits FendarenDataTable(Of aaAAARateBenchmarkSdfRow)

            Public Sub New()
                ' Rate is Decimal, Bid and Offer are String, and qDate and KeyInDate are DateTime.
                MyBase.New("aaAAARateBenchmarkSdf", "qBenchmarkCode", GetType(String), "qDate", GetType(DateTime), "Bid", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Offer", GetType(String), "Rate", GetType(Decimal), "t", GetType(String))
                ' The key puts qDate first although qBenchmarkCode is declared first. The find
                ' method below follows the key order, not the column order.
                SetPrimaryKey("qDate", "qBenchmarkCode")
            End Sub

            Public Function NewaaAAARateBenchmarkSdfRow() As aaAAARateBenchmarkSdfRow
                Return CType(NewRow(), aaAAARateBenchmarkSdfRow)
            End Function

            Public Function FindByqDateqBenchmarkCode(ByVal qDate As Date, ByVal qBenchmarkCode As String) As aaAAARateBenchmarkSdfRow
                ' For example, a date and the code "X" are passed as FindRow(date, "X"). Swapping
                ' them would compare the date against qBenchmarkCode.
                Return FindRow(qDate, qBenchmarkCode)
            End Function
        End Class

        Public Class aaAAARateBenchmarkSdfRow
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

            Public Property qDate As Date
                Get
                    Return GetValue(Of Date)("qDate")
                End Get
                Set(ByVal value As Date)
                    Me("qDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
