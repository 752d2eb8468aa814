' Stand-in for the paaAAACounterPartySdfLookUp table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        ''' <summary>
        ''' Two-column typed table of counterparty names and codes, with no primary key.
        ''' </summary>
        Public Class paaAAACounterPartySdfLookUpDataTable
            Inherits FendarenDataTable(Of paaAAACounterPartySdfLookUpRow)

            Public Sub New()
                ' Column order here is CPName then qCPCode; the row type has no properties, so
                ' callers read them by name.
                MyBase.New("paaAAACounterPartySdfLookUp", "CPName", GetType(String), "qCPCode", GetType(String))
            End Sub

            Public Function NewpaaAAACounterPartySdfLookUpRow() As paaAAACounterPartySdfLookUpRow
                Return CType(NewRow(), paaAAACounterPartySdfLookUpRow)
            End Function
        End Class

        ''' <summary>
        ''' Row type with no typed properties. Values are read and written by column name through
        ''' the indexer.
        ''' </summary>
        Public Class paaAAACounterPartySdfLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
