' Stand-in for the application server's MatchingEngineService: answers from the in-memory store.
Imports FendarenServiceRef.RS_MatchingEngine

Namespace Services

    Partial Public Class MatchingEngineService
        Implements IMatchingEngineService

        Public Function GetFoCTMMapStockByExtCode(ByVal qExtStockCode As String) As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetFoCTMMapStockByExtCode
            Return Filtered(New DsProGenFo.FoCTMMapStockPdfDataTable, "qExtCode", qExtStockCode)
        End Function

        Public Sub UpdateFoCTMMapStockPdf(ByVal dt As DsProGenFo.FoCTMMapStockPdfDataTable) Implements IMatchingEngineService.UpdateFoCTMMapStockPdf
            Save(dt)
        End Sub

        Public Function GetNorrotorCashMappingCode() As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetNorrotorCashMappingCode
            Return Filtered(New DsProGenFo.FoCTMMapStockPdfDataTable, "SourceType", "NORROTOR")
        End Function

        Public Function UploadFoCTMMapFundandStock(ByVal dt As DataTable, ByVal KeyInBy As String) As Boolean Implements IMatchingEngineService.UploadFoCTMMapFundandStock
            Return UploadMap(dt, KeyInBy)
        End Function

        Public Function GetFoCTMMapFundPdfBySourceType_ExtCode(ByVal SourceType As String, ByVal qExtFundCode As String) As DsProGenFo.FoCTMMapFundPdfDataTable Implements IMatchingEngineService.GetFoCTMMapFundPdfBySourceType_ExtCode
            Return Filtered(New DsProGenFo.FoCTMMapFundPdfDataTable, "SourceType", SourceType, "qExtCode", qExtFundCode)
        End Function

        Public Sub UpdateFoCTMMapFundPdf(ByVal dt As DsProGenFo.FoCTMMapFundPdfDataTable) Implements IMatchingEngineService.UpdateFoCTMMapFundPdf
            Save(dt)
        End Sub

        Public Function GetFoCTMMapFundPdf() As DsProGenFo.FoCTMMapFundPdfDataTable Implements IMatchingEngineService.GetFoCTMMapFundPdf
            Return Rows(New DsProGenFo.FoCTMMapFundPdfDataTable)
        End Function

        Public Function GetFoCTMMapStockPdf() As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetFoCTMMapStockPdf
            Return Rows(New DsProGenFo.FoCTMMapStockPdfDataTable)
        End Function

        Public Function CTMMatchedTradeReport(ByVal Cycle As Integer, ByVal TradeDate As Date) As DsProGenFo.CTMMatchedTradeRptDataTable Implements IMatchingEngineService.CTMMatchedTradeReport
            Return FilteredFrom("FoCTMPositionTrn", New DsProGenFo.CTMMatchedTradeRptDataTable, "Cycle", Cycle, "TradeDate", TradeDate.Date, "MatchStatus", "M")
        End Function

        Public Function GetFoCTMPositionTrnByCTMID(ByVal qCTMID As String) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByCTMID
            Return Filtered(New DsProGenFo.FoCTMPositionTrnDataTable, "qCTMID", qCTMID)
        End Function

        Public Function GetFoCTMPositionTrnByBrokerBIC_TradeDate_All(ByVal BrokerBIC As String, ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByBrokerBIC_TradeDate_All
            Return Filtered(New DsProGenFo.FoCTMPositionTrnDataTable, "BrokerBIC", BrokerBIC, "TradeDate", TradeDate.Date, "Cycle", Cycle)
        End Function

        Public Sub UpdateUploadMap(ByVal dt As DsProGenFo.FoAAAUploadMapSdfDataTable) Implements IMatchingEngineService.UpdateUploadMap
            Save(dt)
        End Sub

        Public Function GetMapDataBySourceID(ByVal qSourceID As String) As DsProGenFo.FoAAAUploadMapSdfDataTable Implements IMatchingEngineService.GetMapDataBySourceID
            Return Filtered(New DsProGenFo.FoAAAUploadMapSdfDataTable, "qSourceID", qSourceID)
        End Function

        Public Function GetDataByCPCode(ByVal qCPCode As String) As DsProGenBo.BoAAAPHMExcelColDataTable Implements IMatchingEngineService.GetDataByCPCode
            Return Filtered(New DsProGenBo.BoAAAPHMExcelColDataTable, "qCPCode", qCPCode)
        End Function

        Public Sub UpdatePHMExcelCol(ByVal dt As DsProGenBo.BoAAAPHMExcelColDataTable) Implements IMatchingEngineService.UpdatePHMExcelCol
            Save(dt)
        End Sub

        Public Function GetPHMExcelCol() As DsProGenBo.BoAAAPHMExcelColDataTable Implements IMatchingEngineService.GetPHMExcelCol
            Return Rows(New DsProGenBo.BoAAAPHMExcelColDataTable)
        End Function

        ''' <summary>
        ''' Every transaction code (aaAAATransactionSdf) with its description and the custodian's
        ''' settlement leg for it ("0" when the custodian has none), and any code the custodian has a
        ''' leg for that the code table lacks.
        ''' </summary>
        Public Function GetPHMSettLegByCPCode(ByVal qCPCode As String) As dsSDFSystem.pBoAAAPHMSettLegSelectByCPCodeDataTable Implements IMatchingEngineService.GetPHMSettLegByCPCode
            Dim result As New dsSDFSystem.pBoAAAPHMSettLegSelectByCPCodeDataTable
            result.Columns.Add("TrnDesc", GetType(String))
            Dim legs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each leg As DataRow In Listing("BoAAAPHMSettleLegSdf", "qCPCode", qCPCode).Rows
                If leg.Table.Columns.Contains("SettleLeg") Then legs(Text(leg("qTrnCode"))) = If(Text(leg("SettleLeg")), "0")
            Next
            For Each code As DataRow In Listing("aaAAATransactionSdf").Rows
                If Not code.Table.Columns.Contains("qTrnCode") Then Exit For
                Dim trnCode As String = Text(code("qTrnCode"))
                result.Rows.Add(trnCode, If(legs.ContainsKey(trnCode), legs(trnCode), "0"), Text(code("TrnDesc")))
                legs.Remove(trnCode)
            Next
            For Each leg As KeyValuePair(Of String, String) In legs
                result.Rows.Add(leg.Key, leg.Value, Nothing)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The custodian's settlement legs become the rows sent.</summary>
        Public Sub UpdatePHMSettLeg(ByVal qCPCode As String, ByVal dt As dsSDFSystem.BoAAAPHMSettleLegSdfDataTable) Implements IMatchingEngineService.UpdatePHMSettLeg
            Delete("BoAAAPHMSettleLegSdf", "qCPCode", qCPCode)
            Save(dt)
        End Sub

        Public Function GetSourceIDTable() As DsProGenFo.FoAAAUploadSourceIDSdfDataTable Implements IMatchingEngineService.GetSourceIDTable
            Return Rows(New DsProGenFo.FoAAAUploadSourceIDSdfDataTable)
        End Function

        Public Function GetFundLocalCodeByExtCode(ByVal ExtCode As String) As String Implements IMatchingEngineService.GetFundLocalCodeByExtCode
            Return LocalCode("FoCTMMapFundPdf", "qExtCode", "qLocalCode", ExtCode)
        End Function

        Public Function GetStockLocalCodeByExtCode(ByVal ExtCode As String) As String Implements IMatchingEngineService.GetStockLocalCodeByExtCode
            Return LocalCode("FoCTMMapStockPdf", "qExtCode", "qLocalCode", ExtCode)
        End Function

        Public Sub DeleteAllExtRec() Implements IMatchingEngineService.DeleteAllExtRec
            Delete("BoAAAPHMTempTrn")
        End Sub

        Public Sub DeleteAll() Implements IMatchingEngineService.DeleteAll
            Delete("BoAAAPHMTrn")
        End Sub

        Public Sub UpdatePHMExtRec(ByVal dt As DsProGenBo.BoAAAPHMTempTrnDataTable) Implements IMatchingEngineService.UpdatePHMExtRec
            Save(dt)
        End Sub

        Public Function GetPortHoldingMatchByCP(ByVal ValueDate As Date, ByVal qCPCode As String, ByVal qFundCode As String) As DsProGenBo.spGetPortHoldingMatchDataTable Implements IMatchingEngineService.GetPortHoldingMatchByCP
            Return HoldingMatch(New DsProGenBo.spGetPortHoldingMatchDataTable, ValueDate, qCPCode, qFundCode)
        End Function

        Public Sub UpdatePHMTrn(ByVal dt As DsProGenBo.BoAAAPHMTrnDataTable) Implements IMatchingEngineService.UpdatePHMTrn
            Save(dt)
        End Sub

        Public Function GetFoCTMPositionTrnByBIC_Date_Cycle(ByVal BICCode As String, ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByBIC_Date_Cycle
            Return Filtered(New DsProGenFo.FoCTMPositionTrnDataTable, "BrokerBIC", BICCode, "TradeDate", TradeDate.Date, "Cycle", Cycle)
        End Function

        Public Sub UpdateFoCTMPositionTrn(ByVal dt As DsProGenFo.FoCTMPositionTrnDataTable) Implements IMatchingEngineService.UpdateFoCTMPositionTrn
            Save(dt)
        End Sub

        Public Function GetFoCTMPositionTrnByMatchedTrade_Cycle(ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByMatchedTrade_Cycle
            Return Matched(New DsProGenFo.FoCTMPositionTrnDataTable, TradeDate, Cycle)
        End Function

        Public Sub DeleteFoCTMPositionTrnByUnMatched(ByVal TradeDate As Date, ByVal Cycle As Integer) Implements IMatchingEngineService.DeleteFoCTMPositionTrnByUnMatched
            DeleteUnmatched(TradeDate, Cycle)
        End Sub

        Public Sub DeleteFoCTMPositionTrnByBrokerBIC(ByVal BrokerBIC As String, ByVal TradeDate As Date, ByVal Cycle As Integer) Implements IMatchingEngineService.DeleteFoCTMPositionTrnByBrokerBIC
            Delete("FoCTMPositionTrn", "BrokerBIC", BrokerBIC, "TradeDate", TradeDate.Date, "Cycle", Cycle)
        End Sub

        Public Function GetFoCTMPositionTrnByNotMatch(ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByNotMatch
            Return NotMatched(New DsProGenFo.FoCTMPositionTrnDataTable, Cycle)
        End Function

        Public Function GetFoCTMPositionTrnByMatchTrade(ByVal BrokerBIC As String, ByVal ClientBIC As String, ByVal qStockCode As String, ByVal qTrnCode As String, ByVal qFundCode As String, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByMatchTrade
            Return MatchTrade(New DsProGenFo.FoCTMPositionTrnDataTable, BrokerBIC, ClientBIC, qStockCode, qTrnCode, qFundCode, Cycle)
        End Function

        Public Sub UpdateRefNumber(ByVal qCTMID As String, ByVal RefCTMID As String) Implements IMatchingEngineService.UpdateRefNumber
            Upsert("FoCTMPositionTrn", 1, "qCTMID", qCTMID, "RefCTM_ID", RefCTMID)
        End Sub

        Public Function GetFoCTMMapStockByLocalCode(ByVal qStockCode As String) As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetFoCTMMapStockByLocalCode
            Return Filtered(New DsProGenFo.FoCTMMapStockPdfDataTable, "qLocalCode", qStockCode)
        End Function

        Public Sub DeleteFoCTMMapStockByExtCode(ByVal qExtStockCode As String) Implements IMatchingEngineService.DeleteFoCTMMapStockByExtCode
            Delete("FoCTMMapStockPdf", "qExtCode", qExtStockCode)
        End Sub

        Public Sub InsertFoCTMMapStock(ByVal qExtStockCode As String, ByVal qStockCode As String, ByVal SourceType As String, ByVal KeyInDate As Date, ByVal KeyInBy As String) Implements IMatchingEngineService.InsertFoCTMMapStock
            Insert("FoCTMMapStockPdf", "qExtCode", qExtStockCode, "qLocalCode", qStockCode, "SourceType", SourceType, "KeyInDate", KeyInDate, "KeyInBy", KeyInBy)
        End Sub

    End Class

End Namespace
