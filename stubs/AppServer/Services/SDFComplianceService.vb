' Stand-in for the application server's SDFComplianceService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFCompliance

Namespace Services

    Partial Public Class SDFComplianceService
        Implements ISDFComplianceService

        Public Function GetFundGrpLimitTypeByFundGrpCode_LimitType(ByVal qFundGrpCode As String, ByVal LimitType As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable Implements ISDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType
            Return Filtered(New dsSDFCompliance._Limit_FundGrpLimitTypeDataTable, "qFundGrpCode", qFundGrpCode, "LimitType", LimitType)
        End Function

        Public Sub Update_Limit_FundGrpLimitType(ByVal dt As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable) Implements ISDFComplianceService.Update_Limit_FundGrpLimitType
            Save(dt)
        End Sub

        Public Function GetFundLimitTypeByFundCode_LimitType(ByVal qFundCode As String, ByVal LimitType As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable Implements ISDFComplianceService.GetFundLimitTypeByFundCode_LimitType
            Return Filtered(New dsSDFCompliance._Limit_FundLimitTypeDataTable, "qFundCode", qFundCode, "LimitType", LimitType)
        End Function

        Public Sub Update_Limit_FundLimitType(ByVal dt As dsSDFCompliance._Limit_FundLimitTypeDataTable) Implements ISDFComplianceService.Update_Limit_FundLimitType
            Save(dt)
        End Sub

        Public Function Get_Limit_EmailAlertListSdfByAlertType(ByVal AlertType As String) As dsSDFCompliance._Limit_EmailAlertListSdfDataTable Implements ISDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType
            Return Filtered(New dsSDFCompliance._Limit_EmailAlertListSdfDataTable, "AlertType", AlertType)
        End Function

        Public Function Get_Limit_TransactionLimit_UserComplianceAssetClassType(ByVal U_ID As String, ByVal ComplianceAssetClass As String, ByVal ProductType As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType
            Return Filtered(New dsSDFCompliance._Limit_TransactionLimitSdfDataTable, "qUserID", U_ID, "ComplianceAssetClass", ComplianceAssetClass, "Type", ProductType)
        End Function

        Public Function Get_Limit_ApprovalLimitByUser_CAClass_Company(ByVal U_ID As String, ByVal CAClass As String, ByVal Company As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company
            Return Filtered(New dsSDFCompliance._Limit_ApprovalLimitSdfDataTable, "qUserID", U_ID, "ComplianceAssetClass", CAClass, "qCompanyID", Company)
        End Function

        Public Sub Update_Limit_ApprovalLimit(ByVal dt As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_ApprovalLimit
            Save(dt)
        End Sub

        Public Function Get_Limit_DelegationHstByID(ByVal qDELID As String) As DsProRskMo._Limit_DelegationHstDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByID
            Return Filtered(New DsProRskMo._Limit_DelegationHstDataTable, "qDELID", qDELID)
        End Function

        Public Sub Update_Limit_DelegationHst(ByVal dt As DsProRskMo._Limit_DelegationHstDataTable) Implements ISDFComplianceService.Update_Limit_DelegationHst
            Save(dt)
        End Sub

        Public Function Get_Limit_DelegationHstByExistRecordCheck(ByVal DELUser As String, ByVal RECUser As String, ByVal DELType As String, ByVal CAClass As String, ByVal StartDate As Date, ByVal Company As String) As DsProRskMo._Limit_DelegationHstDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByExistRecordCheck
            Return Filtered(New DsProRskMo._Limit_DelegationHstDataTable, "FromUser", DELUser, "ToUser", RECUser, "TypeOfLimit", DELType, "ComplianceAssetClass", CAClass, "StartDate", StartDate.Date, "qCompanyID", Company)
        End Function

        Public Function Get_Limit_DelegationHstByFromUserCAClassCompanyDate(ByVal DELUser As String, ByVal CAClass As String, ByVal Company As String, ByVal StartDate As Date) As Boolean Implements ISDFComplianceService.Get_Limit_DelegationHstByFromUserCAClassCompanyDate
            Return Filtered(New DsProRskMo._Limit_DelegationHstDataTable, "FromUser", DELUser, "ComplianceAssetClass", CAClass, "qCompanyID", Company, "StartDate", StartDate.Date).Count > 0
        End Function

        ''' <summary>The user's delegations of that type not reversed and not ended before the date.</summary>
        Public Function Get_Limit_DelegationHstByDELUser(ByVal DELUser As String, ByVal BizDate As Date, ByVal DELType As String) As DsProRskMo._Limit_DelegationHstDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByDELUser
            Return RowsWhere(New DsProRskMo._Limit_DelegationHstDataTable, Function(r) Matches(r, {"FromUser", DELUser, "TypeOfLimit", DELType}) AndAlso Not (r.Table.Columns.Contains("ReversalFlag") AndAlso Same(r("ReversalFlag"), True)) AndAlso (Not r.Table.Columns.Contains("EndDate") OrElse IsDBNull(r("EndDate")) OrElse CDate(ToType(r("EndDate"), GetType(Date))).Date >= BizDate.Date))
        End Function

        Public Function Get_Limit_EmailAlertListSdfByEmail(ByVal Email As String, ByVal AlertType As String) As dsSDFCompliance._Limit_EmailAlertListSdfDataTable Implements ISDFComplianceService.Get_Limit_EmailAlertListSdfByEmail
            Return Filtered(New dsSDFCompliance._Limit_EmailAlertListSdfDataTable, "Email", Email, "AlertType", AlertType)
        End Function

        Public Sub Update_Limit_EmailAlertListSdf(ByVal dt As dsSDFCompliance._Limit_EmailAlertListSdfDataTable) Implements ISDFComplianceService.Update_Limit_EmailAlertListSdf
            Save(dt)
        End Sub

        Public Function Get_Limit_FundGrpSdfByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpSdfDataTable Implements ISDFComplianceService.Get_Limit_FundGrpSdfByFundGrpCode
            Return Filtered(New dsSDFCompliance._Limit_FundGrpSdfDataTable, "qFundGrpCode", qFundGrpCode)
        End Function

        Public Function Get_Limit_FundGrpAssignSdfByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpAssignSdfDataTable Implements ISDFComplianceService.Get_Limit_FundGrpAssignSdfByFundGrpCode
            Return Filtered(New dsSDFCompliance._Limit_FundGrpAssignSdfDataTable, "qFundGrpCode", qFundGrpCode)
        End Function

        Public Sub Update_Limit_FundGrpAssignSdf(ByVal dt As dsSDFCompliance._Limit_FundGrpAssignSdfDataTable) Implements ISDFComplianceService.Update_Limit_FundGrpAssignSdf
            Save(dt)
        End Sub

        Public Function Get_Limit_PriceLimitByStockCode(ByVal qStockCode As String) As dsSDFCompliance._Limit_PriceLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_PriceLimitByStockCode
            Return Filtered(New dsSDFCompliance._Limit_PriceLimitSdfDataTable, "qStockCode", qStockCode)
        End Function

        Public Sub Update_Limit_PriceLimit(ByVal dt As dsSDFCompliance._Limit_PriceLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_PriceLimit
            Save(dt)
        End Sub

        Public Function GetStockAttributeByStockCode_LimitType_Attribute(ByVal qStockCode As String, ByVal LimitType As String, ByVal Attribute As String) As dsSDFCompliance._Limit_StockAttributeDataTable Implements ISDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute
            Return Filtered(New dsSDFCompliance._Limit_StockAttributeDataTable, "qStockCode", qStockCode, "LimitType", LimitType, "Attribute", Attribute)
        End Function

        Public Sub Update_Limit_StockAttribute(ByVal dt As dsSDFCompliance._Limit_StockAttributeDataTable) Implements ISDFComplianceService.Update_Limit_StockAttribute
            Save(dt)
        End Sub

        Public Function Get_Limit_TenorLimitByFund_ProductType(ByVal qFundCode As String, ByVal ProductType As String) As dsSDFCompliance._Limit_TenorLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TenorLimitByFund_ProductType
            Return Filtered(New dsSDFCompliance._Limit_TenorLimitSdfDataTable, "qFundCode", qFundCode, "qProductType", ProductType)
        End Function

        Public Sub Update_Limit_TenorLimit(ByVal dt As dsSDFCompliance._Limit_TenorLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_TenorLimit
            Save(dt)
        End Sub

        Public Function GetaaAAAThresholdTierSdf() As dsSDFCompliance.aaAAAThresholdTierSdfDataTable Implements ISDFComplianceService.GetaaAAAThresholdTierSdf
            Return Rows(New dsSDFCompliance.aaAAAThresholdTierSdfDataTable)
        End Function

        Public Function GetaaAAAThresholdTierSdfByTierID(ByVal TierID As String) As dsSDFCompliance.aaAAAThresholdTierSdfDataTable Implements ISDFComplianceService.GetaaAAAThresholdTierSdfByTierID
            Return Filtered(New dsSDFCompliance.aaAAAThresholdTierSdfDataTable, "qTierID", TierID)
        End Function

        Public Sub UpdateaaAAAThresholdTierSdf(ByVal dt As dsSDFCompliance.aaAAAThresholdTierSdfDataTable) Implements ISDFComplianceService.UpdateaaAAAThresholdTierSdf
            Save(dt)
        End Sub

        Public Sub Update_Limit_TransactionLimit(ByVal dt As dsSDFCompliance._Limit_TransactionLimitSdfDataTable) Implements ISDFComplianceService.Update_Limit_TransactionLimit
            Save(dt)
        End Sub

        Public Function GetFundLimitTypeByFundCode(ByVal qFundCode As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable Implements ISDFComplianceService.GetFundLimitTypeByFundCode
            Return Filtered(New dsSDFCompliance._Limit_FundLimitTypeDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetFundGrpLimitTypeByFundGrpCode(ByVal qFundGrpCode As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable Implements ISDFComplianceService.GetFundGrpLimitTypeByFundGrpCode
            Return Filtered(New dsSDFCompliance._Limit_FundGrpLimitTypeDataTable, "qFundGrpCode", qFundGrpCode)
        End Function

        Public Function GetFundLimitTypeByLimitType(ByVal LimitType As String) As dsSDFCompliance._Limit_FundLimitTypeDataTable Implements ISDFComplianceService.GetFundLimitTypeByLimitType
            Return Filtered(New dsSDFCompliance._Limit_FundLimitTypeDataTable, "LimitType", LimitType)
        End Function

        Public Function GetFundGrpLimitTypeByLimitType(ByVal LimitType As String) As dsSDFCompliance._Limit_FundGrpLimitTypeDataTable Implements ISDFComplianceService.GetFundGrpLimitTypeByLimitType
            Return Filtered(New dsSDFCompliance._Limit_FundGrpLimitTypeDataTable, "LimitType", LimitType)
        End Function

        Public Function GetStockAttributeByStockCode(ByVal qStockCode As String) As dsSDFCompliance._Limit_StockAttributeDataTable Implements ISDFComplianceService.GetStockAttributeByStockCode
            Return Filtered(New dsSDFCompliance._Limit_StockAttributeDataTable, "qStockCode", qStockCode)
        End Function

        Public Function GetStockAttributeByLTAttributeStockName(ByVal LimitType As String, ByVal Attribute As String) As dsSDFCompliance._Limit_StockAttribute_StockNameDataTable Implements ISDFComplianceService.GetStockAttributeByLTAttributeStockName
            Return FilteredFrom("_Limit_StockAttribute", New dsSDFCompliance._Limit_StockAttribute_StockNameDataTable, "LimitType", LimitType, "Attribute", Attribute)
        End Function

        Public Function Get_Limit_TransactionLimit_User(ByVal U_ID As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_User
            Return Filtered(New dsSDFCompliance._Limit_TransactionLimitSdfDataTable, "qUserID", U_ID)
        End Function

        Public Function Get_Limit_PriceLimit() As dsSDFCompliance._Limit_PriceLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_PriceLimit
            Return Rows(New dsSDFCompliance._Limit_PriceLimitSdfDataTable)
        End Function

        Public Function Get_Limit_TenorLimitByFund(ByVal qFundCode As String) As dsSDFCompliance._Limit_TenorLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TenorLimitByFund
            Return Filtered(New dsSDFCompliance._Limit_TenorLimitSdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Function Get_Limit_ApprovalLimitByUser(ByVal U_ID As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_ApprovalLimitByUser
            Return Filtered(New dsSDFCompliance._Limit_ApprovalLimitSdfDataTable, "qUserID", U_ID)
        End Function

        Public Function GetAlgoParamByProductGroupAndBreachCode(ByVal ProductGroup As String, ByVal BreachCode As String) As dsSDFCompliance.AML_AlgoParamDataTable Implements ISDFComplianceService.GetAlgoParamByProductGroupAndBreachCode
            Return Filtered(New dsSDFCompliance.AML_AlgoParamDataTable, "qProductGroup", ProductGroup, "qBreachCode", BreachCode)
        End Function

        Public Sub UpdateAMLAlgoParam(ByVal dt As dsSDFCompliance.AML_AlgoParamDataTable) Implements ISDFComplianceService.UpdateAMLAlgoParam
            Save(dt)
        End Sub

        Public Function GetAMLAttributeCodeByAttributeCode(ByVal AttributeCode As String) As dsSDFCompliance.AML_AttributeSdfDataTable Implements ISDFComplianceService.GetAMLAttributeCodeByAttributeCode
            Return Filtered(New dsSDFCompliance.AML_AttributeSdfDataTable, "qAttributeCode", AttributeCode)
        End Function

        Public Function GetAMLAttributeByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As dsSDFCompliance.AML_AttributeSdfDataTable Implements ISDFComplianceService.GetAMLAttributeByAttributeCodeNAttribute
            Return Filtered(New dsSDFCompliance.AML_AttributeSdfDataTable, "qAttributeCode", AttributeCode, "Attribute", Attribute)
        End Function

        Public Sub UpdateAMLAttributeSdf(ByVal dt As dsSDFCompliance.AML_AttributeSdfDataTable) Implements ISDFComplianceService.UpdateAMLAttributeSdf
            Save(dt)
        End Sub

        Public Function GetAMLBreachActionByBreachSerialCode(ByVal BreachSerialCode As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByBreachSerialCode
            Return Filtered(New dsSDFCompliance.AML_BreachActionDataTable, "BreachSerialCode", BreachSerialCode)
        End Function

        Public Function GetAMLBreachActionByBreachSerialCodeNResNumber(ByVal BreachSerialCode As String, ByVal ResolutionNumber As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByBreachSerialCodeNResNumber
            Return Filtered(New dsSDFCompliance.AML_BreachActionDataTable, "BreachSerialCode", BreachSerialCode, "ResolutionNumber", ResolutionNumber)
        End Function

        Public Function GetAMLBreachAttachmentsByQActionId(ByVal qActionId As Integer) As dsSDFCompliance.AML_BreachAttachmentsDataTable Implements ISDFComplianceService.GetAMLBreachAttachmentsByQActionId
            Return Filtered(New dsSDFCompliance.AML_BreachAttachmentsDataTable, "qActionId", qActionId)
        End Function

        Public Sub UpdateAMLBreachAction(ByVal dt As dsSDFCompliance.AML_BreachActionDataTable) Implements ISDFComplianceService.UpdateAMLBreachAction
            Save(dt)
        End Sub

        Public Sub UpdateAMLBreachAttachments(ByVal dt As dsSDFCompliance.AML_BreachAttachmentsDataTable) Implements ISDFComplianceService.UpdateAMLBreachAttachments
            Save(dt)
        End Sub

        Public Function GetAMLBreachActionByArchiveFlag(ByVal ArchiveFlag As Integer, ByVal qFundCode As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByArchiveFlag
            Return Filtered(New dsSDFCompliance.AML_BreachActionDataTable, "ArchiveFlag", ArchiveFlag, "qFundCode", qFundCode)
        End Function

        Public Function GetAMLBreachWorkByBreachSerialCode(ByVal BreachSerialCode As String) As dsSDFCompliance.AML_BreachWorkDataTable Implements ISDFComplianceService.GetAMLBreachWorkByBreachSerialCode
            Return Filtered(New dsSDFCompliance.AML_BreachWorkDataTable, "BreachSerialCode", BreachSerialCode)
        End Function

        Public Sub UpdateAMLBreachWork(ByVal dt As dsSDFCompliance.AML_BreachWorkDataTable) Implements ISDFComplianceService.UpdateAMLBreachWork
            Save(dt)
        End Sub

        Public Function GetAMLCompositeRuleByCompositeRuleCode(ByVal CompositeRuleCode As String) As dsSDFCompliance.AML_CompositeRuleDataTable Implements ISDFComplianceService.GetAMLCompositeRuleByCompositeRuleCode
            Return Filtered(New dsSDFCompliance.AML_CompositeRuleDataTable, "CompositeRuleCode", CompositeRuleCode)
        End Function

        Public Function GetAMLCompositeRuleDetailByCompositeRuleCode(ByVal CompositeRuleCode As String) As dsSDFCompliance.AML_CompositeRuleDetailDataTable Implements ISDFComplianceService.GetAMLCompositeRuleDetailByCompositeRuleCode
            Return Filtered(New dsSDFCompliance.AML_CompositeRuleDetailDataTable, "CompositeRuleCode", CompositeRuleCode)
        End Function

        Public Sub UpdateAMLCompositeRule(ByVal dt As dsSDFCompliance.AML_CompositeRuleDataTable) Implements ISDFComplianceService.UpdateAMLCompositeRule
            Save(dt)
        End Sub

        Public Function GetAMLTransactionCodeMappingByExtCode(ByVal ExtCode As String) As dsSDFCompliance.AML_TransactionCodeMappingDataTable Implements ISDFComplianceService.GetAMLTransactionCodeMappingByExtCode
            Return Filtered(New dsSDFCompliance.AML_TransactionCodeMappingDataTable, "qExtCode", ExtCode)
        End Function

        Public Sub UpdateAMLTransactionCodeMapping(ByVal dt As dsSDFCompliance.AML_TransactionCodeMappingDataTable) Implements ISDFComplianceService.UpdateAMLTransactionCodeMapping
            Save(dt)
        End Sub

        Public Function GetAMLTransactionCodeMapping() As dsSDFCompliance.AML_TransactionCodeMappingDataTable Implements ISDFComplianceService.GetAMLTransactionCodeMapping
            Return Rows(New dsSDFCompliance.AML_TransactionCodeMappingDataTable)
        End Function

        Public Function GetAML_ClientStatusList() As dsSDFCompliance.AML_ClientStatusListDataTable Implements ISDFComplianceService.GetAML_ClientStatusList
            Return Rows(New dsSDFCompliance.AML_ClientStatusListDataTable)
        End Function

        Public Sub UpdateAML_ClientStatusList(ByVal dt As dsSDFCompliance.AML_ClientStatusListDataTable) Implements ISDFComplianceService.UpdateAML_ClientStatusList
            Save(dt)
        End Sub

        Public Function Get_Limit_TransactionLimit_UserComplianceAssetClass(ByVal U_ID As String, ByVal ComplianceAssetClass As String) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass
            Return Filtered(New dsSDFCompliance._Limit_TransactionLimitSdfDataTable, "qUserID", U_ID, "ComplianceAssetClass", ComplianceAssetClass)
        End Function

        Public Function GetFoAAAApproalTrnByApprovalID(ByVal qApprovalID As String) As DsProRskMo.FoAAAApprovalTrnDataTable Implements ISDFComplianceService.GetFoAAAApproalTrnByApprovalID
            Return Filtered(New DsProRskMo.FoAAAApprovalTrnDataTable, "qApprovalID", qApprovalID)
        End Function

        Public Sub UpdateFoAAAApprovalTrn(ByVal dt As DsProRskMo.FoAAAApprovalTrnDataTable) Implements ISDFComplianceService.UpdateFoAAAApprovalTrn
            Save(dt)
        End Sub

        Public Function GetFoAAAApprovalTrnByTradeDateApprovedBy(ByVal TradeDate As Date, ByVal ApprovedBy As String) As DsProRskMo.FoAAAApprovalTrnDataTable Implements ISDFComplianceService.GetFoAAAApprovalTrnByTradeDateApprovedBy
            Return Filtered(New DsProRskMo.FoAAAApprovalTrnDataTable, "TradeDate", TradeDate.Date, "ApprovedBy", ApprovedBy)
        End Function

        Public Function GetVetoFundbyCriteria(ByVal qFundCode As String, ByVal Veto As String) As dsSDFCompliance._VetoFundDataTable Implements ISDFComplianceService.GetVetoFundbyCriteria
            Return Filtered(New dsSDFCompliance._VetoFundDataTable, "VF_FundCode", qFundCode, "VF_Veto", Veto)
        End Function

        Public Function GetVetoStockbyCriteria(ByVal qStockCode As String, ByVal Veto As String) As dsSDFCompliance._VetoStockDataTable Implements ISDFComplianceService.GetVetoStockbyCriteria
            Return Filtered(New dsSDFCompliance._VetoStockDataTable, "VS_StockCode", qStockCode, "VS_Veto", Veto)
        End Function

        Public Sub UpdateFundVeto(ByVal dt As dsSDFCompliance._VetoFundDataTable) Implements ISDFComplianceService.UpdateFundVeto
            Save(dt)
        End Sub

        Public Sub UpdateStockVeto(ByVal dt As dsSDFCompliance._VetoStockDataTable) Implements ISDFComplianceService.UpdateStockVeto
            Save(dt)
        End Sub

        Public Function GetAMLBreachActionByFundCodeNMaxResNumber(ByVal qFundCode As String) As dsSDFCompliance.AML_BreachActionDataTable Implements ISDFComplianceService.GetAMLBreachActionByFundCodeNMaxResNumber
            Return Filtered(New dsSDFCompliance.AML_BreachActionDataTable, "qFundCode", qFundCode)
        End Function

        Public Sub FoAAAAApprovalTrnReverseByEventTrxID(ByVal EventTrxID As String) Implements ISDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID
            Delete("FoAAAApprovalTrn", "qEventTrxID", EventTrxID)
        End Sub

        Public Function GetFoAAAApprovalTrnCountByID(ByVal EventTrxID As String) As Double Implements ISDFComplianceService.GetFoAAAApprovalTrnCountByID
            Return Filtered(New DsProRskMo.FoAAAApprovalTrnDataTable, "qEventTrxID", EventTrxID).Count
        End Function

        Public Function GetFoAAAApprovalTrn_BNDTotalByUserDateCompany(ByVal ApprovedBy As String, ByVal TradeDate As Date, ByVal Company As String, ByVal CAClass As String) As Double Implements ISDFComplianceService.GetFoAAAApprovalTrn_BNDTotalByUserDateCompany
            Return ApprovedTotal(ApprovedBy, TradeDate, Company, CAClass)
        End Function

        Public Function GetFoAAAApprovalTrn_EQTTotalByUserDateCompany(ByVal ApprovedBy As String, ByVal TradeDate As Date, ByVal Company As String) As Double Implements ISDFComplianceService.GetFoAAAApprovalTrn_EQTTotalByUserDateCompany
            Return ApprovedTotal(ApprovedBy, TradeDate, Company, Nothing)
        End Function

        Public Function Get_Limit_DelegationHstByRecUserCAClassCompanyStartDate(ByVal RECUser As String, ByVal CAClass As String, ByVal Company As String, ByVal StartDate As Date) As Double Implements ISDFComplianceService.Get_Limit_DelegationHstByRecUserCAClassCompanyStartDate
            Return DelegatedLimit(RECUser, CAClass, Company, StartDate)
        End Function

        Public Function GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(ByVal EventTrxID As String, ByVal ApprovedBy As String) As Integer Implements ISDFComplianceService.GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy
            Return Filtered(New DsProRskMo.FoAAAApprovalTrnDataTable, "qEventTrxID", EventTrxID, "ApprovedBy", ApprovedBy).Count
        End Function

        Public Function GetFoAAAApprovalTrnByEventTrxIDApprovedBy(ByVal EventTrxID As String, ByVal ApprovedBy As String) As DsProRskMo.FoAAAApprovalTrnDataTable Implements ISDFComplianceService.GetFoAAAApprovalTrnByEventTrxIDApprovedBy
            Return Filtered(New DsProRskMo.FoAAAApprovalTrnDataTable, "qEventTrxID", EventTrxID, "ApprovedBy", ApprovedBy)
        End Function

        Public Function Get_Limit_ApprovalLimitByUser_CAClass(ByVal U_ID As String, ByVal CAClass As String) As dsSDFCompliance._Limit_ApprovalLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass
            Return Filtered(New dsSDFCompliance._Limit_ApprovalLimitSdfDataTable, "qUserID", U_ID, "ComplianceAssetClass", CAClass)
        End Function

        Public Function Get_Limit_DelegationHstByRecUserCAClassDate(ByVal RECUser As String, ByVal CAClass As String, ByVal BizDate As Date) As DsProRskMo._Limit_DelegationHst_UserDataTable Implements ISDFComplianceService.Get_Limit_DelegationHstByRecUserCAClassDate
            Return FilteredFrom("_Limit_DelegationHst", New DsProRskMo._Limit_DelegationHst_UserDataTable, "ToUser", RECUser, "ComplianceAssetClass", CAClass)
        End Function

        Public Function GetaaAAAThresholdTierSdfByActiveNoTrigger() As dsSDFCompliance.aaAAAThresholdTierSdfDataTable Implements ISDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger
            Return Rows(New dsSDFCompliance.aaAAAThresholdTierSdfDataTable)
        End Function

        Public Function CheckDealerLimitByUser(ByVal U_ID As String) As Boolean Implements ISDFComplianceService.CheckDealerLimitByUser
            Return Filtered(New dsSDFCompliance._Limit_TransactionLimitSdfDataTable, "qUserID", U_ID).Count > 0
        End Function

        Public Function Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel(ByVal U_ID As String, ByVal ComplianceAssetClass As String, ByVal CheckLevel As Integer) As dsSDFCompliance._Limit_TransactionLimitSdfDataTable Implements ISDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassCheckLevel
            Return Filtered(New dsSDFCompliance._Limit_TransactionLimitSdfDataTable, "qUserID", U_ID, "ComplianceAssetClass", ComplianceAssetClass)
        End Function

    End Class

End Namespace
