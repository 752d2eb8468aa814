' Stand-in for the aaAAATaxPayerSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        Public Class aaAAATaxPayerSdfDataTable
            Inherits FendarenDataTable(Of aaAAATaxPayerSdfRow)

            Public Sub New()
                MyBase.New("aaAAATaxPayerSdf", "ClientCode", GetType(String))
            End Sub

            Public Function NewaaAAATaxPayerSdfRow() As aaAAATaxPayerSdfRow
                Return CType(NewRow(), aaAAATaxPayerSdfRow)
            End Function
        End Class

        Public Class aaAAATaxPayerSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ClientCode As String
                Get
                    Return GetValue(Of String)("ClientCode")
                End Get
                Set(ByVal value As String)
                    Me("ClientCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
