' Stand-in for the SELDALIX_MstClient_GetSI table of the typed dataset DsProGenFo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenFo

        Public Class SELDALIX_MstClient_GetSIDataTable
            Inherits FendarenDataTable(Of SELDALIX_MstClient_GetSIRow)

            Public Sub New()
                ' Two String columns. Principal and SIFlag are plain text, so any test of the flag
                ' is a string comparison.
                MyBase.New("SELDALIX_MstClient_GetSI", "Principal", GetType(String), "SIFlag", GetType(String))
            End Sub

            Public Function NewSELDALIX_MstClient_GetSIRow() As SELDALIX_MstClient_GetSIRow
                Return CType(NewRow(), SELDALIX_MstClient_GetSIRow)
            End Function
        End Class

        Public Class SELDALIX_MstClient_GetSIRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' There are no typed properties, so both columns go through the row's string indexer,
            ''' and a misspelt key throws ArgumentException.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
