' Stand-in for the aaAAACashFlowTrn table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class aaAAACashFlowTrnDataTable
            Inherits FendarenDataTable(Of aaAAACashFlowTrnRow)

            Public Sub New()
                ' Eight name/type pairs follow the table name. aaAAACashFlowTrnRow declares no
                ' properties, so these columns, such as AmountSC or the one literally named Type,
                ' are read and written only by name through the row indexer.
                MyBase.New("aaAAACashFlowTrn", "AmountSC", GetType(Decimal), "SettlementLegFlag", GetType(String), "StockCurrency", GetType(String), "Type", GetType(String), "qCshID", GetType(String), "qFundCode", GetType(String), "qTranID", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewaaAAACashFlowTrnRow() As aaAAACashFlowTrnRow
                Return CType(NewRow(), aaAAACashFlowTrnRow)
            End Function
        End Class

        Public Class aaAAACashFlowTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Because this constructor is Friend, rows come from the table's NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
