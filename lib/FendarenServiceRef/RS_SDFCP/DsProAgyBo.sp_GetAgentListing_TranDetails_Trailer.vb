' Stand-in for the sp_GetAgentListing_TranDetails_Trailer table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' One String column, Description, and its row class adds no properties.
        ''' </summary>
        Public Class sp_GetAgentListing_TranDetails_TrailerDataTable
            Inherits FendarenDataTable(Of sp_GetAgentListing_TranDetails_TrailerRow)

            Public Sub New()
                ' The schema matches sp_GetAgentListing_TranDetails column for column. Only the
                ' table name passed first differs, and that name is what tells the two tables
                ' apart within a DataSet.
                MyBase.New("sp_GetAgentListing_TranDetails_Trailer", "Description", GetType(String))
            End Sub

            ''' <summary>
            ''' The row starts detached and joins the table on Rows.Add.
            ''' </summary>
            Public Function Newsp_GetAgentListing_TranDetails_TrailerRow() As sp_GetAgentListing_TranDetails_TrailerRow
                Return CType(NewRow(), sp_GetAgentListing_TranDetails_TrailerRow)
            End Function
        End Class

        Public Class sp_GetAgentListing_TranDetails_TrailerRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
