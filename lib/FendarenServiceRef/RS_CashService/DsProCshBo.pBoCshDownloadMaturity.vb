' Stand-in for the pBoCshDownloadMaturity table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class pBoCshDownloadMaturityDataTable
            Inherits FendarenDataTable(Of pBoCshDownloadMaturityRow)

            Public Sub New()
                ' Two columns follow the table name. qIssuerGrpCode has a typed property below;
                ' Selection does not and is reached by name through the indexer.
                MyBase.New("pBoCshDownloadMaturity", "qIssuerGrpCode", GetType(String), "Selection", GetType(String))
            End Sub

            Public Function NewpBoCshDownloadMaturityRow() As pBoCshDownloadMaturityRow
                Return CType(NewRow(), pBoCshDownloadMaturityRow)
            End Function
        End Class

        Public Class pBoCshDownloadMaturityRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads and writes the String column by the exact name declared in the constructor.
            ''' Renaming only one side breaks the lookup.
            ''' </summary>
            Public Property qIssuerGrpCode As String
                Get
                    Return GetValue(Of String)("qIssuerGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qIssuerGrpCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
