' Stand-in for the SDFCPService client of the RS_SDFCP service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFCP

    Partial Public Class SDFCPServiceClient
        Inherits ClientBase(Of ISDFCPService)
        Implements ISDFCPService

        ''' <summary>
        ''' This is the only constructor, and the caller supplies both the binding and the endpoint
        ''' address. ClientBase builds its channel factory from these two objects alone. The channel
        ''' is not opened here; it opens on first use or on an explicit Open.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Implements ties this method to the interface operation, so the wire action comes from
        ''' the interface member rather than this method's name. Every method in this class forwards
        ''' directly to Channel with no local checks, conversion or caching.
        ''' </summary>
        Public Sub AddAgentMiscCommTrn(ByVal Table As DsProAgyBo._AgentMiscCommTrnDataTable) Implements ISDFCPService.AddAgentMiscCommTrn
            ' The first access to Channel opens the client automatically if Open was not called.
            ' The call blocks until the reply arrives or the binding's send timeout expires, which
            ' raises a TimeoutException.
            Channel.AddAgentMiscCommTrn(Table)
        End Sub

        ''' <summary>
        ''' DTSave is serialized as it stands, so it needs a TableName. Any pending row states or
        ''' unaccepted changes go out with it.
        ''' </summary>
        Public Sub AddAgentPayment(ByVal DTSave As DataTable, ByVal PayDate As Date, ByVal AssetClass As String, ByVal BusinessType As String) Implements ISDFCPService.AddAgentPayment
            ' If the channel faults here, this client stays in the Faulted state and later calls
            ' throw. The caller then has to Abort this client and construct a new one.
            Channel.AddAgentPayment(DTSave, PayDate, AssetClass, BusinessType)
        End Sub

        ''' <summary>
        ''' Both ByRef Decimals are passed straight to the channel, so the reply's values land in
        ''' the caller's variables. For example, a caller that passes SalesCharge as 0D reads the
        ''' service's computed charge from that same variable once the call returns.
        ''' </summary>
        Public Sub CalcCapitalInjSalesCharge(ByVal AccountingDate As Date, ByVal FundCode As String, ByVal CurrencyCode As String, ByVal TrAmount As String, ByVal StockCurr As String, ByVal arg5 As Boolean, ByVal SalesChargeRate As String, ByRef SalesCharge As Decimal, ByRef TaxSalesCharged As Decimal) Implements ISDFCPService.CalcCapitalInjSalesCharge
            Channel.CalcCapitalInjSalesCharge(AccountingDate, FundCode, CurrencyCode, TrAmount, StockCurr, arg5, SalesChargeRate, SalesCharge, TaxSalesCharged)
        End Sub

        ''' <summary>
        ''' The Boolean comes back unchanged. A False result raises no exception, so callers must
        ''' test it themselves.
        ''' </summary>
        Public Function CancelPayment(ByVal PaymentFile As DataTable) As Boolean Implements ISDFCPService.CancelPayment
            Return Channel.CancelPayment(PaymentFile)
        End Function

        ''' <summary>
        ''' Sends the two codes and returns the service's Boolean as is.
        ''' </summary>
        Public Function ChangeAgentProcess(ByVal AgentCode As String, ByVal AgentTo As String) As Boolean Implements ISDFCPService.ChangeAgentProcess
            Return Channel.ChangeAgentProcess(AgentCode, AgentTo)
        End Function

        ''' <summary>
        ''' dtFund is the RS_SDFTran table type, so building the argument requires that other
        ''' service reference. TransferAsset and EffectiveDate travel with it unchanged.
        ''' </summary>
        Public Function ChangeAgentProcessByFund(ByVal dtFund As Global.FendarenServiceRef.RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable, ByVal AgentTo As String, ByVal EffectiveDate As Date, ByVal TransferAsset As Boolean) As Boolean Implements ISDFCPService.ChangeAgentProcessByFund
            Return Channel.ChangeAgentProcessByFund(dtFund, AgentTo, EffectiveDate, TransferAsset)
        End Function

        ''' <summary>
        ''' Returns the service's compliance answer without interpreting it.
        ''' </summary>
        Public Function CheckComplianceAgentProduct(ByVal AgentCode As String, ByVal ComAssetClass As String) As Boolean Implements ISDFCPService.CheckComplianceAgentProduct
            Return Channel.CheckComplianceAgentProduct(AgentCode, ComAssetClass)
        End Function

        ''' <summary>
        ''' A Sub with no result, so success means only that the call returned without an exception.
        ''' </summary>
        Public Sub CreateAgentPair(ByVal EffectiveDate As Date, ByVal AgentCommCat As String) Implements ISDFCPService.CreateAgentPair
            Channel.CreateAgentPair(EffectiveDate, AgentCommCat)
        End Sub

        ''' <summary>
        ''' Forwards the four values that select base-rate rows, with no check on them. Empty
        ''' strings go to the service as they are.
        ''' </summary>
        Public Sub DeleteAgentBaseRate(ByVal Code As String, ByVal EffectiveDate As Date, ByVal qCommAssetClass As String, ByVal AccountCAT As String) Implements ISDFCPService.DeleteAgentBaseRate
            Channel.DeleteAgentBaseRate(Code, EffectiveDate, qCommAssetClass, AccountCAT)
        End Sub

        ''' <summary>
        ''' The whole table travels in the request, so a large table means a large message, limited
        ''' by the binding's size quotas.
        ''' </summary>
        Public Sub DeleteAgentMiscCommTrn(ByVal deleteRowDataTable As DsProAgyBo._AgentMiscCommTrnDataTable) Implements ISDFCPService.DeleteAgentMiscCommTrn
            Channel.DeleteAgentMiscCommTrn(deleteRowDataTable)
        End Sub

        ''' <summary>
        ''' Forwards the counterparty code and country ID with no local check on either.
        ''' </summary>
        Public Sub DeleteAllByCPCode_CountryID(ByVal CounterPartyCode As String, ByVal CountryID As String) Implements ISDFCPService.DeleteAllByCPCode_CountryID
            Channel.DeleteAllByCPCode_CountryID(CounterPartyCode, CountryID)
        End Sub

        ''' <summary>
        ''' The custodian-fee delete takes the same three kinds of key that
        ''' GetCustodianFeeByCP_FC_CID reads by.
        ''' </summary>
        Public Sub DeleteCustodianFee(ByVal qCPCode As String, ByVal qFundCode As String, ByVal qCountryID As String) Implements ISDFCPService.DeleteCustodianFee
            Channel.DeleteCustodianFee(qCPCode, qFundCode, qCountryID)
        End Sub

        ''' <summary>
        ''' Takes the same pair of values that GetFundCustodianTaggingbyFundProd reads by.
        ''' </summary>
        Public Sub DeleteFundCustodianTagging(ByVal qFundCode As String, ByVal qProductType As String) Implements ISDFCPService.DeleteFundCustodianTagging
            Channel.DeleteFundCustodianTagging(qFundCode, qProductType)
        End Sub

        ''' <summary>
        ''' The Date is sent as a Date, so no text formatting is involved.
        ''' </summary>
        Public Sub DeleteIssueSize(ByVal qStockCode As String, ByVal HistoryDate As Date) Implements ISDFCPService.DeleteIssueSize
            Channel.DeleteIssueSize(qStockCode, HistoryDate)
        End Sub

        ''' <summary>
        ''' Forwards the three strings in the order the contract declares.
        ''' </summary>
        Public Sub DeleteLendingInfo(ByVal Code As String, ByVal qLicenseAgent As String, ByVal LicenseType As String) Implements ISDFCPService.DeleteLendingInfo
            Channel.DeleteLendingInfo(Code, qLicenseAgent, LicenseType)
        End Sub

        ''' <summary>
        ''' Like the other deletes, it returns nothing, and failures surface only as exceptions.
        ''' </summary>
        Public Sub DeleteLicenseInfo(ByVal Code As String, ByVal LicenseType As String) Implements ISDFCPService.DeleteLicenseInfo
            Channel.DeleteLicenseInfo(Code, LicenseType)
        End Sub

        ''' <summary>
        ''' Forwards Code and SourceType; GetAgentOtherCode reads by Code alone.
        ''' </summary>
        Public Sub DeleteOthCodeMapinfo(ByVal Code As String, ByVal SourceType As String) Implements ISDFCPService.DeleteOthCodeMapinfo
            Channel.DeleteOthCodeMapinfo(Code, SourceType)
        End Sub

        ''' <summary>
        ''' All seven arguments pass straight through, and only the Boolean tells the caller whether
        ''' generation succeeded.
        ''' </summary>
        Public Function GenerateAgentOverrideHistory(ByVal BizDate As Date, ByVal arg1 As Date, ByVal arg2 As String, ByVal arg3 As Boolean, ByVal arg4 As String, ByVal arg5 As String, ByVal covenantCode As String) As Boolean Implements ISDFCPService.GenerateAgentOverrideHistory
            Return Channel.GenerateAgentOverrideHistory(BizDate, arg1, arg2, arg3, arg4, arg5, covenantCode)
        End Function

        ''' <summary>
        ''' No arguments; the typed table comes back exactly as the service sent it.
        ''' </summary>
        Public Function GetAgencyClosingDateHstSortDesc() As DsProAgyBo.pvAgencyClosingDateHstSortDescDataTable Implements ISDFCPService.GetAgencyClosingDateHstSortDesc
            Return Channel.GetAgencyClosingDateHstSortDesc()
        End Function

        ''' <summary>
        ''' Shares its signature with GetAgentNotAccountCAT, so calling the wrong one compiles but
        ''' runs the other operation.
        ''' </summary>
        Public Function GetAgentAccountCAT(ByVal Code As String, ByVal arg1 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAccountCAT
            Return Channel.GetAgentAccountCAT(Code, arg1)
        End Function

        ''' <summary>
        ''' Returns an untyped table whose columns are set by the service.
        ''' </summary>
        Public Function GetAgentAccountHist(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentAccountHist
            Return Channel.GetAgentAccountHist(dt3mthCloseDate, CloseDate, qAgentCode)
        End Function

        ''' <summary>
        ''' The only view-style read keyed by Code alone, and it returns a table from a
        ''' stored-procedure-named type.
        ''' </summary>
        Public Function GetAgentAssetClassByAgentView(ByVal Code As String) As DsProAgyBo.spGetAgentAssetClassByAgentDataTable Implements ISDFCPService.GetAgentAssetClassByAgentView
            Return Channel.GetAgentAssetClassByAgentView(Code)
        End Function

        ''' <summary>
        ''' Same shape as the Big and Small variants below. The result type matches what
        ''' UpdateAgentBaseRate sends back.
        ''' </summary>
        Public Function GetAgentAssetClassDate(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAssetClassDate
            Return Channel.GetAgentAssetClassDate(Code, StartDate, CommAsset, arg3)
        End Function

        ''' <summary>
        ''' Shares Code, StartDate, CommAsset and arg3 with its two siblings.
        ''' </summary>
        Public Function GetAgentAssetClassDateBig(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAssetClassDateBig
            Return Channel.GetAgentAssetClassDateBig(Code, StartDate, CommAsset, arg3)
        End Function

        ''' <summary>
        ''' Sends the same four arguments as GetAgentAssetClassDate.
        ''' </summary>
        Public Function GetAgentAssetClassDateSmall(ByVal Code As String, ByVal StartDate As Date, ByVal CommAsset As String, ByVal arg3 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentAssetClassDateSmall
            Return Channel.GetAgentAssetClassDateSmall(Code, StartDate, CommAsset, arg3)
        End Function

        ''' <summary>
        ''' The attribute code is forwarded unchanged.
        ''' </summary>
        Public Function GetAgentAttributeByAttributeCode(ByVal MiscCommSourceAttributeCode As String) As DsProAgyBo._AgentAttributeSdfDataTable Implements ISDFCPService.GetAgentAttributeByAttributeCode
            Return Channel.GetAgentAttributeByAttributeCode(MiscCommSourceAttributeCode)
        End Function

        ''' <summary>
        ''' Narrows by both AttributeCode and Attribute, and returns the same table type as the
        ''' single-key read.
        ''' </summary>
        Public Function GetAgentAttributeByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As DsProAgyBo._AgentAttributeSdfDataTable Implements ISDFCPService.GetAgentAttributeByAttributeCodeNAttribute
            Return Channel.GetAgentAttributeByAttributeCodeNAttribute(AttributeCode, Attribute)
        End Function

        ''' <summary>
        ''' Returns the attribute-code table rather than the attribute table.
        ''' </summary>
        Public Function GetAgentAttributeCodeByAttributeCode(ByVal AttriCode As String) As DsProAgyBo._AgentAttributeCodeSdfDataTable Implements ISDFCPService.GetAgentAttributeCodeByAttributeCode
            Return Channel.GetAgentAttributeCodeByAttributeCode(AttriCode)
        End Function

        ''' <summary>
        ''' Reads the table type that UpdateAgentComCategory later writes.
        ''' </summary>
        Public Function GetAgentComCategoryDetails(ByVal AgentCommCat As String, ByVal AgencyCode As String) As DsProAgyBo._AgentComCategorySdfDataTable Implements ISDFCPService.GetAgentComCategoryDetails
            Return Channel.GetAgentComCategoryDetails(AgentCommCat, AgencyCode)
        End Function

        ''' <summary>
        ''' Reads the table type that UpdateAgentOvrHistory writes.
        ''' </summary>
        Public Function GetAgentCommission(ByVal qEventTrxID As String) As DsProAgyBo._AgentOverrideHistoryDataTable Implements ISDFCPService.GetAgentCommission
            Return Channel.GetAgentCommission(qEventTrxID)
        End Function

        ''' <summary>
        ''' Reads the agent table that UpdateAgent sends back.
        ''' </summary>
        Public Function GetAgentData(ByVal Code As String) As DsProAgyBo._AgentSdfDataTable Implements ISDFCPService.GetAgentData
            Return Channel.GetAgentData(Code)
        End Function

        ''' <summary>
        ''' Forwards the fund code and date; the client does no filtering of its own.
        ''' </summary>
        Public Function GetAgentFundDataByDateGreaterNFund(ByVal qFundCode As String, ByVal EffectiveDate As Date) As DsProAgyBo._AgentFundHstDataTable Implements ISDFCPService.GetAgentFundDataByDateGreaterNFund
            Return Channel.GetAgentFundDataByDateGreaterNFund(qFundCode, EffectiveDate)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentLendingTagging writes.
        ''' </summary>
        Public Function GetAgentLendingTagging(ByVal Code As String) As DsProAgyBo._AgentLendingTaggingSdfDataTable Implements ISDFCPService.GetAgentLendingTagging
            Return Channel.GetAgentLendingTagging(Code)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentLicenseInfo writes.
        ''' </summary>
        Public Function GetAgentLicenseInfo(ByVal Code As String) As DsProAgyBo._AgentLicenseInfoSdfDataTable Implements ISDFCPService.GetAgentLicenseInfo
            Return Channel.GetAgentLicenseInfo(Code)
        End Function

        ''' <summary>
        ''' The result is an untyped DataTable, so column access is by name at run time.
        ''' </summary>
        Public Function GetAgentListing(ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentListing
            Return Channel.GetAgentListing(qAgentCode)
        End Function

        ''' <summary>
        ''' Returns the typed row shape that AddAgentMiscCommTrn and DeleteAgentMiscCommTrn accept.
        ''' </summary>
        Public Function GetAgentMiscCommTrn(ByVal contract As String, ByVal trnDate As Date) As DsProAgyBo._AgentMiscCommTrnDataTable Implements ISDFCPService.GetAgentMiscCommTrn
            Return Channel.GetAgentMiscCommTrn(contract, trnDate)
        End Function

        ''' <summary>
        ''' The date bounds are Strings, so their format is whatever the caller produces.
        ''' </summary>
        Public Function GetAgentMiscCommTrnByFilter(ByVal source As String, ByVal startDate As String, ByVal endDate As String) As DataTable Implements ISDFCPService.GetAgentMiscCommTrnByFilter
            Return Channel.GetAgentMiscCommTrnByFilter(source, startDate, endDate)
        End Function

        ''' <summary>
        ''' Identical signature to GetAgentAccountCAT; only the operation differs.
        ''' </summary>
        Public Function GetAgentNotAccountCAT(ByVal Code As String, ByVal arg1 As String) As DsProAgyBo._AgentBaseRateChartSdfDataTable Implements ISDFCPService.GetAgentNotAccountCAT
            Return Channel.GetAgentNotAccountCAT(Code, arg1)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentOtherCode writes.
        ''' </summary>
        Public Function GetAgentOtherCode(ByVal Code As String) As DsProAgyBo._AgentOthCodeMapSdfDataTable Implements ISDFCPService.GetAgentOtherCode
            Return Channel.GetAgentOtherCode(Code)
        End Function

        ''' <summary>
        ''' All eight arguments, including both EvetnID and EventID, pass through in declaration
        ''' order.
        ''' </summary>
        Public Function GetAgentOverrideByAgentNPaymentDetails(ByVal AgentCode As String, ByVal PaymentFlag As Integer, ByVal PaymentID As String, ByVal Currency As String, ByVal ExternalFlag As Integer, ByVal CommAssetClass As String, ByVal EvetnID As Boolean, ByVal EventID As String) As DataTable Implements ISDFCPService.GetAgentOverrideByAgentNPaymentDetails
            Return Channel.GetAgentOverrideByAgentNPaymentDetails(AgentCode, PaymentFlag, PaymentID, Currency, ExternalFlag, CommAssetClass, EvetnID, EventID)
        End Function

        ''' <summary>
        ''' Uses the same date pair and agent code as GetAgentAccountHist.
        ''' </summary>
        Public Function GetAgentOverrideHist(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentOverrideHist
            Return Channel.GetAgentOverrideHist(dt3mthCloseDate, CloseDate, qAgentCode)
        End Function

        ''' <summary>
        ''' Typed payment rows for one agent and pay date.
        ''' </summary>
        Public Function GetAgentPaymentTran(ByVal AgentCode As String, ByVal PayDate As Date) As DsProAgyBo._AgentPaymentTrnDataTable Implements ISDFCPService.GetAgentPaymentTran
            Return Channel.GetAgentPaymentTran(AgentCode, PayDate)
        End Function

        ''' <summary>
        ''' The view variant for the same agent and date pair; it returns a different table type.
        ''' </summary>
        Public Function GetAgentPaymentTranView(ByVal EAgentCode As String, ByVal EPaymentDate As Date) As DsProAgyBo.pvGetAgentPaymentTrnDataDataTable Implements ISDFCPService.GetAgentPaymentTranView
            Return Channel.GetAgentPaymentTranView(EAgentCode, EPaymentDate)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentProduct writes.
        ''' </summary>
        Public Function GetAgentProductByAgent(ByVal Code As String) As DsProAgyBo._AgentAssetClassSdfDataTable Implements ISDFCPService.GetAgentProductByAgent
            Return Channel.GetAgentProductByAgent(Code)
        End Function

        ''' <summary>
        ''' Adds CommAssetClass to the date pair and agent code.
        ''' </summary>
        Public Function GetAgentTrailereHst(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable Implements ISDFCPService.GetAgentTrailereHst
            Return Channel.GetAgentTrailereHst(dt3mthCloseDate, CloseDate, qAgentCode, CommAssetClass)
        End Function

        ''' <summary>
        ''' Same three arguments as GetAgentAccountHist and GetAgentOverrideHist.
        ''' </summary>
        Public Function GetAgentTransaction(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String) As DataTable Implements ISDFCPService.GetAgentTransaction
            Return Channel.GetAgentTransaction(dt3mthCloseDate, CloseDate, qAgentCode)
        End Function

        ''' <summary>
        ''' Takes an event transaction ID, the same key type as GetAgentCommission.
        ''' </summary>
        Public Function GetAgentTransactionDetails(ByVal qEventTrxID As String) As DsProAgyBo.sp_GetAgentListing_TranDetailsDataTable Implements ISDFCPService.GetAgentTransactionDetails
            Return Channel.GetAgentTransactionDetails(qEventTrxID)
        End Function

        ''' <summary>
        ''' The trailer variant of GetAgentTransactionDetails, with the same key and a different
        ''' table type.
        ''' </summary>
        Public Function GetAgentTransactionDetailsTrailer(ByVal qEventTrxID As String) As DsProAgyBo.sp_GetAgentListing_TranDetails_TrailerDataTable Implements ISDFCPService.GetAgentTransactionDetailsTrailer
            Return Channel.GetAgentTransactionDetailsTrailer(qEventTrxID)
        End Function

        ''' <summary>
        ''' Same four arguments as GetAgentTrailereHst.
        ''' </summary>
        Public Function GetAgentWrapFee(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable Implements ISDFCPService.GetAgentWrapFee
            Return Channel.GetAgentWrapFee(dt3mthCloseDate, CloseDate, qAgentCode, CommAssetClass)
        End Function

        ''' <summary>
        ''' One of three ProcessTypeID reads that return the table UpdateProcessSequenceSdf writes.
        ''' </summary>
        Public Function GetAllProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable Implements ISDFCPService.GetAllProcessSequecebyRootScript
            Return Channel.GetAllProcessSequecebyRootScript(ProcessTypeID)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentChargeCodeSdf writes.
        ''' </summary>
        Public Function GetChargeCodeDetails(ByVal Code As String) As DsProAgyBo._AgentChargeCodeSdfDataTable Implements ISDFCPService.GetChargeCodeDetails
            Return Channel.GetChargeCodeDetails(Code)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentCommChart writes.
        ''' </summary>
        Public Function GetCommChartByAgentComCatNProduct(ByVal AgentComCat As String, ByVal EffectiveDate As Date, ByVal CommAssetClass As String) As DsProAgyBo._AgentCommChartSdfDataTable Implements ISDFCPService.GetCommChartByAgentComCatNProduct
            Return Channel.GetCommChartByAgentComCatNProduct(AgentComCat, EffectiveDate, CommAssetClass)
        End Function

        ''' <summary>
        ''' Rank is a String here, unlike in GetTrailerCommByDateAgentCommRankNCurr.
        ''' </summary>
        Public Function GetCommChartByPrimaryKey(ByVal AgentComCat As String, ByVal EffectiveDate As Date, ByVal Rank As String, ByVal CommAssetClass As String) As DsProAgyBo._AgentCommChartSdfDataTable Implements ISDFCPService.GetCommChartByPrimaryKey
            Return Channel.GetCommChartByPrimaryKey(AgentComCat, EffectiveDate, Rank, CommAssetClass)
        End Function

        ''' <summary>
        ''' The two Short type codes are sent as they are.
        ''' </summary>
        Public Function GetCounterPartyBy2Type(ByVal CPType1 As Short, ByVal CPType2 As Short) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyBy2Type
            Return Channel.GetCounterPartyBy2Type(CPType1, CPType2)
        End Function

        ''' <summary>
        ''' Reads the counterparty table that UpdateCounterParty writes.
        ''' </summary>
        Public Function GetCounterPartyByCPCode(ByVal CPCode As String) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCPCode
            Return Channel.GetCounterPartyByCPCode(CPCode)
        End Function

        ''' <summary>
        ''' A parameterless read over the same counterparty table type.
        ''' </summary>
        Public Function GetCounterPartyByCTM() As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCTM
            Return Channel.GetCounterPartyByCTM()
        End Function

        ''' <summary>
        ''' Same arguments as the TradeDate variant, so only the operation name separates the two.
        ''' </summary>
        Public Function GetCounterPartyByCTM_Cycle_HistoryDate(ByVal LocalForeign As Integer, ByVal DtTradeDate As Date) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCTM_Cycle_HistoryDate
            Return Channel.GetCounterPartyByCTM_Cycle_HistoryDate(LocalForeign, DtTradeDate)
        End Function

        ''' <summary>
        ''' Same arguments as the HistoryDate variant.
        ''' </summary>
        Public Function GetCounterPartyByCTM_Cycle_TradeDate(ByVal LocalForeign As Integer, ByVal DtTradeDate As Date) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByCTM_Cycle_TradeDate
            Return Channel.GetCounterPartyByCTM_Cycle_TradeDate(LocalForeign, DtTradeDate)
        End Function

        ''' <summary>
        ''' A parameterless read of counterparty rows.
        ''' </summary>
        Public Function GetCounterPartyByPHM() As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByPHM
            Return Channel.GetCounterPartyByPHM()
        End Function

        ''' <summary>
        ''' The Integer is forwarded unchanged.
        ''' </summary>
        Public Function GetCounterPartyByType(ByVal Broker As Integer) As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterPartyByType
            Return Channel.GetCounterPartyByType(Broker)
        End Function

        ''' <summary>
        ''' Returns the lookup table type rather than the full counterparty table.
        ''' </summary>
        Public Function GetCounterPartyforLookUp(ByVal CPCode As String, ByVal Top As String) As dsSDFCP.paaAAACounterPartySdfLookUpDataTable Implements ISDFCPService.GetCounterPartyforLookUp
            Return Channel.GetCounterPartyforLookUp(CPCode, Top)
        End Function

        ''' <summary>
        ''' Returns the custodian-country table type, which differs from the one UpdateCustodian
        ''' sends.
        ''' </summary>
        Public Function GetCustodian() As dsSDFCP.paaAAACustodianSdfCountry_SelectDataTable Implements ISDFCPService.GetCustodian
            Return Channel.GetCustodian()
        End Function

        ''' <summary>
        ''' Returns a scalar Decimal, so there are no rows to inspect.
        ''' </summary>
        Public Function GetCustodianFee(ByVal FundCode As String, ByVal arg1 As String, ByVal Custodian As String, ByVal ExchgCode As String, ByVal GetTrnCode As String) As Decimal Implements ISDFCPService.GetCustodianFee
            Return Channel.GetCustodianFee(FundCode, arg1, Custodian, ExchgCode, GetTrnCode)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateCustodian writes.
        ''' </summary>
        Public Function GetCustodianFeeByCP_FC_CID(ByVal CPCode As String, ByVal FundCode As String, ByVal Country As String) As dsSDFCP.aaAAACustodianSdfDataTable Implements ISDFCPService.GetCustodianFeeByCP_FC_CID
            Return Channel.GetCustodianFeeByCP_FC_CID(CPCode, FundCode, Country)
        End Function

        ''' <summary>
        ''' Reads the campaign table that UpdateAgentCampaign writes.
        ''' </summary>
        Public Function GetDataByAgentCommNStartEndDate(ByVal AgentCom As String, ByVal StartDate As Date, ByVal EndDate As Date) As DsProAgyBo._AgentCampaignSdfDataTable Implements ISDFCPService.GetDataByAgentCommNStartEndDate
            Return Channel.GetDataByAgentCommNStartEndDate(AgentCom, StartDate, EndDate)
        End Function

        ''' <summary>
        ''' Looks up campaign rows by campaign code.
        ''' </summary>
        Public Function GetDataByCampaignCode(ByVal CampaignCode As String) As DsProAgyBo._AgentCampaignSdfDataTable Implements ISDFCPService.GetDataByCampaignCode
            Return Channel.GetDataByCampaignCode(CampaignCode)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateFundCustodianTagging writes.
        ''' </summary>
        Public Function GetFundCustodianTaggingbyFundProd(ByVal FundCode As String, ByVal ProductType As String) As dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable Implements ISDFCPService.GetFundCustodianTaggingbyFundProd
            Return Channel.GetFundCustodianTaggingbyFundProd(FundCode, ProductType)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateIssuer writes.
        ''' </summary>
        Public Function GetIssuerByIssuerCode(ByVal IssuerCode As String) As dsSDFCP.aaAAAIssuerSdfDataTable Implements ISDFCPService.GetIssuerByIssuerCode
            Return Channel.GetIssuerByIssuerCode(IssuerCode)
        End Function

        ''' <summary>
        ''' Same four arguments as GetAgentWrapFee.
        ''' </summary>
        Public Function GetLodgement(ByVal dt3mthCloseDate As Date, ByVal CloseDate As Date, ByVal qAgentCode As String, ByVal CommAssetClass As String) As DataTable Implements ISDFCPService.GetLodgement
            Return Channel.GetLodgement(dt3mthCloseDate, CloseDate, qAgentCode, CommAssetClass)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateMasterAgentHst writes.
        ''' </summary>
        Public Function GetMasterAgentHst(ByVal HistoryDate As Date, ByVal AgentCode As String, ByVal SubAgentCode As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterHstDataTable Implements ISDFCPService.GetMasterAgentHst
            Return Channel.GetMasterAgentHst(HistoryDate, AgentCode, SubAgentCode, CommAssetClass, FundCommCat)
        End Function

        ''' <summary>
        ''' The view variant, which returns a different table type from GetMasterAgentHst.
        ''' </summary>
        Public Function GetMasterAgentHstView(ByVal EffectiveDate As Date, ByVal AgentCode As String, ByVal AgentCommCat As String) As DsProAgyBo.pGetAgentMasterHstViewDataTable Implements ISDFCPService.GetMasterAgentHstView
            Return Channel.GetMasterAgentHstView(EffectiveDate, AgentCode, AgentCommCat)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateMasterAgentSpecialSdf writes.
        ''' </summary>
        Public Function GetMasterAgentSpecialByBaseAgent(ByVal BaseAgent As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterSpecialSdfDataTable Implements ISDFCPService.GetMasterAgentSpecialByBaseAgent
            Return Channel.GetMasterAgentSpecialByBaseAgent(BaseAgent, CommAssetClass, FundCommCat)
        End Function

        ''' <summary>
        ''' Adds EntitledAgent to the three keys of GetMasterAgentSpecialByBaseAgent.
        ''' </summary>
        Public Function GetMasterAgentSpecialByPrimaryKey(ByVal BaseAgent As String, ByVal EntitledAgent As String, ByVal CommAssetClass As String, ByVal FundCommCat As String) As DsProAgyBo._AgentMasterSpecialSdfDataTable Implements ISDFCPService.GetMasterAgentSpecialByPrimaryKey
            Return Channel.GetMasterAgentSpecialByPrimaryKey(BaseAgent, EntitledAgent, CommAssetClass, FundCommCat)
        End Function

        ''' <summary>
        ''' Another ProcessTypeID read over the process-sequence table.
        ''' </summary>
        Public Function GetNonSelectedScriptByRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable Implements ISDFCPService.GetNonSelectedScriptByRootScript
            Return Channel.GetNonSelectedScriptByRootScript(ProcessTypeID)
        End Function

        ''' <summary>
        ''' BatchID is the same kind of key that UploadAgentPaymentFileBatch sends.
        ''' </summary>
        Public Function GetPaymentFileView(ByVal BatchID As String) As DsProAgyBo.sp_GetPaymentFileViewDataTable Implements ISDFCPService.GetPaymentFileView
            Return Channel.GetPaymentFileView(BatchID)
        End Function

        ''' <summary>
        ''' rgMode is an Integer with no declared set of values.
        ''' </summary>
        Public Function GetPaymentView(ByVal rgMode As Integer, ByVal CPCode As String, ByVal ProductID As String, ByVal deStartDate As Date, ByVal deEndDate As Date) As DsProAgyBo.sp_GetPaymentViewDataTable Implements ISDFCPService.GetPaymentView
            Return Channel.GetPaymentView(rgMode, CPCode, ProductID, deStartDate, deEndDate)
        End Function

        ''' <summary>
        ''' The third ProcessTypeID read over the process-sequence table.
        ''' </summary>
        Public Function GetProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProAgyBo._AgencyProcessSequenceSdfDataTable Implements ISDFCPService.GetProcessSequecebyRootScript
            Return Channel.GetProcessSequecebyRootScript(ProcessTypeID)
        End Function

        ''' <summary>
        ''' Reads the issue-size table that UpdateaaAAAIssueSizeSdf writes.
        ''' </summary>
        Public Function GetSelectedIssueSize(ByVal StockCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFCP.aaAAAIssueSizeSdfDataTable Implements ISDFCPService.GetSelectedIssueSize
            Return Channel.GetSelectedIssueSize(StockCode, StartDate, EndDate)
        End Function

        ''' <summary>
        ''' arg0 goes out as the first positional argument under that name.
        ''' </summary>
        Public Function GetTotalAgentOutstandingPayment(ByVal arg0 As Date, ByVal AgentCode As String, ByVal ComAssetClass As String, ByVal BusinessType As String) As DsProAgyBo.spGetTotalAgentOutstandingPmtByCommClassDataTable Implements ISDFCPService.GetTotalAgentOutstandingPayment
            Return Channel.GetTotalAgentOutstandingPayment(arg0, AgentCode, ComAssetClass, BusinessType)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentTrailerComm writes.
        ''' </summary>
        Public Function GetTrailerCommByDateAgentCommRankNCurr(ByVal EffectiveDate As Date, ByVal AgentCom As String, ByVal Rank As Integer, ByVal Currency As String) As DsProAgyBo._AgentTrailerCommSdfDataTable Implements ISDFCPService.GetTrailerCommByDateAgentCommRankNCurr
            Return Channel.GetTrailerCommByDateAgentCommRankNCurr(EffectiveDate, AgentCom, Rank, Currency)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateUTFFundHouse writes.
        ''' </summary>
        Public Function GetUTFFundHouseByCPCode(ByVal CPCode As String) As dsSDFCP.aaUTFFundHouseSdfDataTable Implements ISDFCPService.GetUTFFundHouseByCPCode
            Return Channel.GetUTFFundHouseByCPCode(CPCode)
        End Function

        ''' <summary>
        ''' Reads the table that UpdateAgentUTFTrailerComm writes.
        ''' </summary>
        Public Function GetUTFTrailerCommByDateAgentCommNUTFComm(ByVal EffectiveDate As Date, ByVal AgentCommCat As String, ByVal UTFCommCat As String) As DsProAgyBo._AgentUTFTrailerCommSdfDataTable Implements ISDFCPService.GetUTFTrailerCommByDateAgentCommNUTFComm
            Return Channel.GetUTFTrailerCommByDateAgentCommNUTFComm(EffectiveDate, AgentCommCat, UTFCommCat)
        End Function

        ''' <summary>
        ''' Only the two Strings are sent; no file is read on this side.
        ''' </summary>
        Public Sub ImportAgentMiscCommTrn(ByVal BtnBrowse As String, ByVal SourceCombox As String) Implements ISDFCPService.ImportAgentMiscCommTrn
            Channel.ImportAgentMiscCommTrn(BtnBrowse, SourceCombox)
        End Sub

        ''' <summary>
        ''' One RevDate covers every row of dt.
        ''' </summary>
        Public Sub RevAgentPayment(ByVal dt As DataTable, ByVal RevDate As Date) Implements ISDFCPService.RevAgentPayment
            Channel.RevAgentPayment(dt, RevDate)
        End Sub

        ''' <summary>
        ''' Shares its PaymentFile argument with CancelPayment, and the Boolean must be checked by
        ''' the caller.
        ''' </summary>
        Public Function SettlePayment(ByVal PaymentFile As DataTable) As Boolean Implements ISDFCPService.SettlePayment
            Return Channel.SettlePayment(PaymentFile)
        End Function

        ''' <summary>
        ''' Sends back the issue-size table type that GetSelectedIssueSize returns.
        ''' </summary>
        Public Sub UpdateaaAAAIssueSizeSdf(ByVal DTIssueSize As dsSDFCP.aaAAAIssueSizeSdfDataTable) Implements ISDFCPService.UpdateaaAAAIssueSizeSdf
            Channel.UpdateaaAAAIssueSizeSdf(DTIssueSize)
        End Sub

        ''' <summary>
        ''' Sends the agent table type that GetAgentData returns.
        ''' </summary>
        Public Sub UpdateAgent(ByVal DTDataAgent As DsProAgyBo._AgentSdfDataTable) Implements ISDFCPService.UpdateAgent
            Channel.UpdateAgent(DTDataAgent)
        End Sub

        ''' <summary>
        ''' Sends the attribute table type that the two attribute reads return.
        ''' </summary>
        Public Sub UpdateAgentAttributeSdf(ByVal l_AgdDT As DsProAgyBo._AgentAttributeSdfDataTable) Implements ISDFCPService.UpdateAgentAttributeSdf
            Channel.UpdateAgentAttributeSdf(l_AgdDT)
        End Sub

        ''' <summary>
        ''' Sends the base-rate table type that the asset-class and account-category reads return.
        ''' </summary>
        Public Sub UpdateAgentBaseRate(ByVal DTBaseRateCheck As DsProAgyBo._AgentBaseRateChartSdfDataTable) Implements ISDFCPService.UpdateAgentBaseRate
            Channel.UpdateAgentBaseRate(DTBaseRateCheck)
        End Sub

        ''' <summary>
        ''' Sends the campaign table type that both campaign reads return.
        ''' </summary>
        Public Sub UpdateAgentCampaign(ByVal ValidateAgentCampaignSdfDT As DsProAgyBo._AgentCampaignSdfDataTable) Implements ISDFCPService.UpdateAgentCampaign
            Channel.UpdateAgentCampaign(ValidateAgentCampaignSdfDT)
        End Sub

        ''' <summary>
        ''' Sends the charge-code table that GetChargeCodeDetails returns.
        ''' </summary>
        Public Sub UpdateAgentChargeCodeSdf(ByVal ChargeCode As DsProAgyBo._AgentChargeCodeSdfDataTable) Implements ISDFCPService.UpdateAgentChargeCodeSdf
            Channel.UpdateAgentChargeCodeSdf(ChargeCode)
        End Sub

        ''' <summary>
        ''' Sends the category table that GetAgentComCategoryDetails returns.
        ''' </summary>
        Public Sub UpdateAgentComCategory(ByVal AgentComCategorySDF As DsProAgyBo._AgentComCategorySdfDataTable) Implements ISDFCPService.UpdateAgentComCategory
            Channel.UpdateAgentComCategory(AgentComCategorySDF)
        End Sub

        ''' <summary>
        ''' Sends the commission-chart table that both chart reads return.
        ''' </summary>
        Public Sub UpdateAgentCommChart(ByVal DTCC As DsProAgyBo._AgentCommChartSdfDataTable) Implements ISDFCPService.UpdateAgentCommChart
            Channel.UpdateAgentCommChart(DTCC)
        End Sub

        ''' <summary>
        ''' Sends the lending table that GetAgentLendingTagging returns.
        ''' </summary>
        Public Sub UpdateAgentLendingTagging(ByVal DTLending As DsProAgyBo._AgentLendingTaggingSdfDataTable) Implements ISDFCPService.UpdateAgentLendingTagging
            Channel.UpdateAgentLendingTagging(DTLending)
        End Sub

        ''' <summary>
        ''' Sends the license table that GetAgentLicenseInfo returns.
        ''' </summary>
        Public Sub UpdateAgentLicenseInfo(ByVal DTLicense As DsProAgyBo._AgentLicenseInfoSdfDataTable) Implements ISDFCPService.UpdateAgentLicenseInfo
            Channel.UpdateAgentLicenseInfo(DTLicense)
        End Sub

        ''' <summary>
        ''' Takes an untyped DataTable, so it needs a TableName to serialize.
        ''' </summary>
        Public Sub UpdateAgentMiscCommTrn(ByVal changes As DataTable) Implements ISDFCPService.UpdateAgentMiscCommTrn
            Channel.UpdateAgentMiscCommTrn(changes)
        End Sub

        ''' <summary>
        ''' Sends the other-code table that GetAgentOtherCode returns.
        ''' </summary>
        Public Sub UpdateAgentOtherCode(ByVal DTOtherCode As DsProAgyBo._AgentOthCodeMapSdfDataTable) Implements ISDFCPService.UpdateAgentOtherCode
            Channel.UpdateAgentOtherCode(DTOtherCode)
        End Sub

        ''' <summary>
        ''' Sends the override-history table that GetAgentCommission returns.
        ''' </summary>
        Public Sub UpdateAgentOvrHistory(ByVal dsAgentSaleComm As DsProAgyBo._AgentOverrideHistoryDataTable) Implements ISDFCPService.UpdateAgentOvrHistory
            Channel.UpdateAgentOvrHistory(dsAgentSaleComm)
        End Sub

        ''' <summary>
        ''' An untyped DataTable again; its columns are not checked on this side.
        ''' </summary>
        Public Sub UpdateAgentPmtReference(ByVal dt As DataTable) Implements ISDFCPService.UpdateAgentPmtReference
            Channel.UpdateAgentPmtReference(dt)
        End Sub

        ''' <summary>
        ''' Sends the asset-class table that GetAgentProductByAgent returns.
        ''' </summary>
        Public Sub UpdateAgentProduct(ByVal DTDataAgentProduct As DsProAgyBo._AgentAssetClassSdfDataTable) Implements ISDFCPService.UpdateAgentProduct
            Channel.UpdateAgentProduct(DTDataAgentProduct)
        End Sub

        ''' <summary>
        ''' Sends the trailer table that GetTrailerCommByDateAgentCommRankNCurr returns.
        ''' </summary>
        Public Sub UpdateAgentTrailerComm(ByVal TrailerCommList As DsProAgyBo._AgentTrailerCommSdfDataTable) Implements ISDFCPService.UpdateAgentTrailerComm
            Channel.UpdateAgentTrailerComm(TrailerCommList)
        End Sub

        ''' <summary>
        ''' Sends the UTF trailer table that GetUTFTrailerCommByDateAgentCommNUTFComm returns.
        ''' </summary>
        Public Sub UpdateAgentUTFTrailerComm(ByVal dt As DsProAgyBo._AgentUTFTrailerCommSdfDataTable) Implements ISDFCPService.UpdateAgentUTFTrailerComm
            Channel.UpdateAgentUTFTrailerComm(dt)
        End Sub

        ''' <summary>
        ''' Sends the counterparty table type that the counterparty reads return.
        ''' </summary>
        Public Sub UpdateCounterParty(ByVal AAACounterParty As dsSDFCP.aaAAACounterPartySdfDataTable) Implements ISDFCPService.UpdateCounterParty
            Channel.UpdateCounterParty(AAACounterParty)
        End Sub

        ''' <summary>
        ''' Sends the custodian table that GetCustodianFeeByCP_FC_CID returns.
        ''' </summary>
        Public Sub UpdateCustodian(ByVal DT As dsSDFCP.aaAAACustodianSdfDataTable) Implements ISDFCPService.UpdateCustodian
            Channel.UpdateCustodian(DT)
        End Sub

        ''' <summary>
        ''' Sends the tagging table that GetFundCustodianTaggingbyFundProd returns.
        ''' </summary>
        Public Sub UpdateFundCustodianTagging(ByVal dt As dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable) Implements ISDFCPService.UpdateFundCustodianTagging
            Channel.UpdateFundCustodianTagging(dt)
        End Sub

        ''' <summary>
        ''' Sends the issuer table that GetIssuerByIssuerCode returns.
        ''' </summary>
        Public Sub UpdateIssuer(ByVal DT As dsSDFCP.aaAAAIssuerSdfDataTable) Implements ISDFCPService.UpdateIssuer
            Channel.UpdateIssuer(DT)
        End Sub

        ''' <summary>
        ''' Sends the master-history table that GetMasterAgentHst returns.
        ''' </summary>
        Public Sub UpdateMasterAgentHst(ByVal ActualTable As DsProAgyBo._AgentMasterHstDataTable) Implements ISDFCPService.UpdateMasterAgentHst
            Channel.UpdateMasterAgentHst(ActualTable)
        End Sub

        ''' <summary>
        ''' Sends the special-agent table that both special-agent reads return.
        ''' </summary>
        Public Sub UpdateMasterAgentSpecialSdf(ByVal DT As DsProAgyBo._AgentMasterSpecialSdfDataTable) Implements ISDFCPService.UpdateMasterAgentSpecialSdf
            Channel.UpdateMasterAgentSpecialSdf(DT)
        End Sub

        ''' <summary>
        ''' The only Update that returns a result, and the Boolean is passed back unchanged.
        ''' </summary>
        Public Function UpdateProcessSequenceSdf(ByVal DTS As DsProAgyBo._AgencyProcessSequenceSdfDataTable, ByVal ProcessTypeID As String) As Boolean Implements ISDFCPService.UpdateProcessSequenceSdf
            Return Channel.UpdateProcessSequenceSdf(DTS, ProcessTypeID)
        End Function

        ''' <summary>
        ''' Shares its PaymentFile argument with CancelPayment and SettlePayment, but returns
        ''' nothing.
        ''' </summary>
        Public Sub UpdateSettlementPayment(ByVal PaymentFile As DataTable) Implements ISDFCPService.UpdateSettlementPayment
            Channel.UpdateSettlementPayment(PaymentFile)
        End Sub

        ''' <summary>
        ''' Sends the fund-house table that GetUTFFundHouseByCPCode returns.
        ''' </summary>
        Public Sub UpdateUTFFundHouse(ByVal dt3Fundhouse As dsSDFCP.aaUTFFundHouseSdfDataTable) Implements ISDFCPService.UpdateUTFFundHouse
            Channel.UpdateUTFFundHouse(dt3Fundhouse)
        End Sub

        ''' <summary>
        ''' The Boolean reports the upload's outcome, and the batch can afterwards be read through
        ''' GetPaymentFileView.
        ''' </summary>
        Public Function UploadAgentPaymentFileBatch(ByVal BatchID As String, ByVal PaymentUpload As DataTable) As Boolean Implements ISDFCPService.UploadAgentPaymentFileBatch
            Return Channel.UploadAgentPaymentFileBatch(BatchID, PaymentUpload)
        End Function

        ''' <summary>
        ''' A parameterless read of the same counterparty table type.
        ''' </summary>
        Public Function GetCounterParty() As dsSDFCP.aaAAACounterPartySdfDataTable Implements ISDFCPService.GetCounterParty
            Return Channel.GetCounterParty()
        End Function

    End Class

End Namespace
