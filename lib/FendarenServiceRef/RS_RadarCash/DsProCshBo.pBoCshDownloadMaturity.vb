' Stand-in for the pBoCshDownloadMaturity table of the typed dataset DsProCshBo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshBo

        Public Class pBoCshDownloadMaturityDataTable
            Inherits FendarenDataTable(Of pBoCshDownloadMaturityRow)

            Public Sub New()
                ' A single string column, Description. The argument list is the table name plus
                ' one name/type pair.
                MyBase.New("pBoCshDownloadMaturity", "Description", GetType(String))
            End Sub

            Public Function NewpBoCshDownloadMaturityRow() As pBoCshDownloadMaturityRow
                Return CType(NewRow(), pBoCshDownloadMaturityRow)
            End Function
        End Class

        ''' <summary>
        ''' The row declares no typed property, so Description is read and written through the
        ''' DataRow indexer, e.g. row("Description").
        ''' </summary>
        Public Class pBoCshDownloadMaturityRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
