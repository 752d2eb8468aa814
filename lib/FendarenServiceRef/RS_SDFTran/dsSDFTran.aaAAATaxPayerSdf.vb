' Stand-in for the aaAAATaxPayerSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for aaAAATaxPayerSdf, nested in dsSDFTran and parameterised with
        ''' aaAAATaxPayerSdfRow.
        ''' </summary>
        Public Class aaAAATaxPayerSdfDataTable
            Inherits FendarenDataTable(Of aaAAATaxPayerSdfRow)

            Public Sub New()
                ' Six columns, all String: two codes, qCountryID, TIN, Reason and ReasonDetails.
                MyBase.New("aaAAATaxPayerSdf", "qClientCode", GetType(String), "qControlPersonCode", GetType(String), "qCountryID", GetType(String), "TIN", GetType(String), "Reason", GetType(String), "ReasonDetails", GetType(String))
            End Sub

            Public Function NewaaAAATaxPayerSdfRow() As aaAAATaxPayerSdfRow
                Return CType(NewRow(), aaAAATaxPayerSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so its columns are reached by column name through the base
        ''' row's members.
        ''' </summary>
        Public Class aaAAATaxPayerSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
