' Stand-in for the SDFDerService client of the RS_SDFDer service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFDer

    Partial Public Class SDFDerServiceClient
        Inherits ClientBase(Of ISDFDerService)
        Implements ISDFDerService

        ''' <summary>
        ''' Binding and address go to ClientBase, which opens the channel on first use. Each method
        ''' below forwards its arguments unchanged to Channel. No call catches anything, so a
        ''' communication or timeout exception from the service reaches the caller as thrown.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The table is serialized into the request. The parameter is ByVal and nothing is
        ''' returned, so no change the service makes to its rows comes back to the caller's copy.
        ''' </summary>
        Public Sub AddDerSecurity(ByVal DTDev As dsSDFDer.aaDerSecurityPdfDataTable) Implements ISDFDerService.AddDerSecurity
            Channel.AddDerSecurity(DTDev)
        End Sub

        ''' <summary>
        ''' Source is sent as a Short, but the returned table types its Source column as String, so
        ''' filtering the result by Source needs a conversion first.
        ''' </summary>
        Public Function GetDataByValDateAndCurrencyPairAndSource(ByVal ValueDate As Date, ByVal CurrencyPair As String, ByVal Source As Short) As dsSDFDer.aaAAAFwdCurveHstDataTable Implements ISDFDerService.GetDataByValDateAndCurrencyPairAndSource
            Return Channel.GetDataByValDateAndCurrencyPairAndSource(ValueDate, CurrencyPair, Source)
        End Function

        Public Function GetDerCpnEvtMngtByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerCouponEventMngtSdfDataTable Implements ISDFDerService.GetDerCpnEvtMngtByStockCode
            Return Channel.GetDerCpnEvtMngtByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' The underlying code goes out as an Integer, while the returned table keeps
        ''' qUnderlyingCode as text.
        ''' </summary>
        Public Function GetDerEvtMngtByStockCodeNUnderlying(ByVal StockCode As String, ByVal qUnderlyingCode As Integer) As dsSDFDer.aaDerEventMngtSdfDataTable Implements ISDFDerService.GetDerEvtMngtByStockCodeNUnderlying
            Return Channel.GetDerEvtMngtByStockCodeNUnderlying(StockCode, qUnderlyingCode)
        End Function

        Public Function GetDerSecurityByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerSecurityPdfDataTable Implements ISDFDerService.GetDerSecurityByStockCode
            Return Channel.GetDerSecurityByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' Takes the same StockCode argument as GetDerSecurityByStockCode but returns a different
        ''' table type.
        ''' </summary>
        Public Function GetDerSecurityByStockCodeView(ByVal StockCode As String) As dsSDFDer.pvaaDerSecurityPDFSelectDataTable Implements ISDFDerService.GetDerSecurityByStockCodeView
            Return Channel.GetDerSecurityByStockCodeView(StockCode)
        End Function

        Public Function GetDerUnderlyingByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerUnderlyingSdfDataTable Implements ISDFDerService.GetDerUnderlyingByStockCode
            Return Channel.GetDerUnderlyingByStockCode(StockCode)
        End Function

        ''' <summary>
        ''' The result is the table type whose constructor keys rows by qFundCode and HedgeCurrency,
        ''' so FindByqFundCodeHedgeCurrency can pick one currency of the fund from it.
        ''' </summary>
        Public Function GetHedgeCurrByFundCode(ByVal FundCode As String) As dsSDFDer.aaDerCurHedgeRatioSdfDataTable Implements ISDFDerService.GetHedgeCurrByFundCode
            Return Channel.GetHedgeCurrByFundCode(FundCode)
        End Function

        Public Sub UpdateaaAAAFwdCurveHst(ByVal DTFwdCurveHst As dsSDFDer.aaAAAFwdCurveHstDataTable) Implements ISDFDerService.UpdateaaAAAFwdCurveHst
            Channel.UpdateaaAAAFwdCurveHst(DTFwdCurveHst)
        End Sub

        Public Sub UpdateaaDerCurHedgeRatioSdf(ByVal DTHedgeRatio As dsSDFDer.aaDerCurHedgeRatioSdfDataTable) Implements ISDFDerService.UpdateaaDerCurHedgeRatioSdf
            Channel.UpdateaaDerCurHedgeRatioSdf(DTHedgeRatio)
        End Sub

        ''' <summary>
        ''' StockCode travels beside the table. The qStockCode values of the table's rows are not
        ''' compared with it on this side.
        ''' </summary>
        Public Sub UpdateDerCpnEventMngtSdf(ByVal StockCode As String, ByVal DTCpn As dsSDFDer.aaDerCouponEventMngtSdfDataTable) Implements ISDFDerService.UpdateDerCpnEventMngtSdf
            Channel.UpdateDerCpnEventMngtSdf(StockCode, DTCpn)
        End Sub

        Public Sub UpdateDerEventMngtSdf(ByVal StockCode As String, ByVal DTEvt As dsSDFDer.aaDerEventMngtSdfDataTable) Implements ISDFDerService.UpdateDerEventMngtSdf
            Channel.UpdateDerEventMngtSdf(StockCode, DTEvt)
        End Sub

        ''' <summary>
        ''' Sends the whole table of a type keyed by qStockCode and qUnderlyingCode.
        ''' </summary>
        Public Sub UpdateDerUnderlyingSdf(ByVal DTUL As dsSDFDer.aaDerUnderlyingSdfDataTable) Implements ISDFDerService.UpdateDerUnderlyingSdf
            Channel.UpdateDerUnderlyingSdf(DTUL)
        End Sub

    End Class

End Namespace
