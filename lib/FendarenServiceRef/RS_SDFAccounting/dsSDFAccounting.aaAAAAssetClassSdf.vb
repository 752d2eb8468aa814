' Stand-in for the aaAAAAssetClassSdf table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        Public Class aaAAAAssetClassSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAssetClassSdfRow)

            ''' <summary>
            ''' Registers one String column, qAssetClass; the row class exposes no property for it,
            ''' so callers use row("qAssetClass").
            ''' </summary>
            Public Sub New()
                MyBase.New("aaAAAAssetClassSdf", "qAssetClass", GetType(String))
            End Sub

            Public Function NewaaAAAAssetClassSdfRow() As aaAAAAssetClassSdfRow
                ' CType throws InvalidCastException if NewRow does not build an
                ' aaAAAAssetClassSdfRow.
                Return CType(NewRow(), aaAAAAssetClassSdfRow)
            End Function
        End Class

        Public Class aaAAAAssetClassSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor: rows come only from the table's factory method.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
