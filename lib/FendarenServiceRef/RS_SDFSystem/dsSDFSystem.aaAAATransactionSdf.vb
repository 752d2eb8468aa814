' Stand-in for the aaAAATransactionSdf table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class aaAAATransactionSdfDataTable
            Inherits FendarenDataTable(Of aaAAATransactionSdfRow)

            Public Sub New()
                ' Two String columns, TrnDesc and qTrnCode, the same layout as
                ' paaAAATransactionSdfCorpLookUp but a separate type, so the two tables are not
                ' interchangeable.
                MyBase.New("aaAAATransactionSdf", "TrnDesc", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewaaAAATransactionSdfRow() As aaAAATransactionSdfRow
                Return CType(NewRow(), aaAAATransactionSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' No typed properties; columns are read by name through the indexer.
        ''' </summary>
        Public Class aaAAATransactionSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
