' Stand-in for the CTM_WCFImportTranService service contract of the CTM_WCFImportTran service reference.
Imports System.ServiceModel

Namespace CTM_WCFImportTran

    <ServiceContract()>
    Partial Public Interface ICTM_WCFImportTranService
        ''' <summary>
        ''' SelectedIndex is sent as a String, and it sits in the same position in both operations.
        ''' </summary>
        <OperationContract()>
        Function GetTranCountByBrokerClientTradeDateCycle(ByVal BICCode As String, ByVal sMYCTM_BIC As String, ByVal DtTradeDate As Date, ByVal SelectedIndex As String) As String
        ''' <summary>
        ''' Returns a typed table, so the client's CTMPositionTrnDataTable class decides how the
        ''' received XML is read.
        ''' </summary>
        <OperationContract()>
        Function GetTransactionByBrokerClientTradeDateCycle(ByVal BICCode As String, ByVal sMYCTM_BIC As String, ByVal DtTradeDate As Date, ByVal SelectedIndex As String) As CTM.CTMPositionTrnDataTable
    End Interface

End Namespace
