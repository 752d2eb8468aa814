' Stand-in for the sp_GetUnitTransferByDateNGroupID table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table returned by GetUnitTransferByGroupID. Its row class has no typed properties, so
        ''' all 15 columns are reached through the row's name indexer.
        ''' </summary>
        Public Class sp_GetUnitTransferByDateNGroupIDDataTable
            Inherits FendarenDataTable(Of sp_GetUnitTransferByDateNGroupIDRow)

            Public Sub New()
                ' ExcludeCost and FullTransfer are Boolean, and Units, Amount and TransferFee are
                ' Decimal. Values written through the indexer must convert to these types, or the
                ' row rejects them with ArgumentException.
                MyBase.New("sp_GetUnitTransferByDateNGroupID", "Edit", GetType(String), "ID", GetType(String), "StockCode", GetType(String), "FundFrom", GetType(String), "AgentFrom", GetType(String), "FundTo", GetType(String), "AgentTo", GetType(String), "TradeDate", GetType(DateTime), "ValueDate", GetType(DateTime), "Units", GetType(Decimal), "Amount", GetType(Decimal), "TransferFee", GetType(Decimal), "ExcludeCost", GetType(Boolean), "FullTransfer", GetType(Boolean), "Uploaded", GetType(String))
            End Sub

            ''' <summary>
            ''' Creates a detached row of this table. It has to be added to Rows before it is
            ''' counted.
            ''' </summary>
            Public Function Newsp_GetUnitTransferByDateNGroupIDRow() As sp_GetUnitTransferByDateNGroupIDRow
                Return CType(NewRow(), sp_GetUnitTransferByDateNGroupIDRow)
            End Function
        End Class

        Public Class sp_GetUnitTransferByDateNGroupIDRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
