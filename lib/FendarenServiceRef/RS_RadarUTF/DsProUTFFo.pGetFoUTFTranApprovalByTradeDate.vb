' Stand-in for the pGetFoUTFTranApprovalByTradeDate table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        Public Class pGetFoUTFTranApprovalByTradeDateDataTable
            Inherits FendarenDataTable(Of pGetFoUTFTranApprovalByTradeDateRow)

            Public Sub New()
                MyBase.New("pGetFoUTFTranApprovalByTradeDate", "AccrualCurrency", GetType(String), "AgentName", GetType(String), "AppCountRequired", GetType(String), "AppRemark", GetType(String), "AppStatus", GetType(String), "Approved", GetType(String), "CashAvailable", GetType(String), "CompanyID", GetType(String), "DealID", GetType(String), "DealID2", GetType(String), "DealerKeyInBy", GetType(String), "Desc1", GetType(String), "Desc2", GetType(String), "FundName", GetType(String), "InvoiceDate", GetType(DateTime), "KeyInBy", GetType(String), "MngRebate", GetType(String), "OPE", GetType(String), "OrderPrice", GetType(Decimal), "OrderQty", GetType(Decimal), "PayCurrency", GetType(String), "PaymentDate", GetType(DateTime), "Proceed", GetType(Decimal), "SST_GST", GetType(String), "StockName", GetType(String), "TradeDate", GetType(DateTime), "Uploaded", GetType(String), "qAgentCode", GetType(String), "qCPCode", GetType(String), "qExpType", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewpGetFoUTFTranApprovalByTradeDateRow() As pGetFoUTFTranApprovalByTradeDateRow
                Return CType(NewRow(), pGetFoUTFTranApprovalByTradeDateRow)
            End Function
        End Class

        Public Class pGetFoUTFTranApprovalByTradeDateRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
