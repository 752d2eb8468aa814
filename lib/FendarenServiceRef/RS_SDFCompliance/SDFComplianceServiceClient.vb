' Stand-in for the SDFComplianceService client of the RS_SDFCompliance service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFCompliance

    Partial Public Class SDFComplianceServiceClient
        Inherits ClientBase(Of ISDFComplianceService)
        Implements ISDFComplianceService

        ''' <summary>
        ''' The binding and endpoint address are passed in directly, so no configuration file is
        ''' read. ClientBase builds the channel from these two values. If a call faults the channel,
        ''' this instance stays faulted and later calls on it fail, so callers must abort it and
        ''' create a new client rather than retry on the same object.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each member below forwards its arguments unchanged and in the same order to the matching
        ''' operation on Channel, then returns what the service sends back. Nothing is checked,
        ''' cached or converted here, and any filtering by qFundGrpCode and LimitType is done by the
        ''' service. GetFundGrpLimitTypeByFundGrpCode and GetFundGrpLimitTypeByLimitType return this
        ''' same table type, and Update_Limit_FundGrpLimitType accepts it, so a table from any of
        ''' the three getters can be edited and sent back.
        ''' </summary>
        Public Function GetFundGrpLimitTypeByFundGrpCode_LimitType(ByVal qFundGrpCode As String, ByVal LimitType As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable Implements ISDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType
            Return Channel.GetFundGrpLimitTypeByFundGrpCode_LimitType(qFundGrpCode, LimitType)
        End Function

        ''' <summary>
        ''' The whole table goes out in one request and nothing comes back, so the only sign of
        ''' success is that no exception is thrown. Nothing here calls AcceptChanges on dt, so its
        ''' local row states are the same after the call as before; a caller that wants them cleared
        ''' must do that itself.
        ''' </summary>
        Public Sub Update_Limit_FundGrpLimitType(ByVal dt As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable) Implements ISDFComplianceService.Update_Limit_FundGrpLimitType
            Channel.Update_Limit_FundGrpLimitType(dt)
        End Sub

        ''' <summary>
        ''' Keyed on a single fund rather than a fund group. GetFundLimitTypeByFundCode and
        ''' GetFundLimitTypeByLimitType return this same type, and Update_Limit_FundLimitType
        ''' accepts it.
        ''' </summary>
        Public Function GetFundLimitTypeByFundCode_LimitType(ByVal qFundCode As String, ByVal LimitType As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable Implements ISDFComplianceService.GetFundLimitTypeByFundCode_LimitType
            Return Channel.GetFundLimitTypeByFundCode_LimitType(qFundCode, LimitType)
        End Function

        Public Sub Update_Limit_FundLimitType(ByVal dt As dsSDFCompliance._Limit_FundLimitTypeDataTable) Implements ISDFComplianceService.Update_Limit_FundLimitType
            Channel.Update_Limit_FundLimitType(dt)
        End Sub

        ''' <summary>
        ''' Get_Limit_EmailAlertListSdfByEmail returns this same table type, and
        ''' Update_Limit_EmailAlertListSdf takes it.
        ''' </summary>
        Public Function Get_Limit_EmailAlertListSdfByAlertType(ByVal AlertType As String) As dsSDFCompliance._Limit_EmailAlertListSdfDataTable Implements ISDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType
            Return Channel.Get_Limit_EmailAlertListSdfByAlertType(AlertType)
        End Function

        ''' <summary>
        ''' All three keys are Strings, so a positional call with the arguments swapped still
        ''' compiles and reaches the service in the wrong order; the order here is user, compliance
        ''' asset class, product type. Get_Limit_TransactionLimit_User and the ComplianceAssetClass
        ''' and CheckLevel variants return this same type, and Update_Limit_TransactionLimit takes
        ''' it.
        ''' </summary>
        Public Function Get_Limit_TransactionLimit_UserComplianceAssetClassType(ByVal U_ID As String, ByVal ComplianceAssetClass As String, ByVal ProductType As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType
            Return Channel.Get_Limit_TransactionLimit_UserComplianceAssetClassType(U_ID, ComplianceAssetClass, ProductType)
        End Function

        ''' <summary>
        ''' The parameter order is user, class, company. Get_Limit_ApprovalLimitByUser and
        ''' Get_Limit_ApprovalLimitByUser_CAClass return this same type, and
        ''' Update_Limit_ApprovalLimit writes it back.
        ''' </summary>
        Public Function Get_Limit_ApprovalLimitByUser_CAClass_Company(ByVal U_ID As String, ByVal CAClass As String, ByVal Company As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company
            Return Channel.Get_Limit_ApprovalLimitByUser_CAClass_Company(U_ID, CAClass, Company)
        End Function

        Public Sub Update_Limit_ApprovalLimit(ByVal dt As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_ApprovalLimit
            Channel.Update_Limit_ApprovalLimit(dt)
        End Sub

        ''' <summary>
        ''' The delegation-history tables come from the DsProRskMo dataset, not dsSDFCompliance.
        ''' This read, Get_Limit_DelegationHstByExistRecordCheck and
        ''' Get_Limit_DelegationHstByDELUser all return the type that Update_Limit_DelegationHst
        ''' accepts.
        ''' </summary>
        Public Function Get_Limit_DelegationHstByID(ByVal qDELID As String) As DsProRskMo._Limit_DelegationHstDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByID
            Return Channel.Get_Limit_DelegationHstByID(qDELID)
        End Function

        Public Sub Update_Limit_DelegationHst(ByVal dt As DsProRskMo._Limit_DelegationHstDataTable) Implements ISDFComplianceService.Update_Limit_DelegationHst
            Channel.Update_Limit_DelegationHst(dt)
        End Sub

        ''' <summary>
        ''' StartDate comes fifth here, before Company, while the delegation lookups that return
        ''' Boolean and Double put Company before StartDate. With five String parameters, a
        ''' reordered positional call still compiles.
        ''' </summary>
        Public Function Get_Limit_DelegationHstByExistRecordCheck(ByVal DELUser As String, ByVal RECUser As String, ByVal DELType As String, ByVal CAClass As String, ByVal StartDate As Date, ByVal Company As String) As DsProRskMo._Limit_DelegationHstDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByExistRecordCheck
            Return Channel.Get_Limit_DelegationHstByExistRecordCheck(DELUser, RECUser, DELType, CAClass, StartDate, Company)
        End Function

        ''' <summary>
        ''' The service returns a Boolean instead of rows. The four arguments are forwarded in the
        ''' order user, class, company, date.
        ''' </summary>
        Public Function Get_Limit_DelegationHstByFromUserCAClassCompanyDate(ByVal DELUser As String, ByVal CAClass As String, ByVal Company As String, ByVal StartDate As Date) As Boolean Implements ISDFComplianceService.Get_Limit_DelegationHstByFromUserCAClassCompanyDate
            Return Channel.Get_Limit_DelegationHstByFromUserCAClassCompanyDate(DELUser, CAClass, Company, StartDate)
        End Function

        ''' <summary>
        ''' Sends the delegating user, a business date and the delegation type. The result can be
        ''' edited and sent back through Update_Limit_DelegationHst.
        ''' </summary>
        Public Function Get_Limit_DelegationHstByDELUser(ByVal DELUser As String, ByVal BizDate As Date, ByVal DELType As String) As DsProRskMo._Limit_DelegationHstDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByDELUser
            Return Channel.Get_Limit_DelegationHstByDELUser(DELUser, BizDate, DELType)
        End Function

        Public Function Get_Limit_EmailAlertListSdfByEmail(ByVal Email As String, ByVal AlertType As String) As dsSDFCompliance._Limit_EmailAlertListSdfDataTable Implements ISDFComplianceService.Get_Limit_EmailAlertListSdfByEmail
            Return Channel.Get_Limit_EmailAlertListSdfByEmail(Email, AlertType)
        End Function

        Public Sub Update_Limit_EmailAlertListSdf(ByVal dt As dsSDFCompliance._Limit_EmailAlertListSdfDataTable) Implements ISDFComplianceService.Update_Limit_EmailAlertListSdf
            Channel.Update_Limit_EmailAlertListSdf(dt)
        End Sub

        ''' <summary>
        ''' No update member in this client takes _Limit_FundGrpSdfDataTable, so rows read here
        ''' cannot be written back through this client.
        ''' </summary>
        Public Function Get_Limit_FundGrpSdfByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpSdfDataTable Implements ISDFComplianceService.Get_Limit_FundGrpSdfByFundGrpCode
            Return Channel.Get_Limit_FundGrpSdfByFundGrpCode(qFundGrpCode)
        End Function

        ''' <summary>
        ''' Pairs with Update_Limit_FundGrpAssignSdf, which takes this same table type.
        ''' </summary>
        Public Function Get_Limit_FundGrpAssignSdfByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpAssignSdfDataTable Implements ISDFComplianceService.Get_Limit_FundGrpAssignSdfByFundGrpCode
            Return Channel.Get_Limit_FundGrpAssignSdfByFundGrpCode(qFundGrpCode)
        End Function

        Public Sub Update_Limit_FundGrpAssignSdf(ByVal dt As dsSDFCompliance._Limit_FundGrpAssignSdfDataTable) Implements ISDFComplianceService.Update_Limit_FundGrpAssignSdf
            Channel.Update_Limit_FundGrpAssignSdf(dt)
        End Sub

        ''' <summary>
        ''' Get_Limit_PriceLimit, which takes no key, returns the same table type, and
        ''' Update_Limit_PriceLimit accepts it.
        ''' </summary>
        Public Function Get_Limit_PriceLimitByStockCode(ByVal qStockCode As String) As dsSDFCompliance._Limit_PriceLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_PriceLimitByStockCode
            Return Channel.Get_Limit_PriceLimitByStockCode(qStockCode)
        End Function

        Public Sub Update_Limit_PriceLimit(ByVal dt As dsSDFCompliance._Limit_PriceLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_PriceLimit
            Channel.Update_Limit_PriceLimit(dt)
        End Sub

        ''' <summary>
        ''' The three String keys are forwarded as stock code, limit type, attribute.
        ''' GetStockAttributeByStockCode returns the same type, and the result can be passed to
        ''' Update_Limit_StockAttribute.
        ''' </summary>
        Public Function GetStockAttributeByStockCode_LimitType_Attribute(ByVal qStockCode As String, ByVal LimitType As String, ByVal Attribute As String) As dsSDFCompliance._Limit_StockAttributeDataTable Implements ISDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute
            Return Channel.GetStockAttributeByStockCode_LimitType_Attribute(qStockCode, LimitType, Attribute)
        End Function

        Public Sub Update_Limit_StockAttribute(ByVal dt As dsSDFCompliance._Limit_StockAttributeDataTable) Implements ISDFComplianceService.Update_Limit_StockAttribute
            Channel.Update_Limit_StockAttribute(dt)
        End Sub

        ''' <summary>
        ''' Get_Limit_TenorLimitByFund returns the same table type, and Update_Limit_TenorLimit
        ''' takes it.
        ''' </summary>
        Public Function Get_Limit_TenorLimitByFund_ProductType(ByVal qFundCode As String, ByVal ProductType As String) As dsSDFCompliance._Limit_TenorLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TenorLimitByFund_ProductType
            Return Channel.Get_Limit_TenorLimitByFund_ProductType(qFundCode, ProductType)
        End Function

        Public Sub Update_Limit_TenorLimit(ByVal dt As dsSDFCompliance._Limit_TenorLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_TenorLimit
            Channel.Update_Limit_TenorLimit(dt)
        End Sub

        ''' <summary>
        ''' This read takes no parameters. GetaaAAAThresholdTierSdfByTierID and
        ''' GetaaAAAThresholdTierSdfByActiveNoTrigger return the same table type, and
        ''' UpdateaaAAAThresholdTierSdf writes it back.
        ''' </summary>
        Public Function GetaaAAAThresholdTierSdf() As dsSDFCompliance.aaAAAThresholdTierSdfDataTable Implements ISDFComplianceService.GetaaAAAThresholdTierSdf
            Return Channel.GetaaAAAThresholdTierSdf()
        End Function

        Public Function GetaaAAAThresholdTierSdfByTierID(ByVal TierID As String) As dsSDFCompliance.aaAAAThresholdTierSdfDataTable Implements ISDFComplianceService.GetaaAAAThresholdTierSdfByTierID
            Return Channel.GetaaAAAThresholdTierSdfByTierID(TierID)
        End Function

        Public Sub UpdateaaAAAThresholdTierSdf(ByVal dt As dsSDFCompliance.aaAAAThresholdTierSdfDataTable) Implements ISDFComplianceService.UpdateaaAAAThresholdTierSdf
            Channel.UpdateaaAAAThresholdTierSdf(dt)
        End Sub

        Public Sub Update_Limit_TransactionLimit(ByVal dt As dsSDFCompliance._Limit_TransactionLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_TransactionLimit
            Channel.Update_Limit_TransactionLimit(dt)
        End Sub

        Public Function GetFundLimitTypeByFundCode(ByVal qFundCode As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable Implements ISDFComplianceService.GetFundLimitTypeByFundCode
            Return Channel.GetFundLimitTypeByFundCode(qFundCode)
        End Function

        Public Function GetFundGrpLimitTypeByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable Implements ISDFComplianceService.GetFundGrpLimitTypeByFundGrpCode
            Return Channel.GetFundGrpLimitTypeByFundGrpCode(qFundGrpCode)
        End Function

        Public Function GetFundLimitTypeByLimitType(ByVal LimitType As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable Implements ISDFComplianceService.GetFundLimitTypeByLimitType
            Return Channel.GetFundLimitTypeByLimitType(LimitType)
        End Function

        Public Function GetFundGrpLimitTypeByLimitType(ByVal LimitType As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable Implements ISDFComplianceService.GetFundGrpLimitTypeByLimitType
            Return Channel.GetFundGrpLimitTypeByLimitType(LimitType)
        End Function

        Public Function GetStockAttributeByStockCode(ByVal qStockCode As String) As dsSDFCompliance._Limit_StockAttributeDataTable Implements ISDFComplianceService.GetStockAttributeByStockCode
            Return Channel.GetStockAttributeByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' Returns _Limit_StockAttribute_StockNameDataTable, which differs from the type the other
        ''' stock-attribute reads return. Update_Limit_StockAttribute will not accept it unless its
        ''' rows are first copied into a _Limit_StockAttributeDataTable.
        ''' </summary>
        Public Function GetStockAttributeByLTAttributeStockName(ByVal LimitType As String, ByVal Attribute As String) As dsSDFCompliance._Limit_StockAttribute_StockNameDataTable Implements ISDFComplianceService.GetStockAttributeByLTAttributeStockName
            Return Channel.GetStockAttributeByLTAttributeStockName(LimitType, Attribute)
        End Function

        Public Function Get_Limit_TransactionLimit_User(ByVal U_ID As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_User
            Return Channel.Get_Limit_TransactionLimit_User(U_ID)
        End Function

        Public Function Get_Limit_PriceLimit() As dsSDFCompliance._Limit_PriceLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_PriceLimit
            Return Channel.Get_Limit_PriceLimit()
        End Function

        Public Function Get_Limit_TenorLimitByFund(ByVal qFundCode As String) As dsSDFCompliance._Limit_TenorLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TenorLimitByFund
            Return Channel.Get_Limit_TenorLimitByFund(qFundCode)
        End Function

        Public Function Get_Limit_ApprovalLimitByUser(ByVal U_ID As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_ApprovalLimitByUser
            Return Channel.Get_Limit_ApprovalLimitByUser(U_ID)
        End Function

        ''' <summary>
        ''' The keys are forwarded as product group, then breach code. The AML_AlgoParamDataTable
        ''' that comes back is the type UpdateAMLAlgoParam accepts.
        ''' </summary>
        Public Function GetAlgoParamByProductGroupAndBreachCode(ByVal ProductGroup As String, ByVal BreachCode As String) As dsSDFCompliance.AML_AlgoParamDataTable Implements ISDFComplianceService.GetAlgoParamByProductGroupAndBreachCode
            Return Channel.GetAlgoParamByProductGroupAndBreachCode(ProductGroup, BreachCode)
        End Function

        Public Sub UpdateAMLAlgoParam(ByVal dt As dsSDFCompliance.AML_AlgoParamDataTable) Implements ISDFComplianceService.UpdateAMLAlgoParam
            Channel.UpdateAMLAlgoParam(dt)
        End Sub

        Public Function GetAMLAttributeCodeByAttributeCode(ByVal AttributeCode As String) As dsSDFCompliance.AML_AttributeSdfDataTable Implements ISDFComplianceService.GetAMLAttributeCodeByAttributeCode
            Return Channel.GetAMLAttributeCodeByAttributeCode(AttributeCode)
        End Function

        Public Function GetAMLAttributeByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As dsSDFCompliance.AML_AttributeSdfDataTable Implements ISDFComplianceService.GetAMLAttributeByAttributeCodeNAttribute
            Return Channel.GetAMLAttributeByAttributeCodeNAttribute(AttributeCode, Attribute)
        End Function

        Public Sub UpdateAMLAttributeSdf(ByVal dt As dsSDFCompliance.AML_AttributeSdfDataTable) Implements ISDFComplianceService.UpdateAMLAttributeSdf
            Channel.UpdateAMLAttributeSdf(dt)
        End Sub

        ''' <summary>
        ''' Four reads return AML_BreachActionDataTable: by serial code, by serial code and
        ''' resolution number, by archive flag and fund, and by fund alone. UpdateAMLBreachAction
        ''' accepts all of them.
        ''' </summary>
        Public Function GetAMLBreachActionByBreachSerialCode(ByVal BreachSerialCode As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByBreachSerialCode
            Return Channel.GetAMLBreachActionByBreachSerialCode(BreachSerialCode)
        End Function

        Public Function GetAMLBreachActionByBreachSerialCodeNResNumber(ByVal BreachSerialCode As String, ByVal ResolutionNumber As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByBreachSerialCodeNResNumber
            Return Channel.GetAMLBreachActionByBreachSerialCodeNResNumber(BreachSerialCode, ResolutionNumber)
        End Function

        ''' <summary>
        ''' This is the only Integer key among the breach reads. Attachments are written through
        ''' UpdateAMLBreachAttachments, a separate call from UpdateAMLBreachAction, so saving an
        ''' action and its attachments takes two requests with nothing here tying them together.
        ''' </summary>
        Public Function GetAMLBreachAttachmentsByQActionId(ByVal qActionId As Integer) As dsSDFCompliance.AML_BreachAttachmentsDataTable Implements ISDFComplianceService.GetAMLBreachAttachmentsByQActionId
            Return Channel.GetAMLBreachAttachmentsByQActionId(qActionId)
        End Function

        Public Sub UpdateAMLBreachAction(ByVal dt As dsSDFCompliance.AML_BreachActionDataTable) Implements ISDFComplianceService.UpdateAMLBreachAction
            Channel.UpdateAMLBreachAction(dt)
        End Sub

        Public Sub UpdateAMLBreachAttachments(ByVal dt As dsSDFCompliance.AML_BreachAttachmentsDataTable) Implements ISDFComplianceService.UpdateAMLBreachAttachments
            Channel.UpdateAMLBreachAttachments(dt)
        End Sub

        ''' <summary>
        ''' ArchiveFlag is sent as the Integer it is given, with no range check before the call.
        ''' </summary>
        Public Function GetAMLBreachActionByArchiveFlag(ByVal ArchiveFlag As Integer, ByVal qFundCode As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByArchiveFlag
            Return Channel.GetAMLBreachActionByArchiveFlag(ArchiveFlag, qFundCode)
        End Function

        ''' <summary>
        ''' Pairs with UpdateAMLBreachWork, which takes this same table type.
        ''' </summary>
        Public Function GetAMLBreachWorkByBreachSerialCode(ByVal BreachSerialCode As String) As dsSDFCompliance.AML_BreachWorkDataTable Implements ISDFComplianceService.GetAMLBreachWorkByBreachSerialCode
            Return Channel.GetAMLBreachWorkByBreachSerialCode(BreachSerialCode)
        End Function

        Public Sub UpdateAMLBreachWork(ByVal dt As dsSDFCompliance.AML_BreachWorkDataTable) Implements ISDFComplianceService.UpdateAMLBreachWork
            Channel.UpdateAMLBreachWork(dt)
        End Sub

        Public Function GetAMLCompositeRuleByCompositeRuleCode(ByVal CompositeRuleCode As String) As dsSDFCompliance.AML_CompositeRuleDataTable Implements ISDFComplianceService.GetAMLCompositeRuleByCompositeRuleCode
            Return Channel.GetAMLCompositeRuleByCompositeRuleCode(CompositeRuleCode)
        End Function

        ''' <summary>
        ''' The detail rows come back as AML_CompositeRuleDetailDataTable, and no update member here
        ''' accepts that type; UpdateAMLCompositeRule takes only the AML_CompositeRuleDataTable
        ''' type.
        ''' </summary>
        Public Function GetAMLCompositeRuleDetailByCompositeRuleCode(ByVal CompositeRuleCode As String) As dsSDFCompliance.AML_CompositeRuleDetailDataTable Implements ISDFComplianceService.GetAMLCompositeRuleDetailByCompositeRuleCode
            Return Channel.GetAMLCompositeRuleDetailByCompositeRuleCode(CompositeRuleCode)
        End Function

        Public Sub UpdateAMLCompositeRule(ByVal dt As dsSDFCompliance.AML_CompositeRuleDataTable) Implements ISDFComplianceService.UpdateAMLCompositeRule
            Channel.UpdateAMLCompositeRule(dt)
        End Sub

        ''' <summary>
        ''' GetAMLTransactionCodeMapping, which takes no parameters, returns the same table type,
        ''' and UpdateAMLTransactionCodeMapping writes it back.
        ''' </summary>
        Public Function GetAMLTransactionCodeMappingByExtCode(ByVal ExtCode As String) As dsSDFCompliance.AML_TransactionCodeMappingDataTable Implements ISDFComplianceService.GetAMLTransactionCodeMappingByExtCode
            Return Channel.GetAMLTransactionCodeMappingByExtCode(ExtCode)
        End Function

        Public Sub UpdateAMLTransactionCodeMapping(ByVal dt As dsSDFCompliance.AML_TransactionCodeMappingDataTable) Implements ISDFComplianceService.UpdateAMLTransactionCodeMapping
            Channel.UpdateAMLTransactionCodeMapping(dt)
        End Sub

        Public Function GetAMLTransactionCodeMapping() As dsSDFCompliance.AML_TransactionCodeMappingDataTable Implements ISDFComplianceService.GetAMLTransactionCodeMapping
            Return Channel.GetAMLTransactionCodeMapping()
        End Function

        ''' <summary>
        ''' Takes no parameters and pairs with UpdateAML_ClientStatusList.
        ''' </summary>
        Public Function GetAML_ClientStatusList() As dsSDFCompliance.AML_ClientStatusListDataTable Implements ISDFComplianceService.GetAML_ClientStatusList
            Return Channel.GetAML_ClientStatusList()
        End Function

        Public Sub UpdateAML_ClientStatusList(ByVal dt As dsSDFCompliance.AML_ClientStatusListDataTable) Implements ISDFComplianceService.UpdateAML_ClientStatusList
            Channel.UpdateAML_ClientStatusList(dt)
        End Sub

        Public Function Get_Limit_TransactionLimit_UserComplianceAssetClass(ByVal U_ID As String, ByVal ComplianceAssetClass As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass
            Return Channel.Get_Limit_TransactionLimit_UserComplianceAssetClass(U_ID, ComplianceAssetClass)
        End Function

        ''' <summary>
        ''' The approval-transaction tables come from DsProRskMo. This read, the trade-date/approver
        ''' read and the event/approver read all return the type that UpdateFoAAAApprovalTrn takes.
        ''' </summary>
        Public Function GetFoAAAApproalTrnByApprovalID(ByVal qApprovalID As String) As DsProRskMo.FoAAAApprovalTrnDataTable Implements ISDFComplianceService.GetFoAAAApproalTrnByApprovalID
            Return Channel.GetFoAAAApproalTrnByApprovalID(qApprovalID)
        End Function

        Public Sub UpdateFoAAAApprovalTrn(ByVal dt As DsProRskMo.FoAAAApprovalTrnDataTable) Implements ISDFComplianceService.UpdateFoAAAApprovalTrn
            Channel.UpdateFoAAAApprovalTrn(dt)
        End Sub

        ''' <summary>
        ''' The date comes first, then the approver. GetFoAAAApprovalTrn_BNDTotalByUserDateCompany
        ''' uses the reverse order, taking the approver first.
        ''' </summary>
        Public Function GetFoAAAApprovalTrnByTradeDateApprovedBy(ByVal TradeDate As Date, ByVal ApprovedBy As String) As DsProRskMo.FoAAAApprovalTrnDataTable Implements ISDFComplianceService.GetFoAAAApprovalTrnByTradeDateApprovedBy
            Return Channel.GetFoAAAApprovalTrnByTradeDateApprovedBy(TradeDate, ApprovedBy)
        End Function

        ''' <summary>
        ''' Fund vetoes and stock vetoes use separate table types and separate update calls. A table
        ''' read here can only be saved through UpdateFundVeto, and a stock-veto table only through
        ''' UpdateStockVeto.
        ''' </summary>
        Public Function GetVetoFundbyCriteria(ByVal qFundCode As String, ByVal Veto As String) As dsSDFCompliance._VetoFundDataTable Implements ISDFComplianceService.GetVetoFundbyCriteria
            Return Channel.GetVetoFundbyCriteria(qFundCode, Veto)
        End Function

        Public Function GetVetoStockbyCriteria(ByVal qStockCode As String, ByVal Veto As String) As dsSDFCompliance._VetoStockDataTable Implements ISDFComplianceService.GetVetoStockbyCriteria
            Return Channel.GetVetoStockbyCriteria(qStockCode, Veto)
        End Function

        Public Sub UpdateFundVeto(ByVal dt As dsSDFCompliance._VetoFundDataTable) Implements ISDFComplianceService.UpdateFundVeto
            Channel.UpdateFundVeto(dt)
        End Sub

        Public Sub UpdateStockVeto(ByVal dt As dsSDFCompliance._VetoStockDataTable) Implements ISDFComplianceService.UpdateStockVeto
            Channel.UpdateStockVeto(dt)
        End Sub

        Public Function GetAMLBreachActionByFundCodeNMaxResNumber(ByVal qFundCode As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByFundCodeNMaxResNumber
            Return Channel.GetAMLBreachActionByFundCodeNMaxResNumber(qFundCode)
        End Function

        ''' <summary>
        ''' A Sub that sends one String key and gets nothing back, so a caller that needs the
        ''' resulting state must query the service again.
        ''' </summary>
        Public Sub FoAAAAApprovalTrnReverseByEventTrxID(ByVal EventTrxID As String) Implements ISDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID
            Channel.FoAAAAApprovalTrnReverseByEventTrxID(EventTrxID)
        End Sub

        ''' <summary>
        ''' The result type here is Double, but GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy
        ''' returns Integer, so a caller comparing the two values has to convert one of them.
        ''' </summary>
        Public Function GetFoAAAApprovalTrnCountByID(ByVal EventTrxID As String) As Double Implements ISDFComplianceService.GetFoAAAApprovalTrnCountByID
            Return Channel.GetFoAAAApprovalTrnCountByID(EventTrxID)
        End Function

        ''' <summary>
        ''' This BND total takes a CAClass argument that the EQT total below does not. Both totals
        ''' come back as Double.
        ''' </summary>
        Public Function GetFoAAAApprovalTrn_BNDTotalByUserDateCompany(ByVal ApprovedBy As String, ByVal TradeDate As Date, ByVal Company As String, ByVal CAClass As String) As Double Implements ISDFComplianceService.GetFoAAAApprovalTrn_BNDTotalByUserDateCompany
            Return Channel.GetFoAAAApprovalTrn_BNDTotalByUserDateCompany(ApprovedBy, TradeDate, Company, CAClass)
        End Function

        Public Function GetFoAAAApprovalTrn_EQTTotalByUserDateCompany(ByVal ApprovedBy As String, ByVal TradeDate As Date, ByVal Company As String) As Double Implements ISDFComplianceService.GetFoAAAApprovalTrn_EQTTotalByUserDateCompany
            Return Channel.GetFoAAAApprovalTrn_EQTTotalByUserDateCompany(ApprovedBy, TradeDate, Company)
        End Function

        ''' <summary>
        ''' Although its name starts like the other delegation-history reads, this returns a Double
        ''' rather than a table, so it yields no rows for Update_Limit_DelegationHst.
        ''' </summary>
        Public Function Get_Limit_DelegationHstByRecUserCAClassCompanyStartDate(ByVal RECUser As String, ByVal CAClass As String, ByVal Company As String, ByVal StartDate As Date) As Double Implements ISDFComplianceService.Get_Limit_DelegationHstByRecUserCAClassCompanyStartDate
            Return Channel.Get_Limit_DelegationHstByRecUserCAClassCompanyStartDate(RECUser, CAClass, Company, StartDate)
        End Function

        Public Function GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(ByVal EventTrxID As String, ByVal ApprovedBy As String) As Integer Implements ISDFComplianceService.GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy
            Return Channel.GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(EventTrxID, ApprovedBy)
        End Function

        Public Function GetFoAAAApprovalTrnByEventTrxIDApprovedBy(ByVal EventTrxID As String, ByVal ApprovedBy As String) As DsProRskMo.FoAAAApprovalTrnDataTable Implements ISDFComplianceService.GetFoAAAApprovalTrnByEventTrxIDApprovedBy
            Return Channel.GetFoAAAApprovalTrnByEventTrxIDApprovedBy(EventTrxID, ApprovedBy)
        End Function

        Public Function Get_Limit_ApprovalLimitByUser_CAClass(ByVal U_ID As String, ByVal CAClass As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass
            Return Channel.Get_Limit_ApprovalLimitByUser_CAClass(U_ID, CAClass)
        End Function

        ''' <summary>
        ''' Returns _Limit_DelegationHst_UserDataTable, which differs from the type the other
        ''' delegation reads return, so Update_Limit_DelegationHst will not accept it.
        ''' </summary>
        Public Function Get_Limit_DelegationHstByRecUserCAClassDate(ByVal RECUser As String, ByVal CAClass As String, ByVal BizDate As Date) As DsProRskMo._Limit_DelegationHst_UserDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByRecUserCAClassDate
            Return Channel.Get_Limit_DelegationHstByRecUserCAClassDate(RECUser, CAClass, BizDate)
        End Function

        Public Function GetaaAAAThresholdTierSdfByActiveNoTrigger() As dsSDFCompliance.aaAAAThresholdTierSdfDataTable Implements ISDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger
            Return Channel.GetaaAAAThresholdTierSdfByActiveNoTrigger()
        End Function

        ''' <summary>
        ''' The service computes the Boolean for one user id; nothing here interprets it.
        ''' </summary>
        Public Function CheckDealerLimitByUser(ByVal U_ID As String) As Boolean Implements ISDFComplianceService.CheckDealerLimitByUser
            Return Channel.CheckDealerLimitByUser(U_ID)
        End Function

        ''' <summary>
        ''' CheckLevel is the only Integer key among the transaction-limit reads and is forwarded
        ''' unchanged. The result is the type Update_Limit_TransactionLimit accepts.
        ''' </summary>
        Public Function Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel(ByVal U_ID As String, ByVal ComplianceAssetClass As String, ByVal CheckLevel As Integer) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel
            Return Channel.Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel(U_ID, ComplianceAssetClass, CheckLevel)
        End Function

    End Class

End Namespace
