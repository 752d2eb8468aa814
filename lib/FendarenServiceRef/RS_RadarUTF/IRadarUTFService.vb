' Stand-in for the RadarUTFService service contract of the RS_RadarUTF service reference.
Imports System.ServiceModel

Namespace RS_RadarUTF

    <ServiceContract()>
    Partial Public Interface IRadarUTFService
        ''' <summary>
        ''' The interface is a WCF service contract, and each OperationContract method is one
        ''' operation. An operation's name and parameter names become element names in the message,
        ''' so renaming a method or parameter here without the same change on the service side
        ''' breaks the call. The DataTable returned here must carry a TableName, or WCF cannot
        ''' serialize it.
        ''' </summary>
        <OperationContract()>
        Function AddFeeAccrualToGrid(ByVal FundCode As String, ByVal FeeType As String, ByVal FeeCalcMethod As String, ByVal BaseValue As String, ByVal AssetClass As String, ByVal SettleCode As String, ByVal mmFormula As String, ByVal Fields As String, ByVal Cycle As String, ByVal Frequency As String, ByVal LeapYrMethod As String, ByVal Currency As String, ByVal Index As String) As DataTable
        ''' <summary>
        ''' The transaction IDs travel as one string, so the caller and the service must agree on
        ''' how the list is delimited.
        ''' </summary>
        <OperationContract()>
        Function CancelFOUTFTrn(ByVal TrnIDList As String) As Boolean
        ''' <summary>
        ''' Although this is a Sub, IsOneWay is not set, so the call is request-reply. The caller
        ''' waits for the reply, and the ByRef ErrMsg is overwritten with the value sent back.
        ''' </summary>
        <OperationContract()>
        Sub CancelIncomeDistEvent(ByVal selectedEvents As String, ByRef ErrMsg As String)
        ''' <summary>
        ''' A plain DataTable parameter needs a non-empty TableName, or serialization fails before
        ''' the request is sent. Msg comes back in the reply.
        ''' </summary>
        <OperationContract()>
        Function CancelInterSwitch(ByVal Data As DataTable, ByVal rgMode As Integer, ByRef Msg As String) As Boolean
        ''' <summary>
        ''' No value comes back, but the caller still blocks until the reply arrives. An unhandled
        ''' service error reaches the caller as a fault.
        ''' </summary>
        <OperationContract()>
        Sub DeleteIncomeDistMethodByStock(ByVal StockCode As String)
        <OperationContract()>
        Function EmailOrderSlip(ByVal FundGrpCode As String, ByVal Subject As String, ByVal SendTo As String, ByVal CC As String, ByVal Line1 As String, ByVal Line2 As String, ByVal Line3 As String, ByVal Line4 As String, ByVal Line5 As String, ByVal FileFormat As String) As String
        <OperationContract()>
        Function GenerateRSPDeductionFile(ByVal U_ID As String) As String
        ''' <summary>
        ''' Typed tables returned from the DsProUTFFo family are rebuilt on the receiving side. This
        ''' needs their public parameterless constructors.
        ''' </summary>
        <OperationContract()>
        Function GetaaUTFAttributeCodeSdfByAttributeCode(ByVal AttriCode As String) As DsProUTFFo.aaUTFAttributeCodeSdfDataTable
        <OperationContract()>
        Function GetaaUTFAttributeSdfByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As DsProUTFFo.aaUTFAttributeSdfDataTable
        <OperationContract()>
        Function GetAllProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable
        <OperationContract()>
        Function GetAtiveCampaignCode(ByVal TradeDate As Date, ByVal FundAgentCode As String) As String
        <OperationContract()>
        Function GetCompanyIDByStockCode(ByVal Stockcode As String) As String
        <OperationContract()>
        Function GetCrCnSummaryByValueDate(ByVal StartDate As Date, ByVal EndDate As Date, ByVal UTFUniverse As String, ByVal StockCode As String, ByVal UTFProcessGrp As String) As DsProUTFFo.pGetCrCnSumbyValueDateDataTable
        ''' <summary>
        ''' Returns a single Decimal rather than a table.
        ''' </summary>
        <OperationContract()>
        Function GetCurentUTFHolding(ByVal gccFundCode As String, ByVal StockCode As String) As Decimal
        ''' <summary>
        ''' The reply table has TotalUnits and TotalValues columns. Its row exposes both as Decimal
        ''' properties.
        ''' </summary>
        <OperationContract()>
        Function GetCurrentUnitsValueforRedemption(ByVal TradeDate As Date, ByVal FundCode As String, ByVal FundFrom As String, ByVal OrderID As String, ByVal AgentFrom As String, ByVal FundCompanyID As String) As DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
        <OperationContract()>
        Function GetCurUTFCorpList(ByVal TBasis As Boolean, ByVal TBasis2 As Date, ByVal Stock As String) As DsProUTFFo.pBoAAAPositionMstHstSelectUTFCurCorpDataTable
        ''' <summary>
        ''' The two year-style arguments are passed as String, not Date or Integer.
        ''' </summary>
        <OperationContract()>
        Function GetDailyIncomeDistribution(ByVal DailyStockCode As String, ByVal yyyy As String, ByVal yyyy2 As String) As DsProUTFFo.sp_tmpUTFDailyIncomeDistTrnGetDataDataTable
        <OperationContract()>
        Function GetDataAfterCorpEvt(ByVal TBasis As Integer, ByVal UnitMultiply As Decimal, ByVal CorpEvtDate As Date, ByVal CorpEvtCode As String, ByVal RoundingOpt As Integer, ByVal RoundingDecPoint As String) As DataTable
        <OperationContract()>
        Function GetDataByRSPNo(ByVal RSPNo As String) As DsProUTFFo.aaUTFRSPSdfDataTable
        ''' <summary>
        ''' The result is sp_UTFGetOrderDetailsDataTable, whose rows have no typed properties.
        ''' Callers read its columns by name.
        ''' </summary>
        <OperationContract()>
        Function GetDataByValueDateNStockCode(ByVal TranMode As String, ByVal ValueDate As Date, ByVal StockCode As String, ByVal Cycle As Integer, ByVal UTFProcessGrp As String, ByVal FundCode As String, ByVal FundCoID As String) As DsProUTFFo.sp_UTFGetOrderDetailsDataTable
        <OperationContract()>
        Function GetDefBankAccNo(ByVal Fund As String) As String
        ''' <summary>
        ''' Two ByRef strings, msgCode and msgDesc, come back with the reply, as well as the Boolean
        ''' result.
        ''' </summary>
        <OperationContract()>
        Function EditOrReverseUTFTran(ByVal dt As DataTable, ByVal AccDate As Date, ByVal ActionType As Integer, ByVal ReturnUpFrontCharge As Boolean, ByRef msgCode As String, ByRef msgDesc As String) As Boolean
        <OperationContract()>
        Function GetEditnReversalView(ByVal EStartDate As Date, ByVal EEndDate As Date, ByVal Fund As String, ByVal Stock As String, ByVal Agent As String, ByVal OrderCode As String, ByVal ceActionType As Integer) As DataTable
        <OperationContract()>
        Function GetFoUTFLoadDataOrder(ByVal FundGrpCode As String) As DsProUTFFo.FoUTFLoaddataorderDataTable
        <OperationContract()>
        Function GetFoUTFPositionTrnForTranApproval(ByVal DtBizDate As Date) As DsProUTFFo.pGetFoUTFTranApprovalByTradeDateDataTable
        <OperationContract()>
        Function GetFOUTFSwitchTrnByUser() As DsProUTFFo.pFoUTFSwitchTrnDataTable
        <OperationContract()>
        Function GetFOUTFTrnByBreachID(ByVal BreachID As String) As DsProUTFFo.FoUTFPositionTrnDataTable
        <OperationContract()>
        Function GetFOUTFTrnByGrpID(ByVal SwitchGrpID As String) As DsProUTFFo.FoUTFPositionTrnDataTable
        <OperationContract()>
        Function GetFOUTFTrnByOrderID(ByVal OrderID As String) As DsProUTFFo.FoUTFPositionTrnDataTable
        <OperationContract()>
        Function GetFOUTFTrnByTrnID(ByVal TrnID As String) As DsProUTFFo.FoUTFPositionTrnDataTable
        <OperationContract()>
        Function GetIncomeDistEventByID(ByVal EventID As String) As DsProUTFFo.aaUTFIncomeDistEventDataTable
        <OperationContract()>
        Function GetIncomeDistEventByExDate(ByVal ExDate As Date) As DsProUTFFo.aaUTFIncomeDistEventDataTable
        <OperationContract()>
        Function GetIncomeDistEventByStock(ByVal StockCode As String) As DsProUTFFo.aaUTFIncomeDistEventDataTable
        ''' <summary>
        ''' Takes the same table type that GetIncomeDistEventByID, GetIncomeDistEventByExDate and
        ''' GetIncomeDistEventByStock return. A table fetched from one of them can be edited and
        ''' sent back unchanged in shape.
        ''' </summary>
        <OperationContract()>
        Sub UpdateIncomeDistEvent(ByVal objDt As DsProUTFFo.aaUTFIncomeDistEventDataTable)
        ''' <summary>
        ''' Uses the same selectedEvents string and ByRef ErrMsg pattern as CancelIncomeDistEvent
        ''' and ResetIncomeDist, and also returns a Boolean.
        ''' </summary>
        <OperationContract()>
        Function GenerateIncomeDist(ByVal selectedEvents As String, ByRef ErrMsg As String) As Boolean
        <OperationContract()>
        Function ResetIncomeDist(ByVal selectedEvents As String, ByRef ErrMsg As String) As Boolean
        <OperationContract()>
        Function GetIncomeDistMethodByFundByStock(ByVal FundCode As String, ByVal StockCode As String) As DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable
        ''' <summary>
        ''' Rate and Units come back through ByRef Double parameters instead of a return value.
        ''' calcDistPerUnit goes out as Decimal.
        ''' </summary>
        <OperationContract()>
        Sub GetIncomeDistUnitbyStock(ByVal StockCode As String, ByVal EntitlementDate As Date, ByVal arg2 As String, ByVal calcDistPerUnit As Decimal, ByRef Rate As Double, ByRef Units As Double, ByVal CashEPF As String, ByVal CompanyID As String)
        <OperationContract()>
        Function GetNonSelectedScriptByRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable
        <OperationContract()>
        Function GetProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable
        ''' <summary>
        ''' The reply table has ValueDate and LastValueDate columns. Its row class types ValueDate
        ''' but leaves LastValueDate to the indexer.
        ''' </summary>
        <OperationContract()>
        Function GetStockPriceView(ByVal ValueDate As Date, ByVal LastValueDate As Date, ByVal StockCodeI As String, ByVal FundHouse As String) As DsProUTFFo.sp_UTFGetStockPriceDataTable
        <OperationContract()>
        Function GetUnitPricesTrnbyStockValuedate(ByVal StockCode As String, ByVal ValueDate As Date) As DsProUTFFo.BoUTFUnitPricesTrnDataTable
        <OperationContract()>
        Function GetUnitPricesTrnbyStockValuedateRange(ByVal StockCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FundHouse As String) As DsProUTFFo.BoUTFUnitPricesTrnDataTable
        <OperationContract()>
        Function GetUnitRounding(ByVal FundCode As String) As Integer
        <OperationContract()>
        Function GetUnitTransferByGroupID(ByVal UTFGroupID As String) As DsProUTFFo.sp_GetUnitTransferByDateNGroupIDDataTable
        ''' <summary>
        ''' GrossProceed is sent as Double, while the amount columns of the returned table are
        ''' Decimal. The table also carries a String sErrMsg column.
        ''' </summary>
        <OperationContract()>
        Function GetUTFCommisionChargesRate(ByVal ValueDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByVal AccountCode As String, ByVal CampaignCode As String, ByVal GrossProceed As Double, ByVal TrnCode As String, ByVal Override As Boolean, ByVal UpfrontRate As Decimal) As DsProUTFFo.sp_GetCommisionChargesRateDataTable
        <OperationContract()>
        Function GetUTFEditingByqTrnCode(ByVal Mode As String) As DsProUTFFo.sp_UTFGetInterSwitchEditingDataTable
        <OperationContract()>
        Function GetUTFEntryView(ByVal Acc As String, ByVal FundCode As String, ByVal StartDate As String, ByVal EndDate As String) As DataTable
        <OperationContract()>
        Function GetUTFEvtDeclareIDLookUp(ByVal EvtDeclareID As String) As DsProUTFFo.aaUTFCorporateEventDataTable
        <OperationContract()>
        Function GetUTFFOListing(ByVal CPCode As String, ByVal AccType As String, ByVal TrnType As String, ByVal UploadedFlag As String) As DsProUTFFo.spUTFFoListingDataTable
        ''' <summary>
        ''' This operation has sixteen parameters, several with positional names such as arg1 and
        ''' arg13. WCF matches them by name in the message, so changing any name here must be
        ''' matched on the service side.
        ''' </summary>
        <OperationContract()>
        Function GetUTFMatchingData(ByVal StockCode As String, ByVal arg1 As String, ByVal ValueDate As Date, ByVal TranMode As String, ByVal AccountType As String, ByVal arg5 As String, ByVal arg6 As Boolean, ByVal calcFinalPrice As String, ByVal CPCode As String, ByVal TrnCode As String, ByVal OrderID As String, ByVal MatchSwitchPair As Boolean, ByVal StockCode_UI As String, ByVal arg13 As Boolean, ByVal calcFinalPrice_UI As String, ByVal ValueDate_UI As Date) As DsProUTFFo.spUTFMatchingProcessDataTable
        <OperationContract()>
        Function GetUTFMatchingDataEdit(ByVal TrnCode As String, ByVal arg1 As String, ByVal CPCode As String, ByVal StockCode As String, ByVal arg4 As Integer, ByVal arg5 As Integer, ByVal OrderID As String) As DsProUTFFo.spUTFMatchingProcessEditDataTable
        <OperationContract()>
        Function GetUTFMatchingRetailData(ByVal StockCode As String, ByVal arg1 As Date, ByVal ValueDate As Date, ByVal TranMode As String, ByVal AccountType As String, ByVal arg5 As String, ByVal arg6 As Boolean, ByVal CalcRetailPrice As String, ByVal CPCode As String, ByVal TrnCode As String, ByVal OrderID As String, ByVal calcSumUnits As String, ByVal calcSumGrossProceed As String, ByVal calcSumUpfrontCharge As String, ByVal calcSumServiceFee As String, ByVal calcSumBankCharges As String, ByVal calcSumNetInvAmt As String, ByVal calcFinalPrice As String, ByVal CalcSumGSTAmount As String) As DsProUTFFo.spUTFMatchingProcessRetailDataTable
        ''' <summary>
        ''' Rows from the returned table can be sent back through
        ''' UpdateFoUTFPositionTrnOrderIDByTrnID, which takes the same table type.
        ''' </summary>
        <OperationContract()>
        Function GetUTFOrderByFundHouseNTradeDt(ByVal TradeDate As Date, ByVal CPCode As String, ByVal BizDate As Date, ByVal StockCode As String, ByVal arg4 As Integer, ByVal FundCoID As String, ByVal arg6 As String, ByVal arg7 As String, ByVal UTFProcessGrpID As String) As DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable
        <OperationContract()>
        Function GetUTFProcessGrpByID(ByVal UTFProcessGrp As String) As DsProUTFFo.BoUTFProcessGrpSdfDataTable
        <OperationContract()>
        Function getUTFSecurity(ByVal StockCode As String) As DsProUTFFo.aaUTFSecurityPdfDataTable
        <OperationContract()>
        Function getUTFSecurityByStockCodeFundHouse(ByVal StockCodeI As String, ByVal FundHouse As String) As DsProUTFFo.aaUTFSecurityPdfDataTable
        <OperationContract()>
        Function GetUTFSetProcessAccDate(ByVal AccDate As Date, ByVal GetBoBizDate As Date, ByVal qFundCode As String) As DsProUTFFo.fn_UTFSetProcessAccDateDataTable
        ''' <summary>
        ''' Returns a single Date computed by the service from the fund, agent, transaction code and
        ''' value date.
        ''' </summary>
        <OperationContract()>
        Function GetUTFSettDate(ByVal FundCode As String, ByVal AgentCode As String, ByVal TrnCode As String, ByVal ValueDate As Date, ByVal arg4 As Integer) As Date
        ''' <summary>
        ''' Price is a plain DataTable, so it must carry a TableName to serialize. The result comes
        ''' back as a String.
        ''' </summary>
        <OperationContract()>
        Function PriceUpload(ByVal FundHouse As String, ByVal Mode As String, ByVal Price As DataTable) As String
        ''' <summary>
        ''' Both DataTable parameters need a TableName set before the call, or the request cannot be
        ''' serialized.
        ''' </summary>
        <OperationContract()>
        Function ProcessRSPUploadBatch(ByVal Uploaded As DataTable, ByVal rawUploadFileDt As DataTable, ByVal BizDate As Date, ByVal g_dtDefaultDate As Date) As Boolean
        <OperationContract()>
        Function SaveDailyIncomeDist(ByVal WorkByUser As DataTable, ByVal DailyExDateFrom As Date, ByVal DailyExDateTo As Date, ByVal DailyReinvestDate As Date, ByVal NO As String, ByRef Msg As String) As Boolean
        <OperationContract()>
        Function SaveManualIncomeDist(ByVal DTManualIncDist As DataTable, ByVal ManualEventID As String, ByRef AppMsg As String) As Boolean
        <OperationContract()>
        Function SaveUTFEntry(ByVal ReturnValue As DataTable, ByRef r_sErrMsg As String) As Boolean
        ''' <summary>
        ''' Takes FoUTFPositionTrnDataTable, the type returned by the GetFOUTFTrnBy operations and
        ''' also taken by UpdateFoUTFPositionTrn.
        ''' </summary>
        <OperationContract()>
        Function SaveUTFFoTrn(ByVal dt As DsProUTFFo.FoUTFPositionTrnDataTable, ByVal OrderIDText As String) As Boolean
        ''' <summary>
        ''' Takes the table type returned by GetUTFMatchingRetailData. psMsg comes back in the
        ''' reply.
        ''' </summary>
        <OperationContract()>
        Function SaveUTFMatchingRetailTrn(ByVal Saving_DT As DsProUTFFo.spUTFMatchingProcessRetailDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String, ByRef psMsg As String) As Boolean
        ''' <summary>
        ''' Takes the table type returned by GetUTFMatchingData, with the same CASH, ValueDate,
        ''' SettleDate and SettleGroup arguments as the retail and edit save operations.
        ''' </summary>
        <OperationContract()>
        Sub SaveUTFMatchingTrn(ByVal Data As DsProUTFFo.spUTFMatchingProcessDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String)
        ''' <summary>
        ''' Takes the table type returned by GetUTFMatchingDataEdit.
        ''' </summary>
        <OperationContract()>
        Sub SaveUTFMatchingTrnEdit(ByVal Selected As DsProUTFFo.spUTFMatchingProcessEditDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String)
        <OperationContract()>
        Sub SaveUTFSwitchTrn(ByVal DTFundSwitch As DataTable)
        ''' <summary>
        ''' Returns a typed table and takes eighteen parameters, most of them Decimal totals. The
        ''' first is positional and named arg0.
        ''' </summary>
        <OperationContract()>
        Function SimulateIncomeDistribution(ByVal arg0 As String, ByVal StockCode As String, ByVal EntitlementDate As Date, ByVal ReinvestDate As Date, ByVal GrossDistPerUnit As Decimal, ByVal TotalUnits As Decimal, ByVal NewUnitPrice As Decimal, ByVal Status As String, ByVal TotDE As Decimal, ByVal TotTaxableInc As Decimal, ByVal TotLocTax As Decimal, ByVal TotForTax As Decimal, ByVal TotNonAllowExp As Decimal, ByVal TotNonTaxableInc As Decimal, ByVal WTHTaxRate As Decimal, ByVal WTHUnit As Decimal, ByVal CashEPF As String, ByVal CompanyID As String) As DsProUTFFo.spSimulateIncomeDistributionDataTable
        ''' <summary>
        ''' Returns an Integer, with ErrMsg coming back ByRef.
        ''' </summary>
        <OperationContract()>
        Function TransferUTFCorpEvt(ByVal After As DataTable, ByVal TranCode As String, ByVal Stock As String, ByVal ExDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal MemoEditRemarks As String, ByVal TBasis As Integer, ByVal EvtID As String, ByVal ratio As Decimal, ByVal CalcPrice As String, ByRef ErrMsg As String) As Integer
        <OperationContract()>
        Sub UpdateaaUTFAttributeSdf(ByVal objUTFAttributeSDFDT As DsProUTFFo.aaUTFAttributeSdfDataTable)
        <OperationContract()>
        Sub UpdateBoUTFUnitPrices(ByVal DTBOUnitPricesTrn As DsProUTFFo.BoUTFUnitPricesTrnDataTable)
        <OperationContract()>
        Sub UpdateFoUTFPositionTrn(ByVal UTFData As DsProUTFFo.FoUTFPositionTrnDataTable)
        ''' <summary>
        ''' ValueDate is passed as a String here, while most other operations take it as Date, so
        ''' the caller must format it as the service expects.
        ''' </summary>
        <OperationContract()>
        Function UpdateFoUTFPositionTrnOrderIDByTrnID(ByVal selectedUTFOrders As DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable, ByVal Action As String, ByVal ValueDate As String, ByRef ErrMsg As String) As Boolean
        <OperationContract()>
        Sub UpdateFoUTFPositionTrnStatusByTrnID(ByVal Status As String, ByVal qUTFTrnID As String)
        <OperationContract()>
        Sub UpdateIncomeDistMethodSdf(ByVal objDt As DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable)
        <OperationContract()>
        Function UpdateInterSwitch(ByVal Data As DataTable, ByVal rgMode As Integer, ByRef Msg As String) As Boolean
        ''' <summary>
        ''' Takes the table type returned by GetProcessSequecebyRootScript,
        ''' GetAllProcessSequecebyRootScript and GetNonSelectedScriptByRootScript, together with the
        ''' ProcessTypeID they were read with.
        ''' </summary>
        <OperationContract()>
        Function UpdateProcessSequenceSdf(ByVal DTS As DsProUTFFo.BoUTFProcessSequenceSdfDataTable, ByVal ProcessTypeID As String) As Boolean
        <OperationContract()>
        Sub UpdateRSPSdf(ByVal DTRSPList As DsProUTFFo.aaUTFRSPSdfDataTable)
        <OperationContract()>
        Function UpdateUTFCorpEvt(ByVal aUTFCorporateEventDataTable As DsProUTFFo.aaUTFCorporateEventDataTable, ByVal NewRec As Boolean) As String
        <OperationContract()>
        Sub UpdateUTFProcessGrpData(ByVal UTFProcessGrp As String, ByVal CurSeq As Integer, ByVal bizdate As Date, ByVal ProcessDate As Date)
        ''' <summary>
        ''' Takes the table type returned by GetCrCnSummaryByValueDate, with ErrMsg sent back ByRef.
        ''' </summary>
        <OperationContract()>
        Function UploadCRCNToOP(ByVal DT As DsProUTFFo.pGetCrCnSumbyValueDateDataTable, ByRef ErrMsg As String) As Boolean
        <OperationContract()>
        Function UploadIMERFile(ByVal dt As DataTable, ByVal U_ID As String) As Integer
        ''' <summary>
        ''' Four ByRef strings come back with the reply: Message, LogID, RtnWarningScript and
        ''' RtnWarning. Each one overwrites the caller's variable.
        ''' </summary>
        <OperationContract()>
        Function UTFBatchProcess(ByVal UTFProcessGrp As String, ByVal qScriptID As String, ByRef Message As String, ByRef LogID As String, ByRef RtnWarningScript As String, ByRef RtnWarning As String) As Boolean
    End Interface

End Namespace
