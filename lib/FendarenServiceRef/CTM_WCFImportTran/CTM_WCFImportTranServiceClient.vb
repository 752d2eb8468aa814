' Stand-in for the CTM_WCFImportTranService client of the CTM_WCFImportTran service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace CTM_WCFImportTran

    Partial Public Class CTM_WCFImportTranServiceClient
        Inherits ClientBase(Of ICTM_WCFImportTranService)
        Implements ICTM_WCFImportTranService

        ''' <summary>
        ''' Set up with a binding and address in the same way as the CTM_WCF client. The shared
        ''' field FendarenServices.CTM_WCFImportTranService holds one of these.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Returns the count as a String, not a number, so convert it before comparing. It takes
        ''' the same four arguments as the call that fetches the rows.
        ''' </summary>
        Public Function GetTranCountByBrokerClientTradeDateCycle(ByVal BICCode As String, ByVal sMYCTM_BIC As String, ByVal DtTradeDate As Date, ByVal SelectedIndex As String) As String Implements ICTM_WCFImportTranService.GetTranCountByBrokerClientTradeDateCycle
            Return Channel.GetTranCountByBrokerClientTradeDateCycle(BICCode, sMYCTM_BIC, DtTradeDate, SelectedIndex)
        End Function

        ''' <summary>
        ''' The table is filled by FendarenDataTable.ReadXmlSerializable, which adds any extra
        ''' columns the service sends and leaves the table empty if it arrives without columns.
        ''' </summary>
        Public Function GetTransactionByBrokerClientTradeDateCycle(ByVal BICCode As String, ByVal sMYCTM_BIC As String, ByVal DtTradeDate As Date, ByVal SelectedIndex As String) As CTM.CTMPositionTrnDataTable Implements ICTM_WCFImportTranService.GetTransactionByBrokerClientTradeDateCycle
            Return Channel.GetTransactionByBrokerClientTradeDateCycle(BICCode, sMYCTM_BIC, DtTradeDate, SelectedIndex)
        End Function

    End Class

End Namespace
