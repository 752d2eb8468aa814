' Stand-in for the sp_ClientViewListing table of the typed dataset DsProGenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed listing table pairing agent, fund and stock codes and names with price currency
        ''' and product type, plus Decimal totals for cost, units and value.
        ''' </summary>
        Public Class sp_ClientViewListingDataTable
            Inherits FendarenDataTable(Of sp_ClientViewListingRow)

            Public Sub New()
                MyBase.New("sp_ClientViewListing", "AgentCode", GetType(String), "AgentName", GetType(String), "FundCode", GetType(String), "FundName", GetType(String), "PriceCurr", GetType(String), "ProductType", GetType(String), "StockCode", GetType(String), "StockName", GetType(String), "TotalCost", GetType(Decimal), "TotalUnit", GetType(Decimal), "TotalValue", GetType(Decimal))
            End Sub

            Public Function Newsp_ClientViewListingRow() As sp_ClientViewListingRow
                Return CType(NewRow(), sp_ClientViewListingRow)
            End Function
        End Class

        ''' <summary>
        ''' Adds no typed properties; values such as TotalUnit are read by column name, and a row
        ''' can be created only through the table.
        ''' </summary>
        Public Class sp_ClientViewListingRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
