' Stand-in for the SDFComplianceService service contract of the RS_SDFCompliance service reference.
Imports System.ServiceModel

Namespace RS_SDFCompliance

    <ServiceContract()>
    Partial Public Interface ISDFComplianceService
        ''' <summary>
        ''' By default each operation's action and message element names come from the method and
        ''' parameter names. Renaming either changes the wire contract that client and service must
        ''' share.
        ''' </summary>
        <OperationContract()>
        Function GetFundGrpLimitTypeByFundGrpCode_LimitType(ByVal qFundGrpCode As String, ByVal LimitType As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
        ''' <summary>
        ''' Update operations are Subs without IsOneWay, so the call still waits for the service's
        ''' reply, and any fault reaches the caller as an exception.
        ''' </summary>
        <OperationContract()>
        Sub Update_Limit_FundGrpLimitType(ByVal dt As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable)
        ''' <summary>
        ''' Fund-level counterpart of the fund-group pair above. This getter and
        ''' Update_Limit_FundLimitType share _Limit_FundLimitTypeDataTable, so a table returned here
        ''' can be passed straight back.
        ''' </summary>
        <OperationContract()>
        Function GetFundLimitTypeByFundCode_LimitType(ByVal qFundCode As String, ByVal LimitType As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable
        <OperationContract()>
        Sub Update_Limit_FundLimitType(ByVal dt As dsSDFCompliance._Limit_FundLimitTypeDataTable)
        ''' <summary>
        ''' Get_Limit_EmailAlertListSdfByEmail also takes AlertType and adds an Email argument. Both
        ''' return _Limit_EmailAlertListSdfDataTable, the type Update_Limit_EmailAlertListSdf
        ''' accepts.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_EmailAlertListSdfByAlertType(ByVal AlertType As String) As dsSDFCompliance._Limit_EmailAlertListSdfDataTable
        ''' <summary>
        ''' A family of three transaction-limit lookups on the same table type:
        ''' Get_Limit_TransactionLimit_UserComplianceAssetClass drops ProductType, and the
        ''' CheckLevel variant replaces it with an Integer CheckLevel.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_TransactionLimit_UserComplianceAssetClassType(ByVal U_ID As String, ByVal ComplianceAssetClass As String, ByVal ProductType As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable
        ''' <summary>
        ''' The Company argument is what separates this lookup from
        ''' Get_Limit_ApprovalLimitByUser_CAClass, which takes only U_ID and CAClass;
        ''' Get_Limit_ApprovalLimitByUser takes U_ID alone.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_ApprovalLimitByUser_CAClass_Company(ByVal U_ID As String, ByVal CAClass As String, ByVal Company As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
        <OperationContract()>
        Sub Update_Limit_ApprovalLimit(ByVal dt As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable)
        ''' <summary>
        ''' Delegation history crosses the contract as DsProRskMo tables, not dsSDFCompliance ones,
        ''' so callers need the DsProRskMo types to use these operations.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_DelegationHstByID(ByVal qDELID As String) As DsProRskMo._Limit_DelegationHstDataTable
        <OperationContract()>
        Sub Update_Limit_DelegationHst(ByVal dt As DsProRskMo._Limit_DelegationHstDataTable)
        ''' <summary>
        ''' Takes six arguments. StartDate is a full DateTime, so any time of day the caller leaves
        ''' on it is sent too.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_DelegationHstByExistRecordCheck(ByVal DELUser As String, ByVal RECUser As String, ByVal DELType As String, ByVal CAClass As String, ByVal StartDate As Date, ByVal Company As String) As DsProRskMo._Limit_DelegationHstDataTable
        <OperationContract()>
        Function Get_Limit_DelegationHstByFromUserCAClassCompanyDate(ByVal DELUser As String, ByVal CAClass As String, ByVal Company As String, ByVal StartDate As Date) As Boolean
        ''' <summary>
        ''' Returns full _Limit_DelegationHst rows. Get_Limit_DelegationHstByRecUserCAClassDate, by
        ''' contrast, returns only the two-column _Limit_DelegationHst_User table.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_DelegationHstByDELUser(ByVal DELUser As String, ByVal BizDate As Date, ByVal DELType As String) As DsProRskMo._Limit_DelegationHstDataTable
        <OperationContract()>
        Function Get_Limit_EmailAlertListSdfByEmail(ByVal Email As String, ByVal AlertType As String) As dsSDFCompliance._Limit_EmailAlertListSdfDataTable
        <OperationContract()>
        Sub Update_Limit_EmailAlertListSdf(ByVal dt As dsSDFCompliance._Limit_EmailAlertListSdfDataTable)
        ''' <summary>
        ''' The fund-group table has only this getter here, while the assignment table below also
        ''' has Update_Limit_FundGrpAssignSdf.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_FundGrpSdfByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpSdfDataTable
        <OperationContract()>
        Function Get_Limit_FundGrpAssignSdfByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpAssignSdfDataTable
        <OperationContract()>
        Sub Update_Limit_FundGrpAssignSdf(ByVal dt As dsSDFCompliance._Limit_FundGrpAssignSdfDataTable)
        ''' <summary>
        ''' Get_Limit_PriceLimit, which takes no arguments, returns the same table type, so results
        ''' from either getter can be passed to Update_Limit_PriceLimit.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_PriceLimitByStockCode(ByVal qStockCode As String) As dsSDFCompliance._Limit_PriceLimitSdfDataTable
        <OperationContract()>
        Sub Update_Limit_PriceLimit(ByVal dt As dsSDFCompliance._Limit_PriceLimitSdfDataTable)
        ''' <summary>
        ''' GetStockAttributeByStockCode takes just the stock code.
        ''' GetStockAttributeByLTAttributeStockName returns a different table,
        ''' _Limit_StockAttribute_StockNameDataTable, which has no update operation in this
        ''' contract.
        ''' </summary>
        <OperationContract()>
        Function GetStockAttributeByStockCode_LimitType_Attribute(ByVal qStockCode As String, ByVal LimitType As String, ByVal Attribute As String) As dsSDFCompliance._Limit_StockAttributeDataTable
        <OperationContract()>
        Sub Update_Limit_StockAttribute(ByVal dt As dsSDFCompliance._Limit_StockAttributeDataTable)
        ''' <summary>
        ''' Get_Limit_TenorLimitByFund drops the ProductType argument and returns the same table
        ''' type.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_TenorLimitByFund_ProductType(ByVal qFundCode As String, ByVal ProductType As String) As dsSDFCompliance._Limit_TenorLimitSdfDataTable
        <OperationContract()>
        Sub Update_Limit_TenorLimit(ByVal dt As dsSDFCompliance._Limit_TenorLimitSdfDataTable)
        ''' <summary>
        ''' Three getters return aaAAAThresholdTierSdfDataTable: this one with no arguments, one by
        ''' TierID, and GetaaAAAThresholdTierSdfByActiveNoTrigger. UpdateaaAAAThresholdTierSdf takes
        ''' that type back.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAThresholdTierSdf() As dsSDFCompliance.aaAAAThresholdTierSdfDataTable
        <OperationContract()>
        Function GetaaAAAThresholdTierSdfByTierID(ByVal TierID As String) As dsSDFCompliance.aaAAAThresholdTierSdfDataTable
        <OperationContract()>
        Sub UpdateaaAAAThresholdTierSdf(ByVal dt As dsSDFCompliance.aaAAAThresholdTierSdfDataTable)
        ''' <summary>
        ''' This Sub is declared apart from its getters but takes the same
        ''' _Limit_TransactionLimitSdfDataTable they return.
        ''' </summary>
        <OperationContract()>
        Sub Update_Limit_TransactionLimit(ByVal dt As dsSDFCompliance._Limit_TransactionLimitSdfDataTable)
        ''' <summary>
        ''' Single-argument forms of GetFundLimitTypeByFundCode_LimitType and
        ''' GetFundGrpLimitTypeByFundGrpCode_LimitType, returning the same table types.
        ''' </summary>
        <OperationContract()>
        Function GetFundLimitTypeByFundCode(ByVal qFundCode As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable
        <OperationContract()>
        Function GetFundGrpLimitTypeByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
        <OperationContract()>
        Function GetFundLimitTypeByLimitType(ByVal LimitType As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable
        <OperationContract()>
        Function GetFundGrpLimitTypeByLimitType(ByVal LimitType As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
        <OperationContract()>
        Function GetStockAttributeByStockCode(ByVal qStockCode As String) As dsSDFCompliance._Limit_StockAttributeDataTable
        <OperationContract()>
        Function GetStockAttributeByLTAttributeStockName(ByVal LimitType As String, ByVal Attribute As String) As dsSDFCompliance._Limit_StockAttribute_StockNameDataTable
        <OperationContract()>
        Function Get_Limit_TransactionLimit_User(ByVal U_ID As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable
        <OperationContract()>
        Function Get_Limit_PriceLimit() As dsSDFCompliance._Limit_PriceLimitSdfDataTable
        <OperationContract()>
        Function Get_Limit_TenorLimitByFund(ByVal qFundCode As String) As dsSDFCompliance._Limit_TenorLimitSdfDataTable
        <OperationContract()>
        Function Get_Limit_ApprovalLimitByUser(ByVal U_ID As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
        ''' <summary>
        ''' The AML operations use dsSDFCompliance tables, and every AML Update Sub takes a table
        ''' type that a getter in this contract returns.
        ''' </summary>
        <OperationContract()>
        Function GetAlgoParamByProductGroupAndBreachCode(ByVal ProductGroup As String, ByVal BreachCode As String) As dsSDFCompliance.AML_AlgoParamDataTable
        <OperationContract()>
        Sub UpdateAMLAlgoParam(ByVal dt As dsSDFCompliance.AML_AlgoParamDataTable)
        <OperationContract()>
        Function GetAMLAttributeCodeByAttributeCode(ByVal AttributeCode As String) As dsSDFCompliance.AML_AttributeSdfDataTable
        <OperationContract()>
        Function GetAMLAttributeByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As dsSDFCompliance.AML_AttributeSdfDataTable
        <OperationContract()>
        Sub UpdateAMLAttributeSdf(ByVal dt As dsSDFCompliance.AML_AttributeSdfDataTable)
        <OperationContract()>
        Function GetAMLBreachActionByBreachSerialCode(ByVal BreachSerialCode As String) As dsSDFCompliance.AML_BreachActionDataTable
        <OperationContract()>
        Function GetAMLBreachActionByBreachSerialCodeNResNumber(ByVal BreachSerialCode As String, ByVal ResolutionNumber As String) As dsSDFCompliance.AML_BreachActionDataTable
        ''' <summary>
        ''' Attachments are fetched by an Integer qActionId. Breach actions are fetched by String
        ''' BreachSerialCode, ResolutionNumber or qFundCode, or by an Integer ArchiveFlag.
        ''' </summary>
        <OperationContract()>
        Function GetAMLBreachAttachmentsByQActionId(ByVal qActionId As Integer) As dsSDFCompliance.AML_BreachAttachmentsDataTable
        <OperationContract()>
        Sub UpdateAMLBreachAction(ByVal dt As dsSDFCompliance.AML_BreachActionDataTable)
        <OperationContract()>
        Sub UpdateAMLBreachAttachments(ByVal dt As dsSDFCompliance.AML_BreachAttachmentsDataTable)
        <OperationContract()>
        Function GetAMLBreachActionByArchiveFlag(ByVal ArchiveFlag As Integer, ByVal qFundCode As String) As dsSDFCompliance.AML_BreachActionDataTable
        <OperationContract()>
        Function GetAMLBreachWorkByBreachSerialCode(ByVal BreachSerialCode As String) As dsSDFCompliance.AML_BreachWorkDataTable
        <OperationContract()>
        Sub UpdateAMLBreachWork(ByVal dt As dsSDFCompliance.AML_BreachWorkDataTable)
        <OperationContract()>
        Function GetAMLCompositeRuleByCompositeRuleCode(ByVal CompositeRuleCode As String) As dsSDFCompliance.AML_CompositeRuleDataTable
        ''' <summary>
        ''' The composite rule detail table has a getter but no update operation here. Only
        ''' AML_CompositeRuleDataTable is written back, through UpdateAMLCompositeRule.
        ''' </summary>
        <OperationContract()>
        Function GetAMLCompositeRuleDetailByCompositeRuleCode(ByVal CompositeRuleCode As String) As dsSDFCompliance.AML_CompositeRuleDetailDataTable
        <OperationContract()>
        Sub UpdateAMLCompositeRule(ByVal dt As dsSDFCompliance.AML_CompositeRuleDataTable)
        <OperationContract()>
        Function GetAMLTransactionCodeMappingByExtCode(ByVal ExtCode As String) As dsSDFCompliance.AML_TransactionCodeMappingDataTable
        <OperationContract()>
        Sub UpdateAMLTransactionCodeMapping(ByVal dt As dsSDFCompliance.AML_TransactionCodeMappingDataTable)
        ''' <summary>
        ''' Argument-free getters such as this one and GetAML_ClientStatusList return whole typed
        ''' tables in one reply. A large table can exceed the binding's MaxReceivedMessageSize.
        ''' </summary>
        <OperationContract()>
        Function GetAMLTransactionCodeMapping() As dsSDFCompliance.AML_TransactionCodeMappingDataTable
        <OperationContract()>
        Function GetAML_ClientStatusList() As dsSDFCompliance.AML_ClientStatusListDataTable
        <OperationContract()>
        Sub UpdateAML_ClientStatusList(ByVal dt As dsSDFCompliance.AML_ClientStatusListDataTable)
        <OperationContract()>
        Function Get_Limit_TransactionLimit_UserComplianceAssetClass(ByVal U_ID As String, ByVal ComplianceAssetClass As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable
        ''' <summary>
        ''' Three getters return FoAAAApprovalTrnDataTable: by qApprovalID, by TradeDate and
        ''' ApprovedBy, and by EventTrxID and ApprovedBy. UpdateFoAAAApprovalTrn accepts that type.
        ''' </summary>
        <OperationContract()>
        Function GetFoAAAApproalTrnByApprovalID(ByVal qApprovalID As String) As DsProRskMo.FoAAAApprovalTrnDataTable
        <OperationContract()>
        Sub UpdateFoAAAApprovalTrn(ByVal dt As DsProRskMo.FoAAAApprovalTrnDataTable)
        <OperationContract()>
        Function GetFoAAAApprovalTrnByTradeDateApprovedBy(ByVal TradeDate As Date, ByVal ApprovedBy As String) As DsProRskMo.FoAAAApprovalTrnDataTable
        ''' <summary>
        ''' Veto lookups take a code plus a Veto String. Fund and stock vetoes use separate table
        ''' types, each with its own update Sub.
        ''' </summary>
        <OperationContract()>
        Function GetVetoFundbyCriteria(ByVal qFundCode As String, ByVal Veto As String) As dsSDFCompliance._VetoFundDataTable
        <OperationContract()>
        Function GetVetoStockbyCriteria(ByVal qStockCode As String, ByVal Veto As String) As dsSDFCompliance._VetoStockDataTable
        <OperationContract()>
        Sub UpdateFundVeto(ByVal dt As dsSDFCompliance._VetoFundDataTable)
        <OperationContract()>
        Sub UpdateStockVeto(ByVal dt As dsSDFCompliance._VetoStockDataTable)
        <OperationContract()>
        Function GetAMLBreachActionByFundCodeNMaxResNumber(ByVal qFundCode As String) As dsSDFCompliance.AML_BreachActionDataTable
        ''' <summary>
        ''' Takes only an EventTrxID and returns nothing, so success shows to the caller only as the
        ''' absence of a fault.
        ''' </summary>
        <OperationContract()>
        Sub FoAAAAApprovalTrnReverseByEventTrxID(ByVal EventTrxID As String)
        ''' <summary>
        ''' Counts come back in two numeric types: this one as Double and
        ''' GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy as Integer. A count of 3 arrives as 3.0
        ''' here and as 3 there.
        ''' </summary>
        <OperationContract()>
        Function GetFoAAAApprovalTrnCountByID(ByVal EventTrxID As String) As Double
        ''' <summary>
        ''' The BND total takes a CAClass argument that the EQT total below does not; both return
        ''' Double.
        ''' </summary>
        <OperationContract()>
        Function GetFoAAAApprovalTrn_BNDTotalByUserDateCompany(ByVal ApprovedBy As String, ByVal TradeDate As Date, ByVal Company As String, ByVal CAClass As String) As Double
        <OperationContract()>
        Function GetFoAAAApprovalTrn_EQTTotalByUserDateCompany(ByVal ApprovedBy As String, ByVal TradeDate As Date, ByVal Company As String) As Double
        ''' <summary>
        ''' Same filter kinds as Get_Limit_DelegationHstByFromUserCAClassCompanyDate, but keyed by
        ''' RECUser, and it answers with a Double where that operation returns a Boolean.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_DelegationHstByRecUserCAClassCompanyStartDate(ByVal RECUser As String, ByVal CAClass As String, ByVal Company As String, ByVal StartDate As Date) As Double
        <OperationContract()>
        Function GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(ByVal EventTrxID As String, ByVal ApprovedBy As String) As Integer
        <OperationContract()>
        Function GetFoAAAApprovalTrnByEventTrxIDApprovedBy(ByVal EventTrxID As String, ByVal ApprovedBy As String) As DsProRskMo.FoAAAApprovalTrnDataTable
        <OperationContract()>
        Function Get_Limit_ApprovalLimitByUser_CAClass(ByVal U_ID As String, ByVal CAClass As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
        ''' <summary>
        ''' Returns the two-column _Limit_DelegationHst_User table rather than full delegation rows,
        ''' and BizDate is its only date argument.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_DelegationHstByRecUserCAClassDate(ByVal RECUser As String, ByVal CAClass As String, ByVal BizDate As Date) As DsProRskMo._Limit_DelegationHst_UserDataTable
        <OperationContract()>
        Function GetaaAAAThresholdTierSdfByActiveNoTrigger() As dsSDFCompliance.aaAAAThresholdTierSdfDataTable
        ''' <summary>
        ''' Answers with a Boolean from a single user id, with no asset class or date arguments.
        ''' </summary>
        <OperationContract()>
        Function CheckDealerLimitByUser(ByVal U_ID As String) As Boolean
        ''' <summary>
        ''' CheckLevel is an Integer, unlike the String filters of the other transaction-limit
        ''' getters.
        ''' </summary>
        <OperationContract()>
        Function Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel(ByVal U_ID As String, ByVal ComplianceAssetClass As String, ByVal CheckLevel As Integer) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable
    End Interface

End Namespace
