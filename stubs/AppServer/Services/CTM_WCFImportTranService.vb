' Stand-in for the application server's CTM_WCFImportTranService: answers from the in-memory store.
Imports FendarenServiceRef.CTM_WCFImportTran

Namespace Services

    Partial Public Class CTM_WCFImportTranService
        Implements ICTM_WCFImportTranService

        Public Function GetTranCountByBrokerClientTradeDateCycle(ByVal BICCode As String, ByVal sMYCTM_BIC As String, ByVal DtTradeDate As Date, ByVal SelectedIndex As String) As String Implements ICTM_WCFImportTranService.GetTranCountByBrokerClientTradeDateCycle
            Return GetTransactionByBrokerClientTradeDateCycle(BICCode, sMYCTM_BIC, DtTradeDate, SelectedIndex).Rows.Count.ToString()
        End Function

        Public Function GetTransactionByBrokerClientTradeDateCycle(ByVal BICCode As String, ByVal sMYCTM_BIC As String, ByVal DtTradeDate As Date, ByVal SelectedIndex As String) As CTM.CTMPositionTrnDataTable Implements ICTM_WCFImportTranService.GetTransactionByBrokerClientTradeDateCycle
            ' The broker's allocations of that trade day and cycle (an empty client BIC takes any client).
            Return Rows(New CTM.CTMPositionTrnDataTable, "BrokerBIC", BICCode, "ClientBIC", KeyOrAll(sMYCTM_BIC), "TradeDate", DtTradeDate.Date, "Cycle", SelectedIndex)
        End Function

    End Class

End Namespace
