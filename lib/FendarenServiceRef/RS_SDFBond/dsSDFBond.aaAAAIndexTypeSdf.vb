' Stand-in for the aaAAAIndexTypeSdf table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Typed table of one text column whose rows have no typed properties, so callers use
        ''' row("Description").
        ''' </summary>
        Public Class aaAAAIndexTypeSdfDataTable
            Inherits FendarenDataTable(Of aaAAAIndexTypeSdfRow)

            Public Sub New()
                ' Registers Description as String after the table name; further columns would
                ' follow as name/type pairs.
                MyBase.New("aaAAAIndexTypeSdf", "Description", GetType(String))
            End Sub

            Public Function NewaaAAAIndexTypeSdfRow() As aaAAAIndexTypeSdfRow
                ' CType throws InvalidCastException if NewRow returns a different row class.
                Return CType(NewRow(), aaAAAIndexTypeSdfRow)
            End Function
        End Class

        Public Class aaAAAIndexTypeSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: rows are created through the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
