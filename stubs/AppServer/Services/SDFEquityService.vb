' Stand-in for the application server's SDFEquityService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFEquity

Namespace Services

    Partial Public Class SDFEquityService
        Implements ISDFEquityService

        Public Sub DeletAllByBroker_Exchange(ByVal Broker As String, ByVal Exchange As String) Implements ISDFEquityService.DeletAllByBroker_Exchange
            Delete("FoEqtBrokerPdf", "qCPCode", Broker, "qExchgCode", Exchange)
        End Sub

        Public Sub DeletAllByFund_Exchange(ByVal FundCode As String, ByVal Exchange As String) Implements ISDFEquityService.DeletAllByFund_Exchange
            Delete("FoEqtBrokerPdf", "qFundCode", FundCode, "qExchgCode", Exchange)
        End Sub

        Public Sub DeleteaaEqtCPExchangeFeeRatePdfAllByExchange(ByVal Exchange As String) Implements ISDFEquityService.DeleteaaEqtCPExchangeFeeRatePdfAllByExchange
            Delete("aaEqtCPExchangeFeeRatePdf", "qExchgCode", Exchange)
        End Sub

        Public Function GetaaEqtCPExchangeFeeRatePdf() As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable Implements ISDFEquityService.GetaaEqtCPExchangeFeeRatePdf
            Return Filtered(New dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable)
        End Function

        Public Function GetaaEqtCPExchangeFeeRatePdfByCPExchange(ByVal CPCode As String, ByVal ExchangeCode As String) As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable Implements ISDFEquityService.GetaaEqtCPExchangeFeeRatePdfByCPExchange
            Return Filtered(New dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable, "qCPCode", CPCode, "qExchgCode", ExchangeCode)
        End Function

        Public Function GetCDSBrokerByCDSCPFund(ByVal CDSAcc As String, ByVal CounterPartyCode As String, ByVal FundCode As String) As dsSDFEquity.aaAAACDSBrokerSdfDataTable Implements ISDFEquityService.GetCDSBrokerByCDSCPFund
            Return Filtered(New dsSDFEquity.aaAAACDSBrokerSdfDataTable, "qCDSAcc", CDSAcc, "qCPCode", CounterPartyCode, "qFundCode", FundCode)
        End Function

        Public Function GetEQTBrokerByCPFundExchange(ByVal Broker As String, ByVal qFundCode As String, ByVal Exchange As String) As dsSDFEquity.FoEqtBrokerPdfDataTable Implements ISDFEquityService.GetEQTBrokerByCPFundExchange
            Return Filtered(New dsSDFEquity.FoEqtBrokerPdfDataTable, "qCPCode", Broker, "qFundCode", qFundCode, "qExchgCode", Exchange)
        End Function

        Public Function GetEQTBrokerByFCode(ByVal SourceFundCode As String) As dsSDFEquity.FoEqtBrokerPdfDataTable Implements ISDFEquityService.GetEQTBrokerByFCode
            Return Filtered(New dsSDFEquity.FoEqtBrokerPdfDataTable, "qFundCode", If(SourceFundCode, ""))
        End Function

        Public Function GetEqtSecurityByStockCode(ByVal StockCode As String) As dsSDFEquity.aaEqtSecurityPdfDataTable Implements ISDFEquityService.GetEqtSecurityByStockCode
            Return Filtered(New dsSDFEquity.aaEqtSecurityPdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetEqtSecurityListByExchange(ByVal Exchange As String) As dsSDFEquity.v_aaEqtSecPdfDataTable Implements ISDFEquityService.GetEqtSecurityListByExchange
            Return FilteredFrom("aaEqtSecurityPdf", New dsSDFEquity.v_aaEqtSecPdfDataTable, "qExchgCode", Exchange)
        End Function

        Public Function GetEqtSecurityListByExchangeByLookup(ByVal Exchange As String, ByVal Stock As String) As dsSDFEquity.v_aaEqtSecPdfDataTable Implements ISDFEquityService.GetEqtSecurityListByExchangeByLookup
            Return FilteredFrom("aaEqtSecurityPdf", New dsSDFEquity.v_aaEqtSecPdfDataTable, "qExchgCode", Exchange)
        End Function

        Public Function GetFavBrokerByUserID(ByVal U_ID As String) As dsSDFEquity._FoEqtFavBrokerPdfDataTable Implements ISDFEquityService.GetFavBrokerByUserID
            Return Filtered(New dsSDFEquity._FoEqtFavBrokerPdfDataTable, "U_ID", U_ID)
        End Function

        Public Sub UpdateaaEqtCPExchangeFeeRatePdf(ByVal DT2 As dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable) Implements ISDFEquityService.UpdateaaEqtCPExchangeFeeRatePdf
            Save(DT2)
        End Sub

        Public Sub UpdateCDSBroker(ByVal DTCDSBroker As dsSDFEquity.aaAAACDSBrokerSdfDataTable) Implements ISDFEquityService.UpdateCDSBroker
            Save(DTCDSBroker)
        End Sub

        Public Sub UpdateFavBroker(ByVal DTFavBroker As dsSDFEquity._FoEqtFavBrokerPdfDataTable) Implements ISDFEquityService.UpdateFavBroker
            Save(DTFavBroker)
        End Sub

        Public Sub UpdateFoEqtBrokerPdf(ByVal NewEQTBroker As dsSDFEquity.FoEqtBrokerPdfDataTable) Implements ISDFEquityService.UpdateFoEqtBrokerPdf
            Save(NewEQTBroker)
        End Sub

    End Class

End Namespace
