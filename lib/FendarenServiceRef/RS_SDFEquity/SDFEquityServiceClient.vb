' Stand-in for the SDFEquityService client of the RS_SDFEquity service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFEquity

    Partial Public Class SDFEquityServiceClient
        Inherits ClientBase(Of ISDFEquityService)
        Implements ISDFEquityService

        ''' <summary>
        ''' Both arguments go straight to ClientBase, which builds the channel from this binding and
        ''' address. The channel opens on the first call if Open was not called beforehand. Once the
        ''' channel faults, the client cannot be reused and has to be aborted and replaced.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Every method in this class forwards its arguments unchanged to Channel, the ClientBase
        ''' proxy for ISDFEquityService, with no checks, retries or error handling of its own.
        ''' Communication failures, timeouts and service faults therefore reach the caller as
        ''' exceptions from the channel.
        ''' </summary>
        Public Sub DeletAllByBroker_Exchange(ByVal Broker As String, ByVal Exchange As String) Implements ISDFEquityService.DeletAllByBroker_Exchange
            Channel.DeletAllByBroker_Exchange(Broker, Exchange)
        End Sub

        Public Sub DeletAllByFund_Exchange(ByVal FundCode As String, ByVal Exchange As String) Implements ISDFEquityService.DeletAllByFund_Exchange
            Channel.DeletAllByFund_Exchange(FundCode, Exchange)
        End Sub

        Public Sub DeleteaaEqtCPExchangeFeeRatePdfAllByExchange(ByVal Exchange As String) Implements ISDFEquityService.DeleteaaEqtCPExchangeFeeRatePdfAllByExchange
            Channel.DeleteaaEqtCPExchangeFeeRatePdfAllByExchange(Exchange)
        End Sub

        ''' <summary>
        ''' The method returns whatever table the channel deserializes from the reply, as is, with
        ''' no extra handling.
        ''' </summary>
        Public Function GetaaEqtCPExchangeFeeRatePdf() As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable Implements ISDFEquityService.GetaaEqtCPExchangeFeeRatePdf
            Return Channel.GetaaEqtCPExchangeFeeRatePdf()
        End Function

        Public Function GetaaEqtCPExchangeFeeRatePdfByCPExchange(ByVal CPCode As String, ByVal ExchangeCode As String) As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable Implements ISDFEquityService.GetaaEqtCPExchangeFeeRatePdfByCPExchange
            Return Channel.GetaaEqtCPExchangeFeeRatePdfByCPExchange(CPCode, ExchangeCode)
        End Function

        ''' <summary>
        ''' Arguments are passed by position in the order the contract declares: CDSAcc, then
        ''' CounterPartyCode, then FundCode. Swapping two of these Strings still compiles but sends
        ''' the wrong values.
        ''' </summary>
        Public Function GetCDSBrokerByCDSCPFund(ByVal CDSAcc As String, ByVal CounterPartyCode As String, ByVal FundCode As String) As dsSDFEquity.aaAAACDSBrokerSdfDataTable Implements ISDFEquityService.GetCDSBrokerByCDSCPFund
            Return Channel.GetCDSBrokerByCDSCPFund(CDSAcc, CounterPartyCode, FundCode)
        End Function

        ''' <summary>
        ''' The same positional rule applies here: Broker, qFundCode and Exchange must keep the
        ''' contract's order.
        ''' </summary>
        Public Function GetEQTBrokerByCPFundExchange(ByVal Broker As String, ByVal qFundCode As String, ByVal Exchange As String) As dsSDFEquity.FoEqtBrokerPdfDataTable Implements ISDFEquityService.GetEQTBrokerByCPFundExchange
            Return Channel.GetEQTBrokerByCPFundExchange(Broker, qFundCode, Exchange)
        End Function

        Public Function GetEQTBrokerByFCode(ByVal SourceFundCode As String) As dsSDFEquity.FoEqtBrokerPdfDataTable Implements ISDFEquityService.GetEQTBrokerByFCode
            Return Channel.GetEQTBrokerByFCode(SourceFundCode)
        End Function

        Public Function GetEqtSecurityByStockCode(ByVal StockCode As String) As dsSDFEquity.aaEqtSecurityPdfDataTable Implements ISDFEquityService.GetEqtSecurityByStockCode
            Return Channel.GetEqtSecurityByStockCode(StockCode)
        End Function

        Public Function GetEqtSecurityListByExchange(ByVal Exchange As String) As dsSDFEquity.v_aaEqtSecPdfDataTable Implements ISDFEquityService.GetEqtSecurityListByExchange
            Return Channel.GetEqtSecurityListByExchange(Exchange)
        End Function

        Public Function GetEqtSecurityListByExchangeByLookup(ByVal Exchange As String, ByVal Stock As String) As dsSDFEquity.v_aaEqtSecPdfDataTable Implements ISDFEquityService.GetEqtSecurityListByExchangeByLookup
            Return Channel.GetEqtSecurityListByExchangeByLookup(Exchange, Stock)
        End Function

        Public Function GetFavBrokerByUserID(ByVal U_ID As String) As dsSDFEquity._FoEqtFavBrokerPdfDataTable Implements ISDFEquityService.GetFavBrokerByUserID
            Return Channel.GetFavBrokerByUserID(U_ID)
        End Function

        ''' <summary>
        ''' The table is serialized into the request when this call runs. The Sub returns only after
        ''' the service's reply arrives, because the operation is request-reply.
        ''' </summary>
        Public Sub UpdateaaEqtCPExchangeFeeRatePdf(ByVal DT2 As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable) Implements ISDFEquityService.UpdateaaEqtCPExchangeFeeRatePdf
            Channel.UpdateaaEqtCPExchangeFeeRatePdf(DT2)
        End Sub

        Public Sub UpdateCDSBroker(ByVal DTCDSBroker As dsSDFEquity.aaAAACDSBrokerSdfDataTable) Implements ISDFEquityService.UpdateCDSBroker
            Channel.UpdateCDSBroker(DTCDSBroker)
        End Sub

        Public Sub UpdateFavBroker(ByVal DTFavBroker As dsSDFEquity._FoEqtFavBrokerPdfDataTable) Implements ISDFEquityService.UpdateFavBroker
            Channel.UpdateFavBroker(DTFavBroker)
        End Sub

        Public Sub UpdateFoEqtBrokerPdf(ByVal NewEQTBroker As dsSDFEquity.FoEqtBrokerPdfDataTable) Implements ISDFEquityService.UpdateFoEqtBrokerPdf
            Channel.UpdateFoEqtBrokerPdf(NewEQTBroker)
        End Sub

    End Class

End Namespace
