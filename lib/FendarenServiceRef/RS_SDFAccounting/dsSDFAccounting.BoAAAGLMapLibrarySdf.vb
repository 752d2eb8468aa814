' Stand-in for the BoAAAGLMapLibrarySdf table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table whose rows hold a single text column; it is filled and read by column name,
        ''' because the row class below has no typed properties.
        ''' </summary>
        Public Class BoAAAGLMapLibrarySdfDataTable
            Inherits FendarenDataTable(Of BoAAAGLMapLibrarySdfRow)

            Public Sub New()
                ' Registers one String column, qGLMapLib, after the table name; any further
                ' columns would follow as name/type pairs.
                MyBase.New("BoAAAGLMapLibrarySdf", "qGLMapLib", GetType(String))
            End Sub

            Public Function NewBoAAAGLMapLibrarySdfRow() As BoAAAGLMapLibrarySdfRow
                Return CType(NewRow(), BoAAAGLMapLibrarySdfRow)
            End Function
        End Class

        Public Class BoAAAGLMapLibrarySdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and a DataRowBuilder only System.Data can make, so rows come from
            ''' NewBoAAAGLMapLibrarySdfRow rather than New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
