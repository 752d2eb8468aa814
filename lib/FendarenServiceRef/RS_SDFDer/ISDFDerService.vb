' Stand-in for the SDFDerService service contract of the RS_SDFDer service reference.
Imports System.ServiceModel

Namespace RS_SDFDer

    <ServiceContract()>
    Partial Public Interface ISDFDerService
        ''' <summary>
        ''' Every member carries OperationContract, so each one is a WCF operation. The Subs are not
        ''' marked IsOneWay, so callers still wait for the reply and see service faults as
        ''' exceptions.
        ''' </summary>
        <OperationContract()>
        Sub AddDerSecurity(ByVal DTDev As dsSDFDer.aaDerSecurityPdfDataTable)
        ''' <summary>
        ''' Source is a Short (Int16), so a value of 40000 doesn't fit. Under Option Strict, an
        ''' Integer argument needs CShort, which throws OverflowException for such a value.
        ''' </summary>
        <OperationContract()>
        Function GetDataByValDateAndCurrencyPairAndSource(ByVal ValueDate As Date, ByVal CurrencyPair As String, ByVal Source As Short) As dsSDFDer.aaAAAFwdCurveHstDataTable
        <OperationContract()>
        Function GetDerCpnEvtMngtByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerCouponEventMngtSdfDataTable
        ''' <summary>
        ''' Two keys of different types are sent together: a String StockCode and an Integer
        ''' qUnderlyingCode.
        ''' </summary>
        <OperationContract()>
        Function GetDerEvtMngtByStockCodeNUnderlying(ByVal StockCode As String, ByVal qUnderlyingCode As Integer) As dsSDFDer.aaDerEventMngtSdfDataTable
        <OperationContract()>
        Function GetDerSecurityByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerSecurityPdfDataTable
        <OperationContract()>
        Function GetDerSecurityByStockCodeView(ByVal StockCode As String) As dsSDFDer.pvaaDerSecurityPDFSelectDataTable
        <OperationContract()>
        Function GetDerUnderlyingByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerUnderlyingSdfDataTable
        <OperationContract()>
        Function GetHedgeCurrByFundCode(ByVal FundCode As String) As dsSDFDer.aaDerCurHedgeRatioSdfDataTable
        <OperationContract()>
        Sub UpdateaaAAAFwdCurveHst(ByVal DTFwdCurveHst As dsSDFDer.aaAAAFwdCurveHstDataTable)
        <OperationContract()>
        Sub UpdateaaDerCurHedgeRatioSdf(ByVal DTHedgeRatio As dsSDFDer.aaDerCurHedgeRatioSdfDataTable)
        ''' <summary>
        ''' Besides the table, this update and UpdateDerEventMngtSdf also send a StockCode argument,
        ''' unlike the other update operations.
        ''' </summary>
        <OperationContract()>
        Sub UpdateDerCpnEventMngtSdf(ByVal StockCode As String, ByVal DTCpn As dsSDFDer.aaDerCouponEventMngtSdfDataTable)
        <OperationContract()>
        Sub UpdateDerEventMngtSdf(ByVal StockCode As String, ByVal DTEvt As dsSDFDer.aaDerEventMngtSdfDataTable)
        ''' <summary>
        ''' This operation takes only the table, like AddDerSecurity and the update operations for
        ''' curve history and hedge ratio.
        ''' </summary>
        <OperationContract()>
        Sub UpdateDerUnderlyingSdf(ByVal DTUL As dsSDFDer.aaDerUnderlyingSdfDataTable)
    End Interface

End Namespace
