' Stand-in for the application server's SDFDerService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFDer

Namespace Services

    Partial Public Class SDFDerService
        Implements ISDFDerService

        Public Sub AddDerSecurity(ByVal DTDev As dsSDFDer.aaDerSecurityPdfDataTable) Implements ISDFDerService.AddDerSecurity
            Save(DTDev)
        End Sub

        Public Function GetDataByValDateAndCurrencyPairAndSource(ByVal ValueDate As Date, ByVal CurrencyPair As String, ByVal Source As Short) As dsSDFDer.aaAAAFwdCurveHstDataTable Implements ISDFDerService.GetDataByValDateAndCurrencyPairAndSource
            Return Filtered(New dsSDFDer.aaAAAFwdCurveHstDataTable, "ValueDate", ValueDate, "qCurrencyPair", CurrencyPair, "Source", Source)
        End Function

        Public Function GetDerCpnEvtMngtByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerCouponEventMngtSdfDataTable Implements ISDFDerService.GetDerCpnEvtMngtByStockCode
            Return Filtered(New dsSDFDer.aaDerCouponEventMngtSdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetDerEvtMngtByStockCodeNUnderlying(ByVal StockCode As String, ByVal qUnderlyingCode As Integer) As dsSDFDer.aaDerEventMngtSdfDataTable Implements ISDFDerService.GetDerEvtMngtByStockCodeNUnderlying
            Return Filtered(New dsSDFDer.aaDerEventMngtSdfDataTable, "qStockCode", StockCode, "qUnderlyingCode", qUnderlyingCode)
        End Function

        Public Function GetDerSecurityByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerSecurityPdfDataTable Implements ISDFDerService.GetDerSecurityByStockCode
            Return Filtered(New dsSDFDer.aaDerSecurityPdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetDerSecurityByStockCodeView(ByVal StockCode As String) As dsSDFDer.pvaaDerSecurityPDFSelectDataTable Implements ISDFDerService.GetDerSecurityByStockCodeView
            Return FilteredFrom("aaDerSecurityPdf", New dsSDFDer.pvaaDerSecurityPDFSelectDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetDerUnderlyingByStockCode(ByVal StockCode As String) As dsSDFDer.aaDerUnderlyingSdfDataTable Implements ISDFDerService.GetDerUnderlyingByStockCode
            Return Filtered(New dsSDFDer.aaDerUnderlyingSdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetHedgeCurrByFundCode(ByVal FundCode As String) As dsSDFDer.aaDerCurHedgeRatioSdfDataTable Implements ISDFDerService.GetHedgeCurrByFundCode
            Return Filtered(New dsSDFDer.aaDerCurHedgeRatioSdfDataTable, "qFundCode", FundCode)
        End Function

        Public Sub UpdateaaAAAFwdCurveHst(ByVal DTFwdCurveHst As dsSDFDer.aaAAAFwdCurveHstDataTable) Implements ISDFDerService.UpdateaaAAAFwdCurveHst
            Save(DTFwdCurveHst)
        End Sub

        Public Sub UpdateaaDerCurHedgeRatioSdf(ByVal DTHedgeRatio As dsSDFDer.aaDerCurHedgeRatioSdfDataTable) Implements ISDFDerService.UpdateaaDerCurHedgeRatioSdf
            Save(DTHedgeRatio)
        End Sub

        Public Sub UpdateDerCpnEventMngtSdf(ByVal StockCode As String, ByVal DTCpn As dsSDFDer.aaDerCouponEventMngtSdfDataTable) Implements ISDFDerService.UpdateDerCpnEventMngtSdf
            Save(DTCpn)
        End Sub

        Public Sub UpdateDerEventMngtSdf(ByVal StockCode As String, ByVal DTEvt As dsSDFDer.aaDerEventMngtSdfDataTable) Implements ISDFDerService.UpdateDerEventMngtSdf
            Save(DTEvt)
        End Sub

        Public Sub UpdateDerUnderlyingSdf(ByVal DTUL As dsSDFDer.aaDerUnderlyingSdfDataTable) Implements ISDFDerService.UpdateDerUnderlyingSdf
            Save(DTUL)
        End Sub

    End Class

End Namespace
