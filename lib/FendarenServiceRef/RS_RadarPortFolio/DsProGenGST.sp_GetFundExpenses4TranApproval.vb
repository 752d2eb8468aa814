' Stand-in for the sp_GetFundExpenses4TranApproval table of the typed dataset DsProGenGST (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenGST

        Public Class sp_GetFundExpenses4TranApprovalDataTable
            Inherits FendarenDataTable(Of sp_GetFundExpenses4TranApprovalRow)

            Public Sub New()
                ' Seventeen columns: InvoiceDate, PaymentDate and TradeDate are DateTime, and the
                ' other fourteen, including CashAvailable and SST_GST, are String.
                MyBase.New("sp_GetFundExpenses4TranApproval", "AccrualCurrency", GetType(String), "AgentName", GetType(String), "CashAvailable", GetType(String), "InvoiceDate", GetType(DateTime), "KeyInBy", GetType(String), "MngRebate", GetType(String), "OPE", GetType(String), "PayCurrency", GetType(String), "PaymentDate", GetType(DateTime), "SST_GST", GetType(String), "TradeDate", GetType(DateTime), "Uploaded", GetType(String), "qAgentCode", GetType(String), "qCPCode", GetType(String), "qExpType", GetType(String), "qFundCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function Newsp_GetFundExpenses4TranApprovalRow() As sp_GetFundExpenses4TranApprovalRow
                Return CType(NewRow(), sp_GetFundExpenses4TranApprovalRow)
            End Function
        End Class

        ''' <summary>
        ''' The row declares no column properties, so callers read and write values only through the
        ''' DataRow indexer by the names above, and a misspelt name fails at run time.
        ''' </summary>
        Public Class sp_GetFundExpenses4TranApprovalRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
