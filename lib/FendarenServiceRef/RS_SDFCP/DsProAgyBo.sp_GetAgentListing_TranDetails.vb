' Stand-in for the sp_GetAgentListing_TranDetails table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Table with one String column, Description, and a row class without properties.
        ''' </summary>
        Public Class sp_GetAgentListing_TranDetailsDataTable
            Inherits FendarenDataTable(Of sp_GetAgentListing_TranDetailsRow)

            Public Sub New()
                ' This is the same single-column schema as sp_GetAgentListing_TranDetails_Trailer
                ' and pvAgencyClosingDateHstSortDesc, under a different table name.
                MyBase.New("sp_GetAgentListing_TranDetails", "Description", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row. Write Description through the indexer, then add the row to
            ''' Rows.
            ''' </summary>
            Public Function Newsp_GetAgentListing_TranDetailsRow() As sp_GetAgentListing_TranDetailsRow
                Return CType(NewRow(), sp_GetAgentListing_TranDetailsRow)
            End Function
        End Class

        Public Class sp_GetAgentListing_TranDetailsRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
