' Stand-in for the paaAAAFloatIndexRateSDFSelect table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' All three columns are String and the row has no typed properties, so callers read Bid,
        ''' Offer and t by name through the indexer.
        ''' </summary>
        Public Class paaAAAFloatIndexRateSDFSelectDataTable
            Inherits FendarenDataTable(Of paaAAAFloatIndexRateSDFSelectRow)

            Public Sub New()
                MyBase.New("paaAAAFloatIndexRateSDFSelect", "Bid", GetType(String), "Offer", GetType(String), "t", GetType(String))
            End Sub

            Public Function NewpaaAAAFloatIndexRateSDFSelectRow() As paaAAAFloatIndexRateSDFSelectRow
                Return CType(NewRow(), paaAAAFloatIndexRateSDFSelectRow)
            End Function
        End Class

        ''' <summary>
        ''' Has no members beyond the constructor, so every column is accessed by name.
        ''' </summary>
        Public Class paaAAAFloatIndexRateSDFSelectRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
