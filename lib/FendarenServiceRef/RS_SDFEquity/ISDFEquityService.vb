' Stand-in for the SDFEquityService service contract of the RS_SDFEquity service reference.
Imports System.ServiceModel

Namespace RS_SDFEquity

    <ServiceContract()>
    Partial Public Interface ISDFEquityService
        ''' <summary>
        ''' None of these operations sets IsOneWay, so each is request-reply, and even the Subs wait
        ''' for the service's reply. The operation name on the wire is the method name as spelled,
        ''' so DeletAllByBroker_Exchange cannot be renamed here without the service changing too.
        ''' </summary>
        <OperationContract()>
        Sub DeletAllByBroker_Exchange(ByVal Broker As String, ByVal Exchange As String)
        ''' <summary>
        ''' Parameter names become the element names in the request message. Renaming FundCode or
        ''' Exchange, here or in any other operation, changes what the service receives.
        ''' </summary>
        <OperationContract()>
        Sub DeletAllByFund_Exchange(ByVal FundCode As String, ByVal Exchange As String)
        <OperationContract()>
        Sub DeleteaaEqtCPExchangeFeeRatePdfAllByExchange(ByVal Exchange As String)
        ''' <summary>
        ''' The return value is a whole typed table carried in the reply message. Its column names
        ''' and types, set in the dsSDFEquity table classes, are part of that message.
        ''' </summary>
        <OperationContract()>
        Function GetaaEqtCPExchangeFeeRatePdf() As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable
        <OperationContract()>
        Function GetaaEqtCPExchangeFeeRatePdfByCPExchange(ByVal CPCode As String, ByVal ExchangeCode As String) As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable
        <OperationContract()>
        Function GetCDSBrokerByCDSCPFund(ByVal CDSAcc As String, ByVal CounterPartyCode As String, ByVal FundCode As String) As dsSDFEquity.aaAAACDSBrokerSdfDataTable
        <OperationContract()>
        Function GetEQTBrokerByCPFundExchange(ByVal Broker As String, ByVal qFundCode As String, ByVal Exchange As String) As dsSDFEquity.FoEqtBrokerPdfDataTable
        <OperationContract()>
        Function GetEQTBrokerByFCode(ByVal SourceFundCode As String) As dsSDFEquity.FoEqtBrokerPdfDataTable
        <OperationContract()>
        Function GetEqtSecurityByStockCode(ByVal StockCode As String) As dsSDFEquity.aaEqtSecurityPdfDataTable
        <OperationContract()>
        Function GetEqtSecurityListByExchange(ByVal Exchange As String) As dsSDFEquity.v_aaEqtSecPdfDataTable
        ''' <summary>
        ''' The operations take only String arguments and pass them straight through. Any lookup or
        ''' matching on Exchange and Stock happens on the service side.
        ''' </summary>
        <OperationContract()>
        Function GetEqtSecurityListByExchangeByLookup(ByVal Exchange As String, ByVal Stock As String) As dsSDFEquity.v_aaEqtSecPdfDataTable
        <OperationContract()>
        Function GetFavBrokerByUserID(ByVal U_ID As String) As dsSDFEquity._FoEqtFavBrokerPdfDataTable
        ''' <summary>
        ''' Each Update operation sends an entire typed table in the request. The parameter name,
        ''' such as DT2, is part of the message like every other parameter here.
        ''' </summary>
        <OperationContract()>
        Sub UpdateaaEqtCPExchangeFeeRatePdf(ByVal DT2 As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable)
        <OperationContract()>
        Sub UpdateCDSBroker(ByVal DTCDSBroker As dsSDFEquity.aaAAACDSBrokerSdfDataTable)
        <OperationContract()>
        Sub UpdateFavBroker(ByVal DTFavBroker As dsSDFEquity._FoEqtFavBrokerPdfDataTable)
        <OperationContract()>
        Sub UpdateFoEqtBrokerPdf(ByVal NewEQTBroker As dsSDFEquity.FoEqtBrokerPdfDataTable)
    End Interface

End Namespace
