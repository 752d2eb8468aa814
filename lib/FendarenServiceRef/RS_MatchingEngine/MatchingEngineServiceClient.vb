' Stand-in for the MatchingEngineService client of the RS_MatchingEngine service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_MatchingEngine

    Partial Public Class MatchingEngineServiceClient
        Inherits ClientBase(Of IMatchingEngineService)
        Implements IMatchingEngineService

        ''' <summary>
        ''' The caller supplies both the binding and the endpoint address, so transport, security
        ''' and target are fixed when the client is built. ClientBase opens the channel on the first
        ''' call if Open was not called. Once a call faults the channel, later calls through Channel
        ''' fail, so a faulted client has to be aborted and replaced rather than reused.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Every member below hands its arguments unchanged to Channel and returns what the channel
        ''' returns. Transport or service errors therefore reach the caller as exceptions from these
        ''' calls, and nothing here caches, retries or validates. The returned FoCTMMapStockPdf
        ''' table type is the one UpdateFoCTMMapStockPdf accepts, so a fetched table can be edited
        ''' and passed back.
        ''' </summary>
        Public Function GetFoCTMMapStockByExtCode(ByVal qExtStockCode As String) As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetFoCTMMapStockByExtCode
            Return Channel.GetFoCTMMapStockByExtCode(qExtStockCode)
        End Function

        ''' <summary>
        ''' A Sub on a request-reply contract, so it still blocks until the service answers, and any
        ''' failure comes back as an exception.
        ''' </summary>
        Public Sub UpdateFoCTMMapStockPdf(ByVal dt As DsProGenFo.FoCTMMapStockPdfDataTable) Implements IMatchingEngineService.UpdateFoCTMMapStockPdf
            Channel.UpdateFoCTMMapStockPdf(dt)
        End Sub

        ''' <summary>
        ''' Takes no arguments and returns the same FoCTMMapStockPdf table type as
        ''' GetFoCTMMapStockPdf and GetFoCTMMapStockByExtCode.
        ''' </summary>
        Public Function GetNorrotorCashMappingCode() As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetNorrotorCashMappingCode
            Return Channel.GetNorrotorCashMappingCode()
        End Function

        ''' <summary>
        ''' The only member of this client that takes an untyped DataTable. That table needs a
        ''' TableName, or DataTable serialization throws before the request leaves the client. The
        ''' Boolean is whatever the service returns.
        ''' </summary>
        Public Function UploadFoCTMMapFundandStock(ByVal dt As DataTable, ByVal KeyInBy As String) As Boolean Implements IMatchingEngineService.UploadFoCTMMapFundandStock
            Return Channel.UploadFoCTMMapFundandStock(dt, KeyInBy)
        End Function

        ''' <summary>
        ''' SourceType and qExtFundCode are both String, so swapping them at a call site still
        ''' compiles and nothing here detects it.
        ''' </summary>
        Public Function GetFoCTMMapFundPdfBySourceType_ExtCode(ByVal SourceType As String, ByVal qExtFundCode As String) As DsProGenFo.FoCTMMapFundPdfDataTable Implements IMatchingEngineService.GetFoCTMMapFundPdfBySourceType_ExtCode
            Return Channel.GetFoCTMMapFundPdfBySourceType_ExtCode(SourceType, qExtFundCode)
        End Function

        ''' <summary>
        ''' Accepts the FoCTMMapFundPdf table type that GetFoCTMMapFundPdf and
        ''' GetFoCTMMapFundPdfBySourceType_ExtCode return, which makes fetch, edit and send back
        ''' possible without copying rows.
        ''' </summary>
        Public Sub UpdateFoCTMMapFundPdf(ByVal dt As DsProGenFo.FoCTMMapFundPdfDataTable) Implements IMatchingEngineService.UpdateFoCTMMapFundPdf
            Channel.UpdateFoCTMMapFundPdf(dt)
        End Sub

        Public Function GetFoCTMMapFundPdf() As DsProGenFo.FoCTMMapFundPdfDataTable Implements IMatchingEngineService.GetFoCTMMapFundPdf
            Return Channel.GetFoCTMMapFundPdf()
        End Function

        Public Function GetFoCTMMapStockPdf() As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetFoCTMMapStockPdf
            Return Channel.GetFoCTMMapStockPdf()
        End Function

        ''' <summary>
        ''' Cycle comes before TradeDate here, whereas the position queries take the date first. The
        ''' types differ, so a swapped order fails to compile rather than sending wrong values.
        ''' </summary>
        Public Function CTMMatchedTradeReport(ByVal Cycle As Integer, ByVal TradeDate As Date) As DsProGenFo.CTMMatchedTradeRptDataTable Implements IMatchingEngineService.CTMMatchedTradeReport
            Return Channel.CTMMatchedTradeReport(Cycle, TradeDate)
        End Function

        ''' <summary>
        ''' A single-string lookup by qCTMID. The same kind of id is the first argument of
        ''' UpdateRefNumber.
        ''' </summary>
        Public Function GetFoCTMPositionTrnByCTMID(ByVal qCTMID As String) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByCTMID
            Return Channel.GetFoCTMPositionTrnByCTMID(qCTMID)
        End Function

        ''' <summary>
        ''' BrokerBIC, TradeDate, Cycle use the same order and types as
        ''' GetFoCTMPositionTrnByBIC_Date_Cycle and DeleteFoCTMPositionTrnByBrokerBIC. One set of
        ''' values can therefore be passed to a read and to the matching delete.
        ''' </summary>
        Public Function GetFoCTMPositionTrnByBrokerBIC_TradeDate_All(ByVal BrokerBIC As String, ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByBrokerBIC_TradeDate_All
            Return Channel.GetFoCTMPositionTrnByBrokerBIC_TradeDate_All(BrokerBIC, TradeDate, Cycle)
        End Function

        ''' <summary>
        ''' Shares the FoAAAUploadMapSdf table type with GetMapDataBySourceID. GetSourceIDTable
        ''' returns a different type, FoAAAUploadSourceIDSdf, which this method does not take.
        ''' </summary>
        Public Sub UpdateUploadMap(ByVal dt As DsProGenFo.FoAAAUploadMapSdfDataTable) Implements IMatchingEngineService.UpdateUploadMap
            Channel.UpdateUploadMap(dt)
        End Sub

        Public Function GetMapDataBySourceID(ByVal qSourceID As String) As DsProGenFo.FoAAAUploadMapSdfDataTable Implements IMatchingEngineService.GetMapDataBySourceID
            Return Channel.GetMapDataBySourceID(qSourceID)
        End Function

        ''' <summary>
        ''' Uses the DsProGenBo dataset rather than DsProGenFo. It is paired with UpdatePHMExcelCol
        ''' and GetPHMExcelCol through the shared BoAAAPHMExcelCol table type.
        ''' </summary>
        Public Function GetDataByCPCode(ByVal qCPCode As String) As DsProGenBo.BoAAAPHMExcelColDataTable Implements IMatchingEngineService.GetDataByCPCode
            Return Channel.GetDataByCPCode(qCPCode)
        End Function

        Public Sub UpdatePHMExcelCol(ByVal dt As DsProGenBo.BoAAAPHMExcelColDataTable) Implements IMatchingEngineService.UpdatePHMExcelCol
            Channel.UpdatePHMExcelCol(dt)
        End Sub

        Public Function GetPHMExcelCol() As DsProGenBo.BoAAAPHMExcelColDataTable Implements IMatchingEngineService.GetPHMExcelCol
            Return Channel.GetPHMExcelCol()
        End Function

        ''' <summary>
        ''' Returns a two-column table (qTrnCode, SettLeg). UpdatePHMSettLeg instead takes
        ''' BoAAAPHMSettleLegSdf, whose column is spelled SettleLeg and which adds qCPCode,
        ''' KeyInDate and KeyInBy. Fetched rows therefore cannot be sent back as they are; they must
        ''' be copied across with SettLeg mapped to SettleLeg.
        ''' </summary>
        Public Function GetPHMSettLegByCPCode(ByVal qCPCode As String) As dsSDFSystem.pBoAAAPHMSettLegSelectByCPCodeDataTable Implements IMatchingEngineService.GetPHMSettLegByCPCode
            Return Channel.GetPHMSettLegByCPCode(qCPCode)
        End Function

        ''' <summary>
        ''' qCPCode travels as its own argument even though the table also has a qCPCode column.
        ''' Nothing here checks that the two agree; both reach the service as given.
        ''' </summary>
        Public Sub UpdatePHMSettLeg(ByVal qCPCode As String, ByVal dt As dsSDFSystem.BoAAAPHMSettleLegSdfDataTable) Implements IMatchingEngineService.UpdatePHMSettLeg
            Channel.UpdatePHMSettLeg(qCPCode, dt)
        End Sub

        Public Function GetSourceIDTable() As DsProGenFo.FoAAAUploadSourceIDSdfDataTable Implements IMatchingEngineService.GetSourceIDTable
            Return Channel.GetSourceIDTable()
        End Function

        ''' <summary>
        ''' Returns a plain String rather than a table. The matching stock lookup,
        ''' GetStockLocalCodeByExtCode, has the identical shape.
        ''' </summary>
        Public Function GetFundLocalCodeByExtCode(ByVal ExtCode As String) As String Implements IMatchingEngineService.GetFundLocalCodeByExtCode
            Return Channel.GetFundLocalCodeByExtCode(ExtCode)
        End Function

        Public Function GetStockLocalCodeByExtCode(ByVal ExtCode As String) As String Implements IMatchingEngineService.GetStockLocalCodeByExtCode
            Return Channel.GetStockLocalCodeByExtCode(ExtCode)
        End Function

        ''' <summary>
        ''' DeleteAllExtRec and DeleteAll take no arguments, so nothing on the client side narrows
        ''' what they act on; each is forwarded straight to the service.
        ''' </summary>
        Public Sub DeleteAllExtRec() Implements IMatchingEngineService.DeleteAllExtRec
            Channel.DeleteAllExtRec()
        End Sub

        Public Sub DeleteAll() Implements IMatchingEngineService.DeleteAll
            Channel.DeleteAll()
        End Sub

        Public Sub UpdatePHMExtRec(ByVal dt As DsProGenBo.BoAAAPHMTempTrnDataTable) Implements IMatchingEngineService.UpdatePHMExtRec
            Channel.UpdatePHMExtRec(dt)
        End Sub

        ''' <summary>
        ''' qCPCode and qFundCode are adjacent Strings, so their order is not checked by the
        ''' compiler.
        ''' </summary>
        Public Function GetPortHoldingMatchByCP(ByVal ValueDate As Date, ByVal qCPCode As String, ByVal qFundCode As String) As DsProGenBo.spGetPortHoldingMatchDataTable Implements IMatchingEngineService.GetPortHoldingMatchByCP
            Return Channel.GetPortHoldingMatchByCP(ValueDate, qCPCode, qFundCode)
        End Function

        Public Sub UpdatePHMTrn(ByVal dt As DsProGenBo.BoAAAPHMTrnDataTable) Implements IMatchingEngineService.UpdatePHMTrn
            Channel.UpdatePHMTrn(dt)
        End Sub

        Public Function GetFoCTMPositionTrnByBIC_Date_Cycle(ByVal BICCode As String, ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByBIC_Date_Cycle
            Return Channel.GetFoCTMPositionTrnByBIC_Date_Cycle(BICCode, TradeDate, Cycle)
        End Function

        ''' <summary>
        ''' Takes the FoCTMPositionTrn table type that the position getters return, so rows read
        ''' through them can be updated in place and sent back.
        ''' </summary>
        Public Sub UpdateFoCTMPositionTrn(ByVal dt As DsProGenFo.FoCTMPositionTrnDataTable) Implements IMatchingEngineService.UpdateFoCTMPositionTrn
            Channel.UpdateFoCTMPositionTrn(dt)
        End Sub

        Public Function GetFoCTMPositionTrnByMatchedTrade_Cycle(ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByMatchedTrade_Cycle
            Return Channel.GetFoCTMPositionTrnByMatchedTrade_Cycle(TradeDate, Cycle)
        End Function

        ''' <summary>
        ''' Takes the same TradeDate and Cycle pair as GetFoCTMPositionTrnByMatchedTrade_Cycle.
        ''' </summary>
        Public Sub DeleteFoCTMPositionTrnByUnMatched(ByVal TradeDate As Date, ByVal Cycle As Integer) Implements IMatchingEngineService.DeleteFoCTMPositionTrnByUnMatched
            Channel.DeleteFoCTMPositionTrnByUnMatched(TradeDate, Cycle)
        End Sub

        Public Sub DeleteFoCTMPositionTrnByBrokerBIC(ByVal BrokerBIC As String, ByVal TradeDate As Date, ByVal Cycle As Integer) Implements IMatchingEngineService.DeleteFoCTMPositionTrnByBrokerBIC
            Channel.DeleteFoCTMPositionTrnByBrokerBIC(BrokerBIC, TradeDate, Cycle)
        End Sub

        Public Function GetFoCTMPositionTrnByNotMatch(ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByNotMatch
            Return Channel.GetFoCTMPositionTrnByNotMatch(Cycle)
        End Function

        ''' <summary>
        ''' Five consecutive String arguments (BrokerBIC, ClientBIC, qStockCode, qTrnCode,
        ''' qFundCode) are followed by the Integer Cycle. Any misordering among the five strings
        ''' compiles silently.
        ''' </summary>
        Public Function GetFoCTMPositionTrnByMatchTrade(ByVal BrokerBIC As String, ByVal ClientBIC As String, ByVal qStockCode As String, ByVal qTrnCode As String, ByVal qFundCode As String, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable Implements IMatchingEngineService.GetFoCTMPositionTrnByMatchTrade
            Return Channel.GetFoCTMPositionTrnByMatchTrade(BrokerBIC, ClientBIC, qStockCode, qTrnCode, qFundCode, Cycle)
        End Function

        Public Sub UpdateRefNumber(ByVal qCTMID As String, ByVal RefCTMID As String) Implements IMatchingEngineService.UpdateRefNumber
            Channel.UpdateRefNumber(qCTMID, RefCTMID)
        End Sub

        ''' <summary>
        ''' Looks up by local stock code, the counterpart of GetFoCTMMapStockByExtCode, and returns
        ''' the same table type.
        ''' </summary>
        Public Function GetFoCTMMapStockByLocalCode(ByVal qStockCode As String) As DsProGenFo.FoCTMMapStockPdfDataTable Implements IMatchingEngineService.GetFoCTMMapStockByLocalCode
            Return Channel.GetFoCTMMapStockByLocalCode(qStockCode)
        End Function

        Public Sub DeleteFoCTMMapStockByExtCode(ByVal qExtStockCode As String) Implements IMatchingEngineService.DeleteFoCTMMapStockByExtCode
            Channel.DeleteFoCTMMapStockByExtCode(qExtStockCode)
        End Sub

        ''' <summary>
        ''' The external code comes before the local code, and both are Strings. KeyInDate and
        ''' KeyInBy are taken from the caller and are not filled in here.
        ''' </summary>
        Public Sub InsertFoCTMMapStock(ByVal qExtStockCode As String, ByVal qStockCode As String, ByVal SourceType As String, ByVal KeyInDate As Date, ByVal KeyInBy As String) Implements IMatchingEngineService.InsertFoCTMMapStock
            Channel.InsertFoCTMMapStock(qExtStockCode, qStockCode, SourceType, KeyInDate, KeyInBy)
        End Sub

    End Class

End Namespace
