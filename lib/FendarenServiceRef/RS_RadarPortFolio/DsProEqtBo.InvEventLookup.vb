' Stand-in for the InvEventLookup table of the typed dataset DsProEqtBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProEqtBo

        ''' <summary>
        ''' Table named InvEventLookup with two String columns, qEventGroupID and EventName, handed
        ''' to the base constructor as the table name followed by name/type pairs.
        ''' </summary>
        Public Class InvEventLookupDataTable
            Inherits FendarenDataTable(Of InvEventLookupRow)

            Public Sub New()
                MyBase.New("InvEventLookup", "qEventGroupID", GetType(String), "EventName", GetType(String))
            End Sub

            Public Function NewInvEventLookupRow() As InvEventLookupRow
                Return CType(NewRow(), InvEventLookupRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so both columns are read and written by name through the
        ''' inherited indexer, for example row("EventName") = value.
        ''' </summary>
        Public Class InvEventLookupRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
