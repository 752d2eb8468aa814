' Stand-in for the RadarUTFService client of the RS_RadarUTF service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarUTF

    Partial Public Class RadarUTFServiceClient
        Inherits ClientBase(Of IRadarUTFService)
        Implements IRadarUTFService

        ''' <summary>
        ''' Takes the binding and endpoint address from the caller instead of reading an endpoint
        ''' from configuration. The base class builds its channel factory from these two values, so
        ''' both must describe an endpoint that exposes IRadarUTFService.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            ' The channel is not opened here. The base class creates and opens it on the first use
            ' of Channel, so connection or binding errors show up at the first operation call, not
            ' when the client is constructed.
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Forwards all thirteen fee-accrual arguments in declaration order and returns the table
        ''' from the reply. Each value, even numeric-looking ones such as BaseValue, travels as a
        ''' string, and this client neither converts nor checks any of them.
        ''' </summary>
        Public Function AddFeeAccrualToGrid(ByVal FundCode As String, ByVal FeeType As String, ByVal FeeCalcMethod As String, ByVal BaseValue As String, ByVal AssetClass As String, ByVal SettleCode As String, ByVal mmFormula As String, ByVal Fields As String, ByVal Cycle As String, ByVal Frequency As String, ByVal LeapYrMethod As String, ByVal Currency As String, ByVal Index As String) As DataTable Implements IRadarUTFService.AddFeeAccrualToGrid
            Return Channel.AddFeeAccrualToGrid(FundCode, FeeType, FeeCalcMethod, BaseValue, AssetClass, SettleCode, mmFormula, Fields, Cycle, Frequency, LeapYrMethod, Currency, Index)
        End Function

        ''' <summary>
        ''' TrnIDList goes to the service as one string. The client does not split or validate the
        ''' IDs it holds, and the Boolean comes straight from the service's reply.
        ''' </summary>
        Public Function CancelFOUTFTrn(ByVal TrnIDList As String) As Boolean Implements IRadarUTFService.CancelFOUTFTrn
            Return Channel.CancelFOUTFTrn(TrnIDList)
        End Function

        ''' <summary>
        ''' ErrMsg is ByRef, so WCF writes the reply's value back into the caller's variable once
        ''' the call returns. Any text the caller put there beforehand is replaced, and it can come
        ''' back as Nothing.
        ''' </summary>
        Public Sub CancelIncomeDistEvent(ByVal selectedEvents As String, ByRef ErrMsg As String) Implements IRadarUTFService.CancelIncomeDistEvent
            Channel.CancelIncomeDistEvent(selectedEvents, ErrMsg)
        End Sub

        ''' <summary>
        ''' Data is serialized with its rows into the request. Msg comes back by reference next to
        ''' the Boolean result, so a False result and its explanation arrive together.
        ''' </summary>
        Public Function CancelInterSwitch(ByVal Data As DataTable, ByVal rgMode As Integer, ByRef Msg As String) As Boolean Implements IRadarUTFService.CancelInterSwitch
            Return Channel.CancelInterSwitch(Data, rgMode, Msg)
        End Function

        ''' <summary>
        ''' There is no return value, so this client can signal a failure only through an exception
        ''' from the channel, such as a fault raised by the service.
        ''' </summary>
        Public Sub DeleteIncomeDistMethodByStock(ByVal StockCode As String) Implements IRadarUTFService.DeleteIncomeDistMethodByStock
            Channel.DeleteIncomeDistMethodByStock(StockCode)
        End Sub

        ''' <summary>
        ''' The address fields and the five Line arguments are forwarded unchanged, with no check on
        ''' SendTo or CC here. The result is a string rather than a Boolean, so success has to be
        ''' read from its content.
        ''' </summary>
        Public Function EmailOrderSlip(ByVal FundGrpCode As String, ByVal Subject As String, ByVal SendTo As String, ByVal CC As String, ByVal Line1 As String, ByVal Line2 As String, ByVal Line3 As String, ByVal Line4 As String, ByVal Line5 As String, ByVal FileFormat As String) As String Implements IRadarUTFService.EmailOrderSlip
            Return Channel.EmailOrderSlip(FundGrpCode, Subject, SendTo, CC, Line1, Line2, Line3, Line4, Line5, FileFormat)
        End Function

        ''' <summary>
        ''' U_ID is the only input, and the returned string is handed back without any processing.
        ''' </summary>
        Public Function GenerateRSPDeductionFile(ByVal U_ID As String) As String Implements IRadarUTFService.GenerateRSPDeductionFile
            Return Channel.GenerateRSPDeductionFile(U_ID)
        End Function

        ''' <summary>
        ''' The typed table in the reply is deserialized into a fresh instance. Editing it changes
        ''' nothing on the service until it is passed to a call that sends it.
        ''' </summary>
        Public Function GetaaUTFAttributeCodeSdfByAttributeCode(ByVal AttriCode As String) As DsProUTFFo.aaUTFAttributeCodeSdfDataTable Implements IRadarUTFService.GetaaUTFAttributeCodeSdfByAttributeCode
            Return Channel.GetaaUTFAttributeCodeSdfByAttributeCode(AttriCode)
        End Function

        ''' <summary>
        ''' Both keys are strings and go out as given, so matching rules such as case or padding
        ''' depend entirely on the service.
        ''' </summary>
        Public Function GetaaUTFAttributeSdfByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As DsProUTFFo.aaUTFAttributeSdfDataTable Implements IRadarUTFService.GetaaUTFAttributeSdfByAttributeCodeNAttribute
            Return Channel.GetaaUTFAttributeSdfByAttributeCodeNAttribute(AttributeCode, Attribute)
        End Function

        ''' <summary>
        ''' This read, GetProcessSequecebyRootScript and GetNonSelectedScriptByRootScript are all
        ''' keyed only by ProcessTypeID and return the same table type. UpdateProcessSequenceSdf
        ''' accepts that type back.
        ''' </summary>
        Public Function GetAllProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable Implements IRadarUTFService.GetAllProcessSequecebyRootScript
            Return Channel.GetAllProcessSequecebyRootScript(ProcessTypeID)
        End Function

        ''' <summary>
        ''' TradeDate is sent as a full Date value, and the client does not strip any time part
        ''' before the call.
        ''' </summary>
        Public Function GetAtiveCampaignCode(ByVal TradeDate As Date, ByVal FundAgentCode As String) As String Implements IRadarUTFService.GetAtiveCampaignCode
            Return Channel.GetAtiveCampaignCode(TradeDate, FundAgentCode)
        End Function

        Public Function GetCompanyIDByStockCode(ByVal Stockcode As String) As String Implements IRadarUTFService.GetCompanyIDByStockCode
            Return Channel.GetCompanyIDByStockCode(Stockcode)
        End Function

        ''' <summary>
        ''' StartDate and EndDate are passed as separate values, with no check here that StartDate
        ''' is not after EndDate. The result's table type is the one UploadCRCNToOP takes.
        ''' </summary>
        Public Function GetCrCnSummaryByValueDate(ByVal StartDate As Date, ByVal EndDate As Date, ByVal UTFUniverse As String, ByVal StockCode As String, ByVal UTFProcessGrp As String) As DsProUTFFo.pGetCrCnSumbyValueDateDataTable Implements IRadarUTFService.GetCrCnSummaryByValueDate
            Return Channel.GetCrCnSummaryByValueDate(StartDate, EndDate, UTFUniverse, StockCode, UTFProcessGrp)
        End Function

        ''' <summary>
        ''' The result is a Decimal taken from the reply. If the service faults, the exception
        ''' propagates to the caller rather than turning into a zero holding.
        ''' </summary>
        Public Function GetCurentUTFHolding(ByVal gccFundCode As String, ByVal StockCode As String) As Decimal Implements IRadarUTFService.GetCurentUTFHolding
            Return Channel.GetCurentUTFHolding(gccFundCode, StockCode)
        End Function

        ''' <summary>
        ''' All six arguments are positional. The three strings FundFrom, OrderID and AgentFrom sit
        ''' next to one another, so swapping two of them at a call site still compiles.
        ''' </summary>
        Public Function GetCurrentUnitsValueforRedemption(ByVal TradeDate As Date, ByVal FundCode As String, ByVal FundFrom As String, ByVal OrderID As String, ByVal AgentFrom As String, ByVal FundCompanyID As String) As DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable Implements IRadarUTFService.GetCurrentUnitsValueforRedemption
            Return Channel.GetCurrentUnitsValueforRedemption(TradeDate, FundCode, FundFrom, OrderID, AgentFrom, FundCompanyID)
        End Function

        ''' <summary>
        ''' TBasis is Boolean here, while GetDataAfterCorpEvt and TransferUTFCorpEvt take a TBasis
        ''' of type Integer. Values cannot be shared between these calls without converting them.
        ''' </summary>
        Public Function GetCurUTFCorpList(ByVal TBasis As Boolean, ByVal TBasis2 As Date, ByVal Stock As String) As DsProUTFFo.pBoAAAPositionMstHstSelectUTFCurCorpDataTable Implements IRadarUTFService.GetCurUTFCorpList
            Return Channel.GetCurUTFCorpList(TBasis, TBasis2, Stock)
        End Function

        ''' <summary>
        ''' yyyy and yyyy2 are plain strings, so no format or range is enforced before they reach
        ''' the service.
        ''' </summary>
        Public Function GetDailyIncomeDistribution(ByVal DailyStockCode As String, ByVal yyyy As String, ByVal yyyy2 As String) As DsProUTFFo.sp_tmpUTFDailyIncomeDistTrnGetDataDataTable Implements IRadarUTFService.GetDailyIncomeDistribution
            Return Channel.GetDailyIncomeDistribution(DailyStockCode, yyyy, yyyy2)
        End Function

        ''' <summary>
        ''' RoundingOpt is an Integer and RoundingDecPoint a string, while UnitMultiply is Decimal.
        ''' The client passes all three unchanged, so all rounding is left to the service.
        ''' </summary>
        Public Function GetDataAfterCorpEvt(ByVal TBasis As Integer, ByVal UnitMultiply As Decimal, ByVal CorpEvtDate As Date, ByVal CorpEvtCode As String, ByVal RoundingOpt As Integer, ByVal RoundingDecPoint As String) As DataTable Implements IRadarUTFService.GetDataAfterCorpEvt
            Return Channel.GetDataAfterCorpEvt(TBasis, UnitMultiply, CorpEvtDate, CorpEvtCode, RoundingOpt, RoundingDecPoint)
        End Function

        ''' <summary>
        ''' The returned table type is the one UpdateRSPSdf sends back, so a read, edit and update
        ''' cycle can reuse the same instance.
        ''' </summary>
        Public Function GetDataByRSPNo(ByVal RSPNo As String) As DsProUTFFo.aaUTFRSPSdfDataTable Implements IRadarUTFService.GetDataByRSPNo
            Return Channel.GetDataByRSPNo(RSPNo)
        End Function

        ''' <summary>
        ''' Cycle is an Integer and the other filters are strings or a Date. Every filter is sent,
        ''' and the client applies no defaults of its own.
        ''' </summary>
        Public Function GetDataByValueDateNStockCode(ByVal TranMode As String, ByVal ValueDate As Date, ByVal StockCode As String, ByVal Cycle As Integer, ByVal UTFProcessGrp As String, ByVal FundCode As String, ByVal FundCoID As String) As DsProUTFFo.sp_UTFGetOrderDetailsDataTable Implements IRadarUTFService.GetDataByValueDateNStockCode
            Return Channel.GetDataByValueDateNStockCode(TranMode, ValueDate, StockCode, Cycle, UTFProcessGrp, FundCode, FundCoID)
        End Function

        Public Function GetDefBankAccNo(ByVal Fund As String) As String Implements IRadarUTFService.GetDefBankAccNo
            Return Channel.GetDefBankAccNo(Fund)
        End Function

        ''' <summary>
        ''' Two ByRef outputs, msgCode and msgDesc, are overwritten from the reply. ActionType is an
        ''' Integer whose meaning this client does not interpret.
        ''' </summary>
        Public Function EditOrReverseUTFTran(ByVal dt As DataTable, ByVal AccDate As Date, ByVal ActionType As Integer, ByVal ReturnUpFrontCharge As Boolean, ByRef msgCode As String, ByRef msgDesc As String) As Boolean Implements IRadarUTFService.EditOrReverseUTFTran
            Return Channel.EditOrReverseUTFTran(dt, AccDate, ActionType, ReturnUpFrontCharge, msgCode, msgDesc)
        End Function

        ''' <summary>
        ''' ceActionType is an Integer here, as is ActionType in EditOrReverseUTFTran. The five
        ''' string filters go out exactly as supplied.
        ''' </summary>
        Public Function GetEditnReversalView(ByVal EStartDate As Date, ByVal EEndDate As Date, ByVal Fund As String, ByVal Stock As String, ByVal Agent As String, ByVal OrderCode As String, ByVal ceActionType As Integer) As DataTable Implements IRadarUTFService.GetEditnReversalView
            Return Channel.GetEditnReversalView(EStartDate, EEndDate, Fund, Stock, Agent, OrderCode, ceActionType)
        End Function

        ''' <summary>
        ''' FundGrpCode is the only filter, and the typed table from the reply is returned without
        ''' change.
        ''' </summary>
        Public Function GetFoUTFLoadDataOrder(ByVal FundGrpCode As String) As DsProUTFFo.FoUTFLoaddataorderDataTable Implements IRadarUTFService.GetFoUTFLoadDataOrder
            Return Channel.GetFoUTFLoadDataOrder(FundGrpCode)
        End Function

        ''' <summary>
        ''' Only the business date is sent, so every other selection is left to the service.
        ''' </summary>
        Public Function GetFoUTFPositionTrnForTranApproval(ByVal DtBizDate As Date) As DsProUTFFo.pGetFoUTFTranApprovalByTradeDateDataTable Implements IRadarUTFService.GetFoUTFPositionTrnForTranApproval
            Return Channel.GetFoUTFPositionTrnForTranApproval(DtBizDate)
        End Function

        ''' <summary>
        ''' No argument is sent, so this client passes no user identity. Any per-user selection
        ''' depends on what the channel or the service supplies.
        ''' </summary>
        Public Function GetFOUTFSwitchTrnByUser() As DsProUTFFo.pFoUTFSwitchTrnDataTable Implements IRadarUTFService.GetFOUTFSwitchTrnByUser
            Return Channel.GetFOUTFSwitchTrnByUser()
        End Function

        ''' <summary>
        ''' This lookup and the three that follow return FoUTFPositionTrnDataTable, the same type
        ''' that SaveUTFFoTrn and UpdateFoUTFPositionTrn accept.
        ''' </summary>
        Public Function GetFOUTFTrnByBreachID(ByVal BreachID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByBreachID
            Return Channel.GetFOUTFTrnByBreachID(BreachID)
        End Function

        Public Function GetFOUTFTrnByGrpID(ByVal SwitchGrpID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByGrpID
            Return Channel.GetFOUTFTrnByGrpID(SwitchGrpID)
        End Function

        ''' <summary>
        ''' OrderID travels as a single string key, and an unknown ID simply yields whatever table
        ''' the service returns.
        ''' </summary>
        Public Function GetFOUTFTrnByOrderID(ByVal OrderID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByOrderID
            Return Channel.GetFOUTFTrnByOrderID(OrderID)
        End Function

        Public Function GetFOUTFTrnByTrnID(ByVal TrnID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByTrnID
            Return Channel.GetFOUTFTrnByTrnID(TrnID)
        End Function

        ''' <summary>
        ''' This lookup and the two that follow return aaUTFIncomeDistEventDataTable, the type
        ''' UpdateIncomeDistEvent takes back.
        ''' </summary>
        Public Function GetIncomeDistEventByID(ByVal EventID As String) As DsProUTFFo.aaUTFIncomeDistEventDataTable Implements IRadarUTFService.GetIncomeDistEventByID
            Return Channel.GetIncomeDistEventByID(EventID)
        End Function

        Public Function GetIncomeDistEventByExDate(ByVal ExDate As Date) As DsProUTFFo.aaUTFIncomeDistEventDataTable Implements IRadarUTFService.GetIncomeDistEventByExDate
            Return Channel.GetIncomeDistEventByExDate(ExDate)
        End Function

        Public Function GetIncomeDistEventByStock(ByVal StockCode As String) As DsProUTFFo.aaUTFIncomeDistEventDataTable Implements IRadarUTFService.GetIncomeDistEventByStock
            Return Channel.GetIncomeDistEventByStock(StockCode)
        End Function

        ''' <summary>
        ''' The whole typed table is serialized. Which rows the service acts on is decided by the
        ''' service, not filtered here by row state.
        ''' </summary>
        Public Sub UpdateIncomeDistEvent(ByVal objDt As DsProUTFFo.aaUTFIncomeDistEventDataTable) Implements IRadarUTFService.UpdateIncomeDistEvent
            Channel.UpdateIncomeDistEvent(objDt)
        End Sub

        ''' <summary>
        ''' This method shares its argument shape with CancelIncomeDistEvent and ResetIncomeDist: a
        ''' single selectedEvents string plus a ByRef ErrMsg. It adds a Boolean result.
        ''' </summary>
        Public Function GenerateIncomeDist(ByVal selectedEvents As String, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.GenerateIncomeDist
            Return Channel.GenerateIncomeDist(selectedEvents, ErrMsg)
        End Function

        Public Function ResetIncomeDist(ByVal selectedEvents As String, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.ResetIncomeDist
            Return Channel.ResetIncomeDist(selectedEvents, ErrMsg)
        End Function

        ''' <summary>
        ''' The fund and stock codes both go out as strings, and the typed result matches what
        ''' UpdateIncomeDistMethodSdf takes.
        ''' </summary>
        Public Function GetIncomeDistMethodByFundByStock(ByVal FundCode As String, ByVal StockCode As String) As DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable Implements IRadarUTFService.GetIncomeDistMethodByFundByStock
            Return Channel.GetIncomeDistMethodByFundByStock(FundCode, StockCode)
        End Function

        ''' <summary>
        ''' As a Sub, it returns its results only through the ByRef Doubles Rate and Units, which
        ''' are overwritten from the reply. calcDistPerUnit is an input Decimal, not an output.
        ''' </summary>
        Public Sub GetIncomeDistUnitbyStock(ByVal StockCode As String, ByVal EntitlementDate As Date, ByVal arg2 As String, ByVal calcDistPerUnit As Decimal, ByRef Rate As Double, ByRef Units As Double, ByVal CashEPF As String, ByVal CompanyID As String) Implements IRadarUTFService.GetIncomeDistUnitbyStock
            Channel.GetIncomeDistUnitbyStock(StockCode, EntitlementDate, arg2, calcDistPerUnit, Rate, Units, CashEPF, CompanyID)
        End Sub

        Public Function GetNonSelectedScriptByRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable Implements IRadarUTFService.GetNonSelectedScriptByRootScript
            Return Channel.GetNonSelectedScriptByRootScript(ProcessTypeID)
        End Function

        Public Function GetProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable Implements IRadarUTFService.GetProcessSequecebyRootScript
            Return Channel.GetProcessSequecebyRootScript(ProcessTypeID)
        End Function

        ''' <summary>
        ''' ValueDate and LastValueDate are independent arguments, and the client does not check
        ''' their order.
        ''' </summary>
        Public Function GetStockPriceView(ByVal ValueDate As Date, ByVal LastValueDate As Date, ByVal StockCodeI As String, ByVal FundHouse As String) As DsProUTFFo.sp_UTFGetStockPriceDataTable Implements IRadarUTFService.GetStockPriceView
            Return Channel.GetStockPriceView(ValueDate, LastValueDate, StockCodeI, FundHouse)
        End Function

        Public Function GetUnitPricesTrnbyStockValuedate(ByVal StockCode As String, ByVal ValueDate As Date) As DsProUTFFo.BoUTFUnitPricesTrnDataTable Implements IRadarUTFService.GetUnitPricesTrnbyStockValuedate
            Return Channel.GetUnitPricesTrnbyStockValuedate(StockCode, ValueDate)
        End Function

        ''' <summary>
        ''' This is the range form of GetUnitPricesTrnbyStockValuedate and adds FundHouse. Its
        ''' result type is the one UpdateBoUTFUnitPrices accepts.
        ''' </summary>
        Public Function GetUnitPricesTrnbyStockValuedateRange(ByVal StockCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FundHouse As String) As DsProUTFFo.BoUTFUnitPricesTrnDataTable Implements IRadarUTFService.GetUnitPricesTrnbyStockValuedateRange
            Return Channel.GetUnitPricesTrnbyStockValuedateRange(StockCode, StartDate, EndDate, FundHouse)
        End Function

        ''' <summary>
        ''' The Integer comes straight from the reply. A fault propagates as an exception instead of
        ''' falling back to a default precision.
        ''' </summary>
        Public Function GetUnitRounding(ByVal FundCode As String) As Integer Implements IRadarUTFService.GetUnitRounding
            Return Channel.GetUnitRounding(FundCode)
        End Function

        Public Function GetUnitTransferByGroupID(ByVal UTFGroupID As String) As DsProUTFFo.sp_GetUnitTransferByDateNGroupIDDataTable Implements IRadarUTFService.GetUnitTransferByGroupID
            Return Channel.GetUnitTransferByGroupID(UTFGroupID)
        End Function

        ''' <summary>
        ''' GrossProceed is a Double while UpfrontRate is a Decimal. A caller holding a Decimal
        ''' amount converts it to Double to pass GrossProceed, and that conversion can lose
        ''' precision.
        ''' </summary>
        Public Function GetUTFCommisionChargesRate(ByVal ValueDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByVal AccountCode As String, ByVal CampaignCode As String, ByVal GrossProceed As Double, ByVal TrnCode As String, ByVal Override As Boolean, ByVal UpfrontRate As Decimal) As DsProUTFFo.sp_GetCommisionChargesRateDataTable Implements IRadarUTFService.GetUTFCommisionChargesRate
            Return Channel.GetUTFCommisionChargesRate(ValueDate, FundCode, AgentCode, AccountCode, CampaignCode, GrossProceed, TrnCode, Override, UpfrontRate)
        End Function

        Public Function GetUTFEditingByqTrnCode(ByVal Mode As String) As DsProUTFFo.sp_UTFGetInterSwitchEditingDataTable Implements IRadarUTFService.GetUTFEditingByqTrnCode
            Return Channel.GetUTFEditingByqTrnCode(Mode)
        End Function

        ''' <summary>
        ''' StartDate and EndDate are strings here, unlike the Date dates elsewhere. The client does
        ''' no date formatting, so the caller's text reaches the service as is.
        ''' </summary>
        Public Function GetUTFEntryView(ByVal Acc As String, ByVal FundCode As String, ByVal StartDate As String, ByVal EndDate As String) As DataTable Implements IRadarUTFService.GetUTFEntryView
            Return Channel.GetUTFEntryView(Acc, FundCode, StartDate, EndDate)
        End Function

        Public Function GetUTFEvtDeclareIDLookUp(ByVal EvtDeclareID As String) As DsProUTFFo.aaUTFCorporateEventDataTable Implements IRadarUTFService.GetUTFEvtDeclareIDLookUp
            Return Channel.GetUTFEvtDeclareIDLookUp(EvtDeclareID)
        End Function

        ''' <summary>
        ''' UploadedFlag is a string rather than a Boolean and goes out unchanged.
        ''' </summary>
        Public Function GetUTFFOListing(ByVal CPCode As String, ByVal AccType As String, ByVal TrnType As String, ByVal UploadedFlag As String) As DsProUTFFo.spUTFFoListingDataTable Implements IRadarUTFService.GetUTFFOListing
            Return Channel.GetUTFFOListing(CPCode, AccType, TrnType, UploadedFlag)
        End Function

        ''' <summary>
        ''' Sixteen positional arguments. The _UI variants of StockCode, calcFinalPrice and
        ''' ValueDate are separate parameters, and this client does not derive them from their plain
        ''' counterparts.
        ''' </summary>
        Public Function GetUTFMatchingData(ByVal StockCode As String, ByVal arg1 As String, ByVal ValueDate As Date, ByVal TranMode As String, ByVal AccountType As String, ByVal arg5 As String, ByVal arg6 As Boolean, ByVal calcFinalPrice As String, ByVal CPCode As String, ByVal TrnCode As String, ByVal OrderID As String, ByVal MatchSwitchPair As Boolean, ByVal StockCode_UI As String, ByVal arg13 As Boolean, ByVal calcFinalPrice_UI As String, ByVal ValueDate_UI As Date) As DsProUTFFo.spUTFMatchingProcessDataTable Implements IRadarUTFService.GetUTFMatchingData
            Return Channel.GetUTFMatchingData(StockCode, arg1, ValueDate, TranMode, AccountType, arg5, arg6, calcFinalPrice, CPCode, TrnCode, OrderID, MatchSwitchPair, StockCode_UI, arg13, calcFinalPrice_UI, ValueDate_UI)
        End Function

        ''' <summary>
        ''' arg4 and arg5 are Integers between string arguments. Their order must match the contract
        ''' exactly, because the client maps them by position only.
        ''' </summary>
        Public Function GetUTFMatchingDataEdit(ByVal TrnCode As String, ByVal arg1 As String, ByVal CPCode As String, ByVal StockCode As String, ByVal arg4 As Integer, ByVal arg5 As Integer, ByVal OrderID As String) As DsProUTFFo.spUTFMatchingProcessEditDataTable Implements IRadarUTFService.GetUTFMatchingDataEdit
            Return Channel.GetUTFMatchingDataEdit(TrnCode, arg1, CPCode, StockCode, arg4, arg5, OrderID)
        End Function

        ''' <summary>
        ''' Nineteen arguments, most of them strings, including the calcSum fields, so a swap
        ''' between two of them compiles silently. arg1 is a Date even though the same position is a
        ''' string in GetUTFMatchingData.
        ''' </summary>
        Public Function GetUTFMatchingRetailData(ByVal StockCode As String, ByVal arg1 As Date, ByVal ValueDate As Date, ByVal TranMode As String, ByVal AccountType As String, ByVal arg5 As String, ByVal arg6 As Boolean, ByVal CalcRetailPrice As String, ByVal CPCode As String, ByVal TrnCode As String, ByVal OrderID As String, ByVal calcSumUnits As String, ByVal calcSumGrossProceed As String, ByVal calcSumUpfrontCharge As String, ByVal calcSumServiceFee As String, ByVal calcSumBankCharges As String, ByVal calcSumNetInvAmt As String, ByVal calcFinalPrice As String, ByVal CalcSumGSTAmount As String) As DsProUTFFo.spUTFMatchingProcessRetailDataTable Implements IRadarUTFService.GetUTFMatchingRetailData
            Return Channel.GetUTFMatchingRetailData(StockCode, arg1, ValueDate, TranMode, AccountType, arg5, arg6, CalcRetailPrice, CPCode, TrnCode, OrderID, calcSumUnits, calcSumGrossProceed, calcSumUpfrontCharge, calcSumServiceFee, calcSumBankCharges, calcSumNetInvAmt, calcFinalPrice, CalcSumGSTAmount)
        End Function

        ''' <summary>
        ''' TradeDate and BizDate are separate Dates. The result type is the one
        ''' UpdateFoUTFPositionTrnOrderIDByTrnID later accepts.
        ''' </summary>
        Public Function GetUTFOrderByFundHouseNTradeDt(ByVal TradeDate As Date, ByVal CPCode As String, ByVal BizDate As Date, ByVal StockCode As String, ByVal arg4 As Integer, ByVal FundCoID As String, ByVal arg6 As String, ByVal arg7 As String, ByVal UTFProcessGrpID As String) As DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable Implements IRadarUTFService.GetUTFOrderByFundHouseNTradeDt
            Return Channel.GetUTFOrderByFundHouseNTradeDt(TradeDate, CPCode, BizDate, StockCode, arg4, FundCoID, arg6, arg7, UTFProcessGrpID)
        End Function

        Public Function GetUTFProcessGrpByID(ByVal UTFProcessGrp As String) As DsProUTFFo.BoUTFProcessGrpSdfDataTable Implements IRadarUTFService.GetUTFProcessGrpByID
            Return Channel.GetUTFProcessGrpByID(UTFProcessGrp)
        End Function

        Public Function getUTFSecurity(ByVal StockCode As String) As DsProUTFFo.aaUTFSecurityPdfDataTable Implements IRadarUTFService.getUTFSecurity
            Return Channel.getUTFSecurity(StockCode)
        End Function

        ''' <summary>
        ''' This is the FundHouse-qualified form of getUTFSecurity and returns the same table type.
        ''' </summary>
        Public Function getUTFSecurityByStockCodeFundHouse(ByVal StockCodeI As String, ByVal FundHouse As String) As DsProUTFFo.aaUTFSecurityPdfDataTable Implements IRadarUTFService.getUTFSecurityByStockCodeFundHouse
            Return Channel.getUTFSecurityByStockCodeFundHouse(StockCodeI, FundHouse)
        End Function

        Public Function GetUTFSetProcessAccDate(ByVal AccDate As Date, ByVal GetBoBizDate As Date, ByVal qFundCode As String) As DsProUTFFo.fn_UTFSetProcessAccDateDataTable Implements IRadarUTFService.GetUTFSetProcessAccDate
            Return Channel.GetUTFSetProcessAccDate(AccDate, GetBoBizDate, qFundCode)
        End Function

        ''' <summary>
        ''' The result is a Date computed by the service. arg4 is an Integer that the client
        ''' forwards without interpreting it.
        ''' </summary>
        Public Function GetUTFSettDate(ByVal FundCode As String, ByVal AgentCode As String, ByVal TrnCode As String, ByVal ValueDate As Date, ByVal arg4 As Integer) As Date Implements IRadarUTFService.GetUTFSettDate
            Return Channel.GetUTFSettDate(FundCode, AgentCode, TrnCode, ValueDate, arg4)
        End Function

        ''' <summary>
        ''' The Price table is serialized whole, and the string reply is the only result this client
        ''' exposes.
        ''' </summary>
        Public Function PriceUpload(ByVal FundHouse As String, ByVal Mode As String, ByVal Price As DataTable) As String Implements IRadarUTFService.PriceUpload
            Return Channel.PriceUpload(FundHouse, Mode, Price)
        End Function

        ''' <summary>
        ''' Two tables and two dates go out together in one request, so both tables are serialized
        ''' even if one is empty.
        ''' </summary>
        Public Function ProcessRSPUploadBatch(ByVal Uploaded As DataTable, ByVal rawUploadFileDt As DataTable, ByVal BizDate As Date, ByVal g_dtDefaultDate As Date) As Boolean Implements IRadarUTFService.ProcessRSPUploadBatch
            Return Channel.ProcessRSPUploadBatch(Uploaded, rawUploadFileDt, BizDate, g_dtDefaultDate)
        End Function

        ''' <summary>
        ''' Msg is ByRef and is filled from the reply along with the Boolean result.
        ''' </summary>
        Public Function SaveDailyIncomeDist(ByVal WorkByUser As DataTable, ByVal DailyExDateFrom As Date, ByVal DailyExDateTo As Date, ByVal DailyReinvestDate As Date, ByVal NO As String, ByRef Msg As String) As Boolean Implements IRadarUTFService.SaveDailyIncomeDist
            Return Channel.SaveDailyIncomeDist(WorkByUser, DailyExDateFrom, DailyExDateTo, DailyReinvestDate, NO, Msg)
        End Function

        Public Function SaveManualIncomeDist(ByVal DTManualIncDist As DataTable, ByVal ManualEventID As String, ByRef AppMsg As String) As Boolean Implements IRadarUTFService.SaveManualIncomeDist
            Return Channel.SaveManualIncomeDist(DTManualIncDist, ManualEventID, AppMsg)
        End Function

        ''' <summary>
        ''' r_sErrMsg is written back from the reply, so the caller's variable changes even when the
        ''' call returns True.
        ''' </summary>
        Public Function SaveUTFEntry(ByVal ReturnValue As DataTable, ByRef r_sErrMsg As String) As Boolean Implements IRadarUTFService.SaveUTFEntry
            Return Channel.SaveUTFEntry(ReturnValue, r_sErrMsg)
        End Function

        ''' <summary>
        ''' This overload implements the interface member, and the DataTable overload calls it after
        ''' copying a screen table into a FoUTFPositionTrnDataTable. For example, a screen column
        ''' the typed table lacks is added to the copy. An empty string in a non-string typed column
        ''' is skipped, so that field keeps the new row's default. Rows in the Deleted state are
        ''' dropped. Passing a FoUTFPositionTrnDataTable directly binds here at compile time,
        ''' because this is the more specific overload.
        ''' </summary>
        Public Function SaveUTFFoTrn(ByVal dt As DsProUTFFo.FoUTFPositionTrnDataTable, ByVal OrderIDText As String) As Boolean Implements IRadarUTFService.SaveUTFFoTrn
            Return Channel.SaveUTFFoTrn(dt, OrderIDText)
        End Function

        ''' <summary>
        ''' This is the only matching save that returns a result, a Boolean plus psMsg.
        ''' SaveUTFMatchingTrn and SaveUTFMatchingTrnEdit return nothing.
        ''' </summary>
        Public Function SaveUTFMatchingRetailTrn(ByVal Saving_DT As DsProUTFFo.spUTFMatchingProcessRetailDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String, ByRef psMsg As String) As Boolean Implements IRadarUTFService.SaveUTFMatchingRetailTrn
            Return Channel.SaveUTFMatchingRetailTrn(Saving_DT, CASH, ValueDate, SettleDate, SettleGroup, psMsg)
        End Function

        ''' <summary>
        ''' There is no result, so a rejected save reaches the caller only as an exception from the
        ''' channel.
        ''' </summary>
        Public Sub SaveUTFMatchingTrn(ByVal Data As DsProUTFFo.spUTFMatchingProcessDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String) Implements IRadarUTFService.SaveUTFMatchingTrn
            Channel.SaveUTFMatchingTrn(Data, CASH, ValueDate, SettleDate, SettleGroup)
        End Sub

        Public Sub SaveUTFMatchingTrnEdit(ByVal Selected As DsProUTFFo.spUTFMatchingProcessEditDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String) Implements IRadarUTFService.SaveUTFMatchingTrnEdit
            Channel.SaveUTFMatchingTrnEdit(Selected, CASH, ValueDate, SettleDate, SettleGroup)
        End Sub

        ''' <summary>
        ''' The switch table goes out as a plain DataTable. The client checks none of its columns
        ''' against any typed schema.
        ''' </summary>
        Public Sub SaveUTFSwitchTrn(ByVal DTFundSwitch As DataTable) Implements IRadarUTFService.SaveUTFSwitchTrn
            Channel.SaveUTFSwitchTrn(DTFundSwitch)
        End Sub

        ''' <summary>
        ''' Eighteen positional arguments, several of them adjacent Decimals such as TotLocTax and
        ''' TotForTax. A swap compiles silently, so call sites must follow this order exactly.
        ''' </summary>
        Public Function SimulateIncomeDistribution(ByVal arg0 As String, ByVal StockCode As String, ByVal EntitlementDate As Date, ByVal ReinvestDate As Date, ByVal GrossDistPerUnit As Decimal, ByVal TotalUnits As Decimal, ByVal NewUnitPrice As Decimal, ByVal Status As String, ByVal TotDE As Decimal, ByVal TotTaxableInc As Decimal, ByVal TotLocTax As Decimal, ByVal TotForTax As Decimal, ByVal TotNonAllowExp As Decimal, ByVal TotNonTaxableInc As Decimal, ByVal WTHTaxRate As Decimal, ByVal WTHUnit As Decimal, ByVal CashEPF As String, ByVal CompanyID As String) As DsProUTFFo.spSimulateIncomeDistributionDataTable Implements IRadarUTFService.SimulateIncomeDistribution
            Return Channel.SimulateIncomeDistribution(arg0, StockCode, EntitlementDate, ReinvestDate, GrossDistPerUnit, TotalUnits, NewUnitPrice, Status, TotDE, TotTaxableInc, TotLocTax, TotForTax, TotNonAllowExp, TotNonTaxableInc, WTHTaxRate, WTHUnit, CashEPF, CompanyID)
        End Function

        ''' <summary>
        ''' The service returns an Integer, not a Boolean, and ErrMsg is written back by reference.
        ''' Callers get both pieces of information from one call.
        ''' </summary>
        Public Function TransferUTFCorpEvt(ByVal After As DataTable, ByVal TranCode As String, ByVal Stock As String, ByVal ExDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal MemoEditRemarks As String, ByVal TBasis As Integer, ByVal EvtID As String, ByVal ratio As Decimal, ByVal CalcPrice As String, ByRef ErrMsg As String) As Integer Implements IRadarUTFService.TransferUTFCorpEvt
            Return Channel.TransferUTFCorpEvt(After, TranCode, Stock, ExDate, AccDate, SettleDate, MemoEditRemarks, TBasis, EvtID, ratio, CalcPrice, ErrMsg)
        End Function

        Public Sub UpdateaaUTFAttributeSdf(ByVal objUTFAttributeSDFDT As DsProUTFFo.aaUTFAttributeSdfDataTable) Implements IRadarUTFService.UpdateaaUTFAttributeSdf
            Channel.UpdateaaUTFAttributeSdf(objUTFAttributeSDFDT)
        End Sub

        Public Sub UpdateBoUTFUnitPrices(ByVal DTBOUnitPricesTrn As DsProUTFFo.BoUTFUnitPricesTrnDataTable) Implements IRadarUTFService.UpdateBoUTFUnitPrices
            Channel.UpdateBoUTFUnitPrices(DTBOUnitPricesTrn)
        End Sub

        ''' <summary>
        ''' The full typed table is sent. Unlike SaveUTFFoTrn, this method has no overload that
        ''' converts an arbitrary screen table.
        ''' </summary>
        Public Sub UpdateFoUTFPositionTrn(ByVal UTFData As DsProUTFFo.FoUTFPositionTrnDataTable) Implements IRadarUTFService.UpdateFoUTFPositionTrn
            Channel.UpdateFoUTFPositionTrn(UTFData)
        End Sub

        ''' <summary>
        ''' ValueDate is a string here, not a Date, and ErrMsg comes back by reference with the
        ''' Boolean.
        ''' </summary>
        Public Function UpdateFoUTFPositionTrnOrderIDByTrnID(ByVal selectedUTFOrders As DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable, ByVal Action As String, ByVal ValueDate As String, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.UpdateFoUTFPositionTrnOrderIDByTrnID
            Return Channel.UpdateFoUTFPositionTrnOrderIDByTrnID(selectedUTFOrders, Action, ValueDate, ErrMsg)
        End Function

        ''' <summary>
        ''' Status is the first argument and qUTFTrnID the second. Both are strings, so reversing
        ''' them still compiles.
        ''' </summary>
        Public Sub UpdateFoUTFPositionTrnStatusByTrnID(ByVal Status As String, ByVal qUTFTrnID As String) Implements IRadarUTFService.UpdateFoUTFPositionTrnStatusByTrnID
            Channel.UpdateFoUTFPositionTrnStatusByTrnID(Status, qUTFTrnID)
        End Sub

        Public Sub UpdateIncomeDistMethodSdf(ByVal objDt As DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable) Implements IRadarUTFService.UpdateIncomeDistMethodSdf
            Channel.UpdateIncomeDistMethodSdf(objDt)
        End Sub

        Public Function UpdateInterSwitch(ByVal Data As DataTable, ByVal rgMode As Integer, ByRef Msg As String) As Boolean Implements IRadarUTFService.UpdateInterSwitch
            Return Channel.UpdateInterSwitch(Data, rgMode, Msg)
        End Function

        ''' <summary>
        ''' The table and ProcessTypeID go out together. The Boolean result is the only success
        ''' signal.
        ''' </summary>
        Public Function UpdateProcessSequenceSdf(ByVal DTS As DsProUTFFo.BoUTFProcessSequenceSdfDataTable, ByVal ProcessTypeID As String) As Boolean Implements IRadarUTFService.UpdateProcessSequenceSdf
            Return Channel.UpdateProcessSequenceSdf(DTS, ProcessTypeID)
        End Function

        Public Sub UpdateRSPSdf(ByVal DTRSPList As DsProUTFFo.aaUTFRSPSdfDataTable) Implements IRadarUTFService.UpdateRSPSdf
            Channel.UpdateRSPSdf(DTRSPList)
        End Sub

        ''' <summary>
        ''' NewRec tells the service whether the rows are new. The string reply is returned
        ''' unchanged.
        ''' </summary>
        Public Function UpdateUTFCorpEvt(ByVal aUTFCorporateEventDataTable As DsProUTFFo.aaUTFCorporateEventDataTable, ByVal NewRec As Boolean) As String Implements IRadarUTFService.UpdateUTFCorpEvt
            Return Channel.UpdateUTFCorpEvt(aUTFCorporateEventDataTable, NewRec)
        End Function

        ''' <summary>
        ''' CurSeq is an Integer, and bizdate and ProcessDate are separate Dates. Nothing is
        ''' returned.
        ''' </summary>
        Public Sub UpdateUTFProcessGrpData(ByVal UTFProcessGrp As String, ByVal CurSeq As Integer, ByVal bizdate As Date, ByVal ProcessDate As Date) Implements IRadarUTFService.UpdateUTFProcessGrpData
            Channel.UpdateUTFProcessGrpData(UTFProcessGrp, CurSeq, bizdate, ProcessDate)
        End Sub

        Public Function UploadCRCNToOP(ByVal DT As DsProUTFFo.pGetCrCnSumbyValueDateDataTable, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.UploadCRCNToOP
            Return Channel.UploadCRCNToOP(DT, ErrMsg)
        End Function

        ''' <summary>
        ''' The Integer result comes straight from the service. This client gives it no meaning.
        ''' </summary>
        Public Function UploadIMERFile(ByVal dt As DataTable, ByVal U_ID As String) As Integer Implements IRadarUTFService.UploadIMERFile
            Return Channel.UploadIMERFile(dt, U_ID)
        End Function

        ''' <summary>
        ''' Four ByRef strings, Message, LogID, RtnWarningScript and RtnWarning, are all overwritten
        ''' from the reply. A True result can therefore still carry warning text.
        ''' </summary>
        Public Function UTFBatchProcess(ByVal UTFProcessGrp As String, ByVal qScriptID As String, ByRef Message As String, ByRef LogID As String, ByRef RtnWarningScript As String, ByRef RtnWarning As String) As Boolean Implements IRadarUTFService.UTFBatchProcess
            Return Channel.UTFBatchProcess(UTFProcessGrp, qScriptID, Message, LogID, RtnWarningScript, RtnWarning)
        End Function

    End Class

End Namespace
