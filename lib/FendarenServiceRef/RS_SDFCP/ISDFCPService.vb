' Stand-in for the SDFCPService service contract of the RS_SDFCP service reference.
Imports System.ServiceModel

Namespace RS_SDFCP

    <ServiceContract()>
    Partial Public Interface ISDFCPService
        ''' <summary>
        ''' Every method in this interface carries OperationContract with no properties set, so each
        ''' one is request-reply because IsOneWay defaults to False. Even the Sub operations make
        ''' the caller wait for the service's reply, and a service-side fault comes back as an
        ''' exception. The default action name is built from the contract namespace, the interface
        ''' name and the method name, so renaming a member here changes the message on the wire.
        ''' AddAgentMiscCommTrn, GetAgentMiscCommTrn and DeleteAgentMiscCommTrn all use the same
        ''' _AgentMiscCommTrnDataTable row shape.
        ''' </summary>
        <OperationContract()>
        Sub AddAgentMiscCommTrn(ByVal Table As DsProAgyBo._AgentMiscCommTrnDataTable)
        ''' <summary>
        ''' AddAgentPayment sends an untyped DataTable. A DataTable can only be serialized when its
        ''' TableName is set, so an unnamed table fails before the request leaves the client.
        ''' PayDate, AssetClass and BusinessType travel next to the table as separate values, not
        ''' inside it.
        ''' </summary>
        <OperationContract()>
        Sub AddAgentPayment(ByVal DTSave As DataTable, ByVal PayDate As Date, ByVal AssetClass As String, ByVal BusinessType As String)
        ''' <summary>
        ''' SalesCharge and TaxSalesCharged are ByRef, so both go to the service and come back in
        ''' the reply. The caller reads the computed charges from those two variables after the
        ''' call, because there is no return value. TrAmount and SalesChargeRate are Strings, not
        ''' Decimals, so the amount and rate cross the wire as text in whatever format the caller
        ''' built.
        ''' </summary>
        <OperationContract()>
        Sub CalcCapitalInjSalesCharge(ByVal AccountingDate As Date, ByVal FundCode As String, ByVal CurrencyCode As String, ByVal TrAmount As String, ByVal StockCurr As String, ByVal arg5 As Boolean, ByVal SalesChargeRate As String, ByRef SalesCharge As Decimal, ByRef TaxSalesCharged As Decimal)
        ''' <summary>
        ''' CancelPayment and SettlePayment both take a PaymentFile DataTable and report their
        ''' outcome as a Boolean. A False result is an ordinary reply, not a fault.
        ''' </summary>
        <OperationContract()>
        Function CancelPayment(ByVal PaymentFile As DataTable) As Boolean
        ''' <summary>
        ''' Takes only the two agent codes and returns a Boolean outcome. It shares the AgentTo name
        ''' with ChangeAgentProcessByFund, which instead takes a table of funds plus a date and a
        ''' flag.
        ''' </summary>
        <OperationContract()>
        Function ChangeAgentProcess(ByVal AgentCode As String, ByVal AgentTo As String) As Boolean
        ''' <summary>
        ''' The type of dtFund comes from the RS_SDFTran service reference, so this contract depends
        ''' on that generated dataset. Both references have to keep the same table definition for
        ''' the argument to serialize.
        ''' </summary>
        <OperationContract()>
        Function ChangeAgentProcessByFund(ByVal dtFund As Global.FendarenServiceRef.RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable, ByVal AgentTo As String, ByVal EffectiveDate As Date, ByVal TransferAsset As Boolean) As Boolean
        <OperationContract()>
        Function CheckComplianceAgentProduct(ByVal AgentCode As String, ByVal ComAssetClass As String) As Boolean
        <OperationContract()>
        Sub CreateAgentPair(ByVal EffectiveDate As Date, ByVal AgentCommCat As String)
        ''' <summary>
        ''' Carries only four scalar values and no table. The rows it concerns have the
        ''' _AgentBaseRateChartSdfDataTable shape that GetAgentAccountCAT and its siblings return
        ''' and that UpdateAgentBaseRate writes.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAgentBaseRate(ByVal Code As String, ByVal EffectiveDate As Date, ByVal qCommAssetClass As String, ByVal AccountCAT As String)
        ''' <summary>
        ''' Unlike the scalar delete operations around it, this one sends a whole typed table of
        ''' rows rather than key values.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAgentMiscCommTrn(ByVal deleteRowDataTable As DsProAgyBo._AgentMiscCommTrnDataTable)
        ''' <summary>
        ''' The delete operations from here through DeleteOthCodeMapinfo take only String and Date
        ''' arguments and return nothing. Completion is known only because the call returns without
        ''' an exception.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAllByCPCode_CountryID(ByVal CounterPartyCode As String, ByVal CountryID As String)
        <OperationContract()>
        Sub DeleteCustodianFee(ByVal qCPCode As String, ByVal qFundCode As String, ByVal qCountryID As String)
        <OperationContract()>
        Sub DeleteFundCustodianTagging(ByVal qFundCode As String, ByVal qProductType As String)
        <OperationContract()>
        Sub DeleteIssueSize(ByVal qStockCode As String, ByVal HistoryDate As Date)
        <OperationContract()>
        Sub DeleteLendingInfo(ByVal Code As String, ByVal qLicenseAgent As String, ByVal LicenseType As String)
        <OperationContract()>
        Sub DeleteLicenseInfo(ByVal Code As String, ByVal LicenseType As String)
        <OperationContract()>
        Sub DeleteOthCodeMapinfo(ByVal Code As String, ByVal SourceType As String)
        ''' <summary>
        ''' The parameters named arg1 to arg5 keep those names on the wire as message element names,
        ''' so they must stay in step with the service. The Boolean result is the only success
        ''' signal.
        ''' </summary>
        <OperationContract()>
        Function GenerateAgentOverrideHistory(ByVal BizDate As Date, ByVal arg1 As Date, ByVal arg2 As String, ByVal arg3 As Boolean, ByVal arg4 As String, ByVal arg5 As String, ByVal covenantCode As String) As Boolean
        ''' <summary>
        ''' Takes no arguments and returns a typed table. The sort order is the service's concern,
        ''' because the client sends nothing that could influence it.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyClosingDateHstSortDesc() As DsProAgyBo.pvAgencyClosingDateHstSortDescDataTable
        ''' <summary>
        ''' GetAgentAccountCAT and GetAgentNotAccountCAT have identical parameters and return types.
        ''' Only the operation name tells the service which query to run.
        ''' </summary>
        <OperationContract()>
        Function GetAgentAccountCAT(ByVal Code As String, ByVal arg1 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable
        <OperationContract()>
        Function GetAgentAccountHist(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable
        <OperationContract()>
        Function GetAgentAssetClassByAgentView(ByVal Code As String) As DsProAgyBo.spGetAgentAssetClassByAgentDataTable
        ''' <summary>
        ''' GetAgentAssetClassDate, GetAgentAssetClassDateBig and GetAgentAssetClassDateSmall share
        ''' one signature and one return type. Swapping a call between them changes only which
        ''' operation the service executes.
        ''' </summary>
        <OperationContract()>
        Function GetAgentAssetClassDate(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable
        <OperationContract()>
        Function GetAgentAssetClassDateBig(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable
        <OperationContract()>
        Function GetAgentAssetClassDateSmall(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable
        ''' <summary>
        ''' The two attribute reads return _AgentAttributeSdfDataTable, the same type that
        ''' UpdateAgentAttributeSdf sends back. A table read here can therefore be edited and
        ''' returned through that operation.
        ''' </summary>
        <OperationContract()>
        Function GetAgentAttributeByAttributeCode(ByVal MiscCommSourceAttributeCode As String) As DsProAgyBo._AgentAttributeSdfDataTable
        <OperationContract()>
        Function GetAgentAttributeByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As DsProAgyBo._AgentAttributeSdfDataTable
        <OperationContract()>
        Function GetAgentAttributeCodeByAttributeCode(ByVal AttriCode As String) As DsProAgyBo._AgentAttributeCodeSdfDataTable
        <OperationContract()>
        Function GetAgentComCategoryDetails(ByVal AgentCommCat As String, ByVal AgencyCode As String) As DsProAgyBo._AgentComCategorySdfDataTable
        ''' <summary>
        ''' Returns _AgentOverrideHistoryDataTable, the same row shape that UpdateAgentOvrHistory
        ''' accepts.
        ''' </summary>
        <OperationContract()>
        Function GetAgentCommission(ByVal qEventTrxID As String) As DsProAgyBo._AgentOverrideHistoryDataTable
        <OperationContract()>
        Function GetAgentData(ByVal Code As String) As DsProAgyBo._AgentSdfDataTable
        <OperationContract()>
        Function GetAgentFundDataByDateGreaterNFund(ByVal qFundCode As String, ByVal EffectiveDate As Date) As DsProAgyBo._AgentFundHstDataTable
        <OperationContract()>
        Function GetAgentLendingTagging(ByVal Code As String) As DsProAgyBo._AgentLendingTaggingSdfDataTable
        <OperationContract()>
        Function GetAgentLicenseInfo(ByVal Code As String) As DsProAgyBo._AgentLicenseInfoSdfDataTable
        ''' <summary>
        ''' Returns an untyped DataTable, so callers read columns by name with no compile-time check
        ''' on their existence.
        ''' </summary>
        <OperationContract()>
        Function GetAgentListing(ByVal qAgentCode As String) As DataTable
        <OperationContract()>
        Function GetAgentMiscCommTrn(ByVal contract As String, ByVal trnDate As Date) As DsProAgyBo._AgentMiscCommTrnDataTable
        ''' <summary>
        ''' startDate and endDate are Strings here, unlike the Date parameters elsewhere, so the
        ''' caller chooses the text format that is sent.
        ''' </summary>
        <OperationContract()>
        Function GetAgentMiscCommTrnByFilter(ByVal source As String, ByVal startDate As String, ByVal endDate As String) As DataTable
        <OperationContract()>
        Function GetAgentNotAccountCAT(ByVal Code As String, ByVal arg1 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable
        <OperationContract()>
        Function GetAgentOtherCode(ByVal Code As String) As DsProAgyBo._AgentOthCodeMapSdfDataTable
        ''' <summary>
        ''' EvetnID (Boolean) and EventID (String) are separate parameters. Each name is its own
        ''' wire element, so both must be kept exactly as spelled.
        ''' </summary>
        <OperationContract()>
        Function GetAgentOverrideByAgentNPaymentDetails(ByVal AgentCode As String, ByVal PaymentFlag As Integer, ByVal PaymentID As String, ByVal Currency As String, ByVal ExternalFlag As Integer, ByVal CommAssetClass As String, ByVal EvetnID As Boolean, ByVal EventID As String) As DataTable
        ''' <summary>
        ''' The history reads here and at GetAgentAccountHist, GetAgentTransaction,
        ''' GetAgentTrailereHst, GetAgentWrapFee and GetLodgement all take the dt3mthCloseDate and
        ''' CloseDate pair plus an agent code. All of them return untyped DataTables.
        ''' </summary>
        <OperationContract()>
        Function GetAgentOverrideHist(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable
        <OperationContract()>
        Function GetAgentPaymentTran(ByVal AgentCode As String, ByVal PayDate As Date) As DsProAgyBo._AgentPaymentTrnDataTable
        <OperationContract()>
        Function GetAgentPaymentTranView(ByVal EAgentCode As String, ByVal EPaymentDate As Date) As DsProAgyBo.pvGetAgentPaymentTrnDataDataTable
        <OperationContract()>
        Function GetAgentProductByAgent(ByVal Code As String) As DsProAgyBo._AgentAssetClassSdfDataTable
        <OperationContract()>
        Function GetAgentTrailereHst(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable
        <OperationContract()>
        Function GetAgentTransaction(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable
        <OperationContract()>
        Function GetAgentTransactionDetails(ByVal qEventTrxID As String) As DsProAgyBo.sp_GetAgentListing_TranDetailsDataTable
        <OperationContract()>
        Function GetAgentTransactionDetailsTrailer(ByVal qEventTrxID As String) As DsProAgyBo.sp_GetAgentListing_TranDetails_TrailerDataTable
        <OperationContract()>
        Function GetAgentWrapFee(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable
        ''' <summary>
        ''' GetAllProcessSequecebyRootScript, GetNonSelectedScriptByRootScript and
        ''' GetProcessSequecebyRootScript take one ProcessTypeID and return the same table type.
        ''' UpdateProcessSequenceSdf writes that type back together with a ProcessTypeID.
        ''' </summary>
        <OperationContract()>
        Function GetAllProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable
        <OperationContract()>
        Function GetChargeCodeDetails(ByVal Code As String) As DsProAgyBo._AgentChargeCodeSdfDataTable
        <OperationContract()>
        Function GetCommChartByAgentComCatNProduct(ByVal AgentComCat As String, ByVal EffectiveDate As Date, ByVal CommAssetClass As String) As DsProAgyBo._AgentCommChartSdfDataTable
        <OperationContract()>
        Function GetCommChartByPrimaryKey(ByVal AgentComCat As String, ByVal EffectiveDate As Date, ByVal Rank As String, ByVal CommAssetClass As String) As DsProAgyBo._AgentCommChartSdfDataTable
        ''' <summary>
        ''' The counterparty reads return tables from dsSDFCP, not DsProAgyBo, so this one contract
        ''' spans two generated datasets.
        ''' </summary>
        <OperationContract()>
        Function GetCounterPartyBy2Type(ByVal CPType1 As Short, ByVal CPType2 As Short) As dsSDFCP.aaAAACounterPartySdfDataTable
        <OperationContract()>
        Function GetCounterPartyByCPCode(ByVal CPCode As String) As dsSDFCP.aaAAACounterPartySdfDataTable
        <OperationContract()>
        Function GetCounterPartyByCTM() As dsSDFCP.aaAAACounterPartySdfDataTable
        <OperationContract()>
        Function GetCounterPartyByCTM_Cycle_HistoryDate(ByVal LocalForeign As Integer, ByVal DtTradeDate As Date) As dsSDFCP.aaAAACounterPartySdfDataTable
        <OperationContract()>
        Function GetCounterPartyByCTM_Cycle_TradeDate(ByVal LocalForeign As Integer, ByVal DtTradeDate As Date) As dsSDFCP.aaAAACounterPartySdfDataTable
        <OperationContract()>
        Function GetCounterPartyByPHM() As dsSDFCP.aaAAACounterPartySdfDataTable
        <OperationContract()>
        Function GetCounterPartyByType(ByVal Broker As Integer) As dsSDFCP.aaAAACounterPartySdfDataTable
        ''' <summary>
        ''' Top is passed as a String, not a number. Whatever limit it carries is interpreted by the
        ''' service.
        ''' </summary>
        <OperationContract()>
        Function GetCounterPartyforLookUp(ByVal CPCode As String, ByVal Top As String) As dsSDFCP.paaAAACounterPartySdfLookUpDataTable
        <OperationContract()>
        Function GetCustodian() As dsSDFCP.paaAAACustodianSdfCountry_SelectDataTable
        ''' <summary>
        ''' Returns a single Decimal instead of a table. arg1 keeps its name on the wire.
        ''' </summary>
        <OperationContract()>
        Function GetCustodianFee(ByVal FundCode As String, ByVal arg1 As String, ByVal Custodian As String, ByVal ExchgCode As String, ByVal GetTrnCode As String) As Decimal
        <OperationContract()>
        Function GetCustodianFeeByCP_FC_CID(ByVal CPCode As String, ByVal FundCode As String, ByVal Country As String) As dsSDFCP.aaAAACustodianSdfDataTable
        <OperationContract()>
        Function GetDataByAgentCommNStartEndDate(ByVal AgentCom As String, ByVal StartDate As Date, ByVal EndDate As Date) As DsProAgyBo._AgentCampaignSdfDataTable
        <OperationContract()>
        Function GetDataByCampaignCode(ByVal CampaignCode As String) As DsProAgyBo._AgentCampaignSdfDataTable
        <OperationContract()>
        Function GetFundCustodianTaggingbyFundProd(ByVal FundCode As String, ByVal ProductType As String) As dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable
        <OperationContract()>
        Function GetIssuerByIssuerCode(ByVal IssuerCode As String) As dsSDFCP.aaAAAIssuerSdfDataTable
        <OperationContract()>
        Function GetLodgement(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable
        <OperationContract()>
        Function GetMasterAgentHst(ByVal HistoryDate As Date, ByVal AgentCode As String, ByVal SubAgentCode As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterHstDataTable
        <OperationContract()>
        Function GetMasterAgentHstView(ByVal EffectiveDate As Date, ByVal AgentCode As String, ByVal AgentCommCat As String) As DsProAgyBo.pGetAgentMasterHstViewDataTable
        <OperationContract()>
        Function GetMasterAgentSpecialByBaseAgent(ByVal BaseAgent As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterSpecialSdfDataTable
        <OperationContract()>
        Function GetMasterAgentSpecialByPrimaryKey(ByVal BaseAgent As String, ByVal EntitledAgent As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterSpecialSdfDataTable
        <OperationContract()>
        Function GetNonSelectedScriptByRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable
        <OperationContract()>
        Function GetPaymentFileView(ByVal BatchID As String) As DsProAgyBo.sp_GetPaymentFileViewDataTable
        ''' <summary>
        ''' rgMode is a plain Integer; the contract declares no enumeration that constrains its
        ''' values.
        ''' </summary>
        <OperationContract()>
        Function GetPaymentView(ByVal rgMode As Integer, ByVal CPCode As String, ByVal ProductID As String, ByVal deStartDate As Date, ByVal deEndDate As Date) As DsProAgyBo.sp_GetPaymentViewDataTable
        <OperationContract()>
        Function GetProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable
        <OperationContract()>
        Function GetSelectedIssueSize(ByVal StockCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFCP.aaAAAIssueSizeSdfDataTable
        ''' <summary>
        ''' arg0 is the only Date argument and is sent positionally under that name.
        ''' </summary>
        <OperationContract()>
        Function GetTotalAgentOutstandingPayment(ByVal arg0 As Date, ByVal AgentCode As String, ByVal ComAssetClass As String, ByVal BusinessType As String) As DsProAgyBo.spGetTotalAgentOutstandingPmtByCommClassDataTable
        ''' <summary>
        ''' Rank is an Integer here but a String in GetCommChartByPrimaryKey, so the two operations
        ''' expect different argument types for it.
        ''' </summary>
        <OperationContract()>
        Function GetTrailerCommByDateAgentCommRankNCurr(ByVal EffectiveDate As Date, ByVal AgentCom As String, ByVal Rank As Integer, ByVal Currency As String) As DsProAgyBo._AgentTrailerCommSdfDataTable
        <OperationContract()>
        Function GetUTFFundHouseByCPCode(ByVal CPCode As String) As dsSDFCP.aaUTFFundHouseSdfDataTable
        <OperationContract()>
        Function GetUTFTrailerCommByDateAgentCommNUTFComm(ByVal EffectiveDate As Date, ByVal AgentCommCat As String, ByVal UTFCommCat As String) As DsProAgyBo._AgentUTFTrailerCommSdfDataTable
        ''' <summary>
        ''' Only the two Strings cross the wire. No file content is sent by this operation.
        ''' </summary>
        <OperationContract()>
        Sub ImportAgentMiscCommTrn(ByVal BtnBrowse As String, ByVal SourceCombox As String)
        ''' <summary>
        ''' Sends a DataTable together with a single RevDate that applies to the whole table.
        ''' </summary>
        <OperationContract()>
        Sub RevAgentPayment(ByVal dt As DataTable, ByVal RevDate As Date)
        <OperationContract()>
        Function SettlePayment(ByVal PaymentFile As DataTable) As Boolean
        <OperationContract()>
        Sub UpdateaaAAAIssueSizeSdf(ByVal DTIssueSize As dsSDFCP.aaAAAIssueSizeSdfDataTable)
        <OperationContract()>
        Sub UpdateAgent(ByVal DTDataAgent As DsProAgyBo._AgentSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentAttributeSdf(ByVal l_AgdDT As DsProAgyBo._AgentAttributeSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentBaseRate(ByVal DTBaseRateCheck As DsProAgyBo._AgentBaseRateChartSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentCampaign(ByVal ValidateAgentCampaignSdfDT As DsProAgyBo._AgentCampaignSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentChargeCodeSdf(ByVal ChargeCode As DsProAgyBo._AgentChargeCodeSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentComCategory(ByVal AgentComCategorySDF As DsProAgyBo._AgentComCategorySdfDataTable)
        <OperationContract()>
        Sub UpdateAgentCommChart(ByVal DTCC As DsProAgyBo._AgentCommChartSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentLendingTagging(ByVal DTLending As DsProAgyBo._AgentLendingTaggingSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentLicenseInfo(ByVal DTLicense As DsProAgyBo._AgentLicenseInfoSdfDataTable)
        ''' <summary>
        ''' Takes an untyped DataTable, whereas AddAgentMiscCommTrn and DeleteAgentMiscCommTrn take
        ''' the typed _AgentMiscCommTrnDataTable.
        ''' </summary>
        <OperationContract()>
        Sub UpdateAgentMiscCommTrn(ByVal changes As DataTable)
        <OperationContract()>
        Sub UpdateAgentOtherCode(ByVal DTOtherCode As DsProAgyBo._AgentOthCodeMapSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentOvrHistory(ByVal dsAgentSaleComm As DsProAgyBo._AgentOverrideHistoryDataTable)
        <OperationContract()>
        Sub UpdateAgentPmtReference(ByVal dt As DataTable)
        <OperationContract()>
        Sub UpdateAgentProduct(ByVal DTDataAgentProduct As DsProAgyBo._AgentAssetClassSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentTrailerComm(ByVal TrailerCommList As DsProAgyBo._AgentTrailerCommSdfDataTable)
        <OperationContract()>
        Sub UpdateAgentUTFTrailerComm(ByVal dt As DsProAgyBo._AgentUTFTrailerCommSdfDataTable)
        <OperationContract()>
        Sub UpdateCounterParty(ByVal AAACounterParty As dsSDFCP.aaAAACounterPartySdfDataTable)
        <OperationContract()>
        Sub UpdateCustodian(ByVal DT As dsSDFCP.aaAAACustodianSdfDataTable)
        <OperationContract()>
        Sub UpdateFundCustodianTagging(ByVal dt As dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable)
        <OperationContract()>
        Sub UpdateIssuer(ByVal DT As dsSDFCP.aaAAAIssuerSdfDataTable)
        <OperationContract()>
        Sub UpdateMasterAgentHst(ByVal ActualTable As DsProAgyBo._AgentMasterHstDataTable)
        <OperationContract()>
        Sub UpdateMasterAgentSpecialSdf(ByVal DT As DsProAgyBo._AgentMasterSpecialSdfDataTable)
        ''' <summary>
        ''' Returns a Boolean, unlike the other Update operations, which are Subs. Passing
        ''' ProcessTypeID next to the table lets the service scope the update.
        ''' </summary>
        <OperationContract()>
        Function UpdateProcessSequenceSdf(ByVal DTS As DsProAgyBo._AgencyProcessSequenceSdfDataTable, ByVal ProcessTypeID As String) As Boolean
        ''' <summary>
        ''' Shares the PaymentFile DataTable argument with CancelPayment and SettlePayment but
        ''' returns no outcome.
        ''' </summary>
        <OperationContract()>
        Sub UpdateSettlementPayment(ByVal PaymentFile As DataTable)
        <OperationContract()>
        Sub UpdateUTFFundHouse(ByVal dt3Fundhouse As dsSDFCP.aaUTFFundHouseSdfDataTable)
        ''' <summary>
        ''' BatchID is the same kind of key that GetPaymentFileView takes, and the Boolean reports
        ''' the upload's outcome.
        ''' </summary>
        <OperationContract()>
        Function UploadAgentPaymentFileBatch(ByVal BatchID As String, ByVal PaymentUpload As DataTable) As Boolean
        ''' <summary>
        ''' Takes no filter and returns the same counterparty table type as the filtered reads
        ''' above.
        ''' </summary>
        <OperationContract()>
        Function GetCounterParty() As dsSDFCP.aaAAACounterPartySdfDataTable
    End Interface

End Namespace
