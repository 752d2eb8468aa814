' Stand-in for the pvAgencyClosingDateHstSortDesc table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Single-column table holding one String column, Description.
        ''' </summary>
        Public Class pvAgencyClosingDateHstSortDescDataTable
            Inherits FendarenDataTable(Of pvAgencyClosingDateHstSortDescRow)

            Public Sub New()
                MyBase.New("pvAgencyClosingDateHstSortDesc", "Description", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached new row. Its row class has no properties, so Description is set
            ''' through the name indexer before the row is added to Rows.
            ''' </summary>
            Public Function NewpvAgencyClosingDateHstSortDescRow() As pvAgencyClosingDateHstSortDescRow
                Return CType(NewRow(), pvAgencyClosingDateHstSortDescRow)
            End Function
        End Class

        Public Class pvAgencyClosingDateHstSortDescRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Because this constructor is Friend, rows of this class come only through the table's
            ''' builder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
