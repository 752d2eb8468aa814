' Stand-in for the MatchingEngineService service contract of the RS_MatchingEngine service reference.
Imports System.ServiceModel

Namespace RS_MatchingEngine

    <ServiceContract()>
    Partial Public Interface IMatchingEngineService
        ''' <summary>
        ''' Each OperationContract member is exposed as a service operation under its own method
        ''' name. All names here are distinct, which the contract needs because it does not tell
        ''' operations apart by their parameters. IsOneWay is not set, so Sub operations are still
        ''' request-reply: callers wait for them and receive any fault.
        ''' </summary>
        <OperationContract()>
        Function GetFoCTMMapStockByExtCode(ByVal qExtStockCode As String) As DsProGenFo.FoCTMMapStockPdfDataTable
        ''' <summary>
        ''' Reads and updates of the stock mapping exchange the same typed table, so rows read from
        ''' the Get operations can be changed and sent back here.
        ''' </summary>
        <OperationContract()>
        Sub UpdateFoCTMMapStockPdf(ByVal dt As DsProGenFo.FoCTMMapStockPdfDataTable)
        <OperationContract()>
        Function GetNorrotorCashMappingCode() As DsProGenFo.FoCTMMapStockPdfDataTable
        ''' <summary>
        ''' This is the only operation that takes an untyped DataTable. Its columns are not fixed by
        ''' any typed table in the contract, and it reports its result as a Boolean.
        ''' </summary>
        <OperationContract()>
        Function UploadFoCTMMapFundandStock(ByVal dt As DataTable, ByVal KeyInBy As String) As Boolean
        <OperationContract()>
        Function GetFoCTMMapFundPdfBySourceType_ExtCode(ByVal SourceType As String, ByVal qExtFundCode As String) As DsProGenFo.FoCTMMapFundPdfDataTable
        <OperationContract()>
        Sub UpdateFoCTMMapFundPdf(ByVal dt As DsProGenFo.FoCTMMapFundPdfDataTable)
        <OperationContract()>
        Function GetFoCTMMapFundPdf() As DsProGenFo.FoCTMMapFundPdfDataTable
        <OperationContract()>
        Function GetFoCTMMapStockPdf() As DsProGenFo.FoCTMMapStockPdfDataTable
        ''' <summary>
        ''' Arguments arrive as Integer and Date, the same types as the Cycle and TradeDate columns
        ''' of the table it returns.
        ''' </summary>
        <OperationContract()>
        Function CTMMatchedTradeReport(ByVal Cycle As Integer, ByVal TradeDate As Date) As DsProGenFo.CTMMatchedTradeRptDataTable
        <OperationContract()>
        Function GetFoCTMPositionTrnByCTMID(ByVal qCTMID As String) As DsProGenFo.FoCTMPositionTrnDataTable
        ''' <summary>
        ''' Takes the same three filters as DeleteFoCTMPositionTrnByBrokerBIC, in the same order.
        ''' </summary>
        <OperationContract()>
        Function GetFoCTMPositionTrnByBrokerBIC_TradeDate_All(ByVal BrokerBIC As String, ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable
        <OperationContract()>
        Sub UpdateUploadMap(ByVal dt As DsProGenFo.FoAAAUploadMapSdfDataTable)
        <OperationContract()>
        Function GetMapDataBySourceID(ByVal qSourceID As String) As DsProGenFo.FoAAAUploadMapSdfDataTable
        <OperationContract()>
        Function GetDataByCPCode(ByVal qCPCode As String) As DsProGenBo.BoAAAPHMExcelColDataTable
        <OperationContract()>
        Sub UpdatePHMExcelCol(ByVal dt As DsProGenBo.BoAAAPHMExcelColDataTable)
        <OperationContract()>
        Function GetPHMExcelCol() As DsProGenBo.BoAAAPHMExcelColDataTable
        <OperationContract()>
        Function GetPHMSettLegByCPCode(ByVal qCPCode As String) As dsSDFSystem.pBoAAAPHMSettLegSelectByCPCodeDataTable
        <OperationContract()>
        Sub UpdatePHMSettLeg(ByVal qCPCode As String, ByVal dt As dsSDFSystem.BoAAAPHMSettleLegSdfDataTable)
        <OperationContract()>
        Function GetSourceIDTable() As DsProGenFo.FoAAAUploadSourceIDSdfDataTable
        ''' <summary>
        ''' Returns a single String rather than a table, so the caller gets only the mapped code.
        ''' </summary>
        <OperationContract()>
        Function GetFundLocalCodeByExtCode(ByVal ExtCode As String) As String
        <OperationContract()>
        Function GetStockLocalCodeByExtCode(ByVal ExtCode As String) As String
        ''' <summary>
        ''' DeleteAllExtRec and DeleteAll take no arguments, so the contract gives them no way to
        ''' limit which rows they affect.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAllExtRec()
        <OperationContract()>
        Sub DeleteAll()
        <OperationContract()>
        Sub UpdatePHMExtRec(ByVal dt As DsProGenBo.BoAAAPHMTempTrnDataTable)
        ''' <summary>
        ''' Returns the port-holding match table, in which only MatchStatus has a typed property.
        ''' </summary>
        <OperationContract()>
        Function GetPortHoldingMatchByCP(ByVal ValueDate As Date, ByVal qCPCode As String, ByVal qFundCode As String) As DsProGenBo.spGetPortHoldingMatchDataTable
        <OperationContract()>
        Sub UpdatePHMTrn(ByVal dt As DsProGenBo.BoAAAPHMTrnDataTable)
        <OperationContract()>
        Function GetFoCTMPositionTrnByBIC_Date_Cycle(ByVal BICCode As String, ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable
        <OperationContract()>
        Sub UpdateFoCTMPositionTrn(ByVal dt As DsProGenFo.FoCTMPositionTrnDataTable)
        <OperationContract()>
        Function GetFoCTMPositionTrnByMatchedTrade_Cycle(ByVal TradeDate As Date, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable
        ''' <summary>
        ''' Takes TradeDate and Cycle, the same pair of filters as
        ''' GetFoCTMPositionTrnByMatchedTrade_Cycle.
        ''' </summary>
        <OperationContract()>
        Sub DeleteFoCTMPositionTrnByUnMatched(ByVal TradeDate As Date, ByVal Cycle As Integer)
        <OperationContract()>
        Sub DeleteFoCTMPositionTrnByBrokerBIC(ByVal BrokerBIC As String, ByVal TradeDate As Date, ByVal Cycle As Integer)
        <OperationContract()>
        Function GetFoCTMPositionTrnByNotMatch(ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable
        ''' <summary>
        ''' Filters by six values: the BrokerBIC, ClientBIC, qStockCode, qTrnCode, qFundCode and
        ''' Cycle columns of FoCTMPositionTrn.
        ''' </summary>
        <OperationContract()>
        Function GetFoCTMPositionTrnByMatchTrade(ByVal BrokerBIC As String, ByVal ClientBIC As String, ByVal qStockCode As String, ByVal qTrnCode As String, ByVal qFundCode As String, ByVal Cycle As Integer) As DsProGenFo.FoCTMPositionTrnDataTable
        <OperationContract()>
        Sub UpdateRefNumber(ByVal qCTMID As String, ByVal RefCTMID As String)
        <OperationContract()>
        Function GetFoCTMMapStockByLocalCode(ByVal qStockCode As String) As DsProGenFo.FoCTMMapStockPdfDataTable
        ''' <summary>
        ''' Deletes the stock mapping by external code, the same key that GetFoCTMMapStockByExtCode
        ''' reads by.
        ''' </summary>
        <OperationContract()>
        Sub DeleteFoCTMMapStockByExtCode(ByVal qExtStockCode As String)
        ''' <summary>
        ''' Takes the five FoCTMMapStockPdf column values one by one. KeyInDate is a Date, matching
        ''' that table's DateTime column.
        ''' </summary>
        <OperationContract()>
        Sub InsertFoCTMMapStock(ByVal qExtStockCode As String, ByVal qStockCode As String, ByVal SourceType As String, ByVal KeyInDate As Date, ByVal KeyInBy As String)
    End Interface

End Namespace
