' Stand-in for the paaAAACustodianSdfCountry_Select table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        ''' <summary>
        ''' Typed table with the same eight columns, in the same order and types, as
        ''' aaAAACustodianSdfDataTable. It declares no primary key.
        ''' </summary>
        Public Class paaAAACustodianSdfCountry_SelectDataTable
            Inherits FendarenDataTable(Of paaAAACustodianSdfCountry_SelectRow)

            Public Sub New()
                ' Column names must stay in step with aaAAACustodianSdf if rows are copied between
                ' the two tables by column name.
                MyBase.New("paaAAACustodianSdfCountry_Select", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCountryID", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "SellTranFee", GetType(String), "SettCurrency", GetType(String), "TranFee", GetType(String))
            End Sub

            Public Function NewpaaAAACustodianSdfCountry_SelectRow() As paaAAACustodianSdfCountry_SelectRow
                Return CType(NewRow(), paaAAACustodianSdfCountry_SelectRow)
            End Function
        End Class

        ''' <summary>
        ''' Row type with no typed properties. Callers use the string indexer with the column names
        ''' declared above.
        ''' </summary>
        Public Class paaAAACustodianSdfCountry_SelectRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
