' Stand-in for the aaBndRatingAgencySdf table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Single-column table of Agency strings, with no key and no Find or add helper.
        ''' </summary>
        Public Class aaBndRatingAgencySdfDataTable
            Inherits FendarenDataTable(Of aaBndRatingAgencySdfRow)

            Public Sub New()
                MyBase.New("aaBndRatingAgencySdf", "Agency", GetType(String))
            End Sub

            Public Function NewaaBndRatingAgencySdfRow() As aaBndRatingAgencySdfRow
                Return CType(NewRow(), aaBndRatingAgencySdfRow)
            End Function
        End Class

        Public Class aaBndRatingAgencySdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' The row has no typed property, so Agency is reached through the indexer, as
                ' row("Agency").
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
