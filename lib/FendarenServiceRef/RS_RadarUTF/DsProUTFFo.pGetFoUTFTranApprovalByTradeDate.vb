' Stand-in for the pGetFoUTFTranApprovalByTradeDate table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Typed table for the pGetFoUTFTranApprovalByTradeDate result. The generic argument tells
        ''' the base table which row class to produce.
        ''' </summary>
        Public Class pGetFoUTFTranApprovalByTradeDateDataTable
            Inherits FendarenDataTable(Of pGetFoUTFTranApprovalByTradeDateRow)

            Public Sub New()
                ' After the table name, the arguments alternate a column name and its type, so
                ' each name needs its type right after it. No primary key is set, so qUTFTrnID is
                ' an ordinary column here.
                MyBase.New("pGetFoUTFTranApprovalByTradeDate", "qUTFTrnID", GetType(String), "qFundCode", GetType(String), "FundName", GetType(String), "qStockCode", GetType(String), "StockName", GetType(String), "qTrnCode", GetType(String), "qCPCode", GetType(String), "qAgentCode", GetType(String), "AgentName", GetType(String), "qCompanyID", GetType(String), "TradeDate", GetType(DateTime), "TranUnit", GetType(Decimal), "TranPrice", GetType(Decimal), "NetProceed", GetType(Decimal), "Uploaded", GetType(String), "DealerKeyInBy", GetType(String), "KeyInBy", GetType(String))
            End Sub

            Public Function NewpGetFoUTFTranApprovalByTradeDateRow() As pGetFoUTFTranApprovalByTradeDateRow
                ' CType throws InvalidCastException unless NewRow hands back this row class.
                Return CType(NewRow(), pGetFoUTFTranApprovalByTradeDateRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so callers read and write values by column name through
        ''' the base row.
        ''' </summary>
        Public Class pGetFoUTFTranApprovalByTradeDateRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside the assembly; code outside it gets rows from
            ''' NewpGetFoUTFTranApprovalByTradeDateRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
