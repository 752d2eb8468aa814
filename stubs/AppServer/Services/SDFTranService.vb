' Stand-in for the application server's SDFTranService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFTran

Namespace Services

    Partial Public Class SDFTranService
        Implements ISDFTranService

        Public Function GetSecurityByStockCode(ByVal qStockCode As String) As dsSDFTran.aaAAASecuritySdfDataTable Implements ISDFTranService.GetSecurityByStockCode
            Return Filtered(New dsSDFTran.aaAAASecuritySdfDataTable, "qStockCode", qStockCode)
        End Function

        Public Function GetAmlaPrincipalByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetAmlaPrincipalByPrincipal
            Return Filtered(New dsSDFTran.aaAAAAmlaPrincipalSdfDataTable, "Principal", Principal)
        End Function

        Public Function GetFATCADeclarationByType(ByVal AccType As String) As dsSDFTran.FatcaDeclarationQuestionDataTable Implements ISDFTranService.GetFATCADeclarationByType
            Return TypedRows(New dsSDFTran.FatcaDeclarationQuestionDataTable, "AccType", AccType)
        End Function

        Public Function GetFATCADeclarationById(ByVal qQuestionId As Integer) As dsSDFTran.FatcaDeclarationQuestionDataTable Implements ISDFTranService.GetFATCADeclarationById
            Return Filtered(New dsSDFTran.FatcaDeclarationQuestionDataTable, "ID", qQuestionId)
        End Function

        Public Function GetClientFatcaDeclarationByPrincipalAndQuestionId(ByVal Principal As String, ByVal qQuestionId As Integer) As dsSDFTran.ClientOB_FatcaDeclarationDataTable Implements ISDFTranService.GetClientFatcaDeclarationByPrincipalAndQuestionId
            Return Filtered(New dsSDFTran.ClientOB_FatcaDeclarationDataTable, "Principal", Principal, "QuestionId", qQuestionId)
        End Function

        Public Sub UpdateClientFatcaDeclaration(ByVal dt As dsSDFTran.ClientOB_FatcaDeclarationDataTable) Implements ISDFTranService.UpdateClientFatcaDeclaration
            Save(dt)
        End Sub

        Public Function GetTaxPayerByClientCode(ByVal ClientCode As String) As dsSDFTran.aaAAATaxPayerSdfDataTable Implements ISDFTranService.GetTaxPayerByClientCode
            Return Filtered(New dsSDFTran.aaAAATaxPayerSdfDataTable, "qClientCode", ClientCode)
        End Function

        Public Sub UpdateTaxPayer(ByVal dt As dsSDFTran.aaAAATaxPayerSdfDataTable) Implements ISDFTranService.UpdateTaxPayer
            Save(dt)
        End Sub

        Public Function GetAmlaByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAMLAsdfDataTable Implements ISDFTranService.GetAmlaByFundCode
            Return Filtered(New dsSDFTran.aaAAAAMLAsdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Sub UpdateAmla(ByVal dt As dsSDFTran.aaAAAAMLAsdfDataTable) Implements ISDFTranService.UpdateAmla
            Save(dt)
        End Sub

        Public Function GetFundListByPrincipalNType(ByVal Principal As String, ByVal AccType As String) As dsSDFTran.spGetFundListByPrincipalNTypeDataTable Implements ISDFTranService.GetFundListByPrincipalNType
            ' The funds the principal is tagged to, SINGLE those the principal holds alone and JOINT those held
            ' with others, each with its agent: the one of the fund's latest agent history row, else the fund's own.
            Dim result As New dsSDFTran.spGetFundListByPrincipalNTypeDataTable
            Dim tagging As DataRow() = Table("aaAAAAmlaTaggingSdf").Select()
            For Each fund As String In tagging.Where(Function(r) Same(r("Principal"), Principal)).Select(Function(r) Text(r("qFundCode"))).Distinct()
                Dim holders As Integer = tagging.Where(Function(r) Same(r("qFundCode"), fund)).Select(Function(r) Text(r("Principal"))).Distinct().Count()
                If (holders > 1) <> String.Equals(AccType, "JOINT", StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim agent As String = FundAgent(fund)
                result.Rows.Add(fund, agent, Desc("AgentName", "_AgentSdf", "qAgentCode", agent))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetAmlaControlPersonByPrincipalAndControlPerson(ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaControlPersonSdfDataTable Implements ISDFTranService.GetAmlaControlPersonByPrincipalAndControlPerson
            Return Filtered(New dsSDFTran.aaAAAAmlaControlPersonSdfDataTable, "Principal", Principal, "ControlPerson", ControlPerson)
        End Function

        Public Function GetAmlaTaxPayerByControlPerson(ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable Implements ISDFTranService.GetAmlaTaxPayerByControlPerson
            Return Filtered(New dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable, "ControlPerson", ControlPerson)
        End Function

        Public Sub UpdateAmlaControlPerson(ByVal dt As dsSDFTran.aaAAAAmlaControlPersonSdfDataTable) Implements ISDFTranService.UpdateAmlaControlPerson
            Save(dt)
        End Sub

        Public Function GetAddressByFundCodeAndPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAddressSdfDataTable Implements ISDFTranService.GetAddressByFundCodeAndPrincipal
            Return Filtered(New dsSDFTran.aaAAAAddressSdfDataTable, "qFundCode", qFundCode, "Principal", Principal)
        End Function

        Public Sub UpdateAddress(ByVal dt As dsSDFTran.aaAAAAddressSdfDataTable) Implements ISDFTranService.UpdateAddress
            Save(dt)
        End Sub

        Public Function GetAmlaTaggingByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundCode
            Return Filtered(New dsSDFTran.aaAAAAmlaTaggingSdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson(ByVal qFundCode As String, ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson
            Return Filtered(New dsSDFTran.aaAAAAmlaTaggingSdfDataTable, "qFundCode", qFundCode, "Principal", Principal, "ControlPerson", ControlPerson)
        End Function

        Public Sub UpdateAmlaTagging(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable) Implements ISDFTranService.UpdateAmlaTagging
            Save(dt)
        End Sub

        Public Sub UpdateAmlaTaxPayer(ByVal dt As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable) Implements ISDFTranService.UpdateAmlaTaxPayer
            Save(dt)
        End Sub

        Public Function GetAmlaTaggingByFundNRank(ByVal qFundCode As String, ByVal Rank As Integer) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundNRank
            Return Filtered(New dsSDFTran.aaAAAAmlaTaggingSdfDataTable, "qFundCode", qFundCode, "Rank", Rank)
        End Function

        Public Function DupFund(ByVal SourceFundCode As String, ByVal FundCode As String, ByVal FundPrefix As String, ByVal FundName As String, ByVal FundDesc As String, ByVal FundCode2 As String, ByVal FundPrefix2 As String, ByVal FundName2 As String, ByVal FundDesc2 As String, ByVal EPFCode As String, ByVal FundCurrency As String, ByVal FundType As String, ByVal PPAAccountNo As String, ByVal AgentCode As String) As Boolean Implements ISDFTranService.DupFund
            Return CopyFund(SourceFundCode, AgentCode, FundCode, FundName, FundPrefix, FundDesc, FundCode2, FundName2, FundPrefix2, FundDesc2)
        End Function

        Public Function GetFundGroupLookUp(ByVal qFundGrpCode As String, ByVal Top As String) As dsSDFTran.paaAAAFundGrpSdfLookUpDataTable Implements ISDFTranService.GetFundGroupLookUp
            Return FilteredFrom("aaAAAFundGrpSdf", New dsSDFTran.paaAAAFundGrpSdfLookUpDataTable, "qFundGrpCode", qFundGrpCode & "%")
        End Function

        Public Sub UpdateaaAAAFundGrpSdf(ByVal dt As dsSDFTran.aaAAAFundGrpSdfDataTable) Implements ISDFTranService.UpdateaaAAAFundGrpSdf
            Save(dt)
        End Sub

        Public Sub AddFundRptGrp(ByVal qFundCode As String, ByVal qFundGrpCode As String) Implements ISDFTranService.AddFundRptGrp
            Upsert("aaAAAFundGrpAssignSdf", 2, "qFundCode", qFundCode, "qFundGrpCode", qFundGrpCode)
        End Sub

        Public Function GetFundByFundPrefix(ByVal FundPrefix As String) As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetFundByFundPrefix
            Return Filtered(New dsSDFTran.aaAAAFundSdfDataTable, "FundPrefix", FundPrefix)
        End Function

        Public Function GetFundByCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetFundByCode
            Return Filtered(New dsSDFTran.aaAAAFundSdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetFundRptGrpByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundGrpAssignSdfDataTable Implements ISDFTranService.GetFundRptGrpByFundCode
            Return Filtered(New dsSDFTran.aaAAAFundGrpAssignSdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetFundByFundGroup(ByVal qFundGrpCode As String) As dsSDFTran.aaAAAFundGrpAssignSdfDataTable Implements ISDFTranService.GetFundByFundGroup
            Return Filtered(New dsSDFTran.aaAAAFundGrpAssignSdfDataTable, "qFundGrpCode", qFundGrpCode)
        End Function

        Public Sub UpdateFundGroup(ByVal dt As dsSDFTran.aaAAAFundGrpAssignSdfDataTable) Implements ISDFTranService.UpdateFundGroup
            Save(dt)
        End Sub

        Public Function GetAmlaPrincipalByFundCodeAndPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetAmlaPrincipalByFundCodeAndPrincipal
            Return Filtered(New dsSDFTran.aaAAAAmlaPrincipalSdfDataTable, "qFundCode", qFundCode, "Principal", Principal)
        End Function

        Public Sub UpdateAmlaPrincipal(ByVal dt As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable) Implements ISDFTranService.UpdateAmlaPrincipal
            Save(dt)
        End Sub

        Public Function GetAmlaInvestmentCriteriaByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfDataTable Implements ISDFTranService.GetAmlaInvestmentCriteriaByFundCode
            Return Filtered(New dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Sub UpdateAmlaInvestmentCriteria(ByVal dt As dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfDataTable) Implements ISDFTranService.UpdateAmlaInvestmentCriteria
            Save(dt)
        End Sub

        Public Sub UpdateAmlaTaggingByFundNPrincipalNControlPerson(ByVal qFundCode As String, ByVal Principal As String, ByVal ControlPerson As String, ByVal Rank As Integer, ByVal BeneficialFlag As Integer, ByVal Relationship As String) Implements ISDFTranService.UpdateAmlaTaggingByFundNPrincipalNControlPerson
            Upsert("aaAAAAmlaTaggingSdf", 3, "qFundCode", qFundCode, "Principal", Principal, "ControlPerson", ControlPerson, "Rank", Rank, "BeneficialFlag", BeneficialFlag, "Relationship", Relationship)
        End Sub

        Public Function GetAmlaPrincipalByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetAmlaPrincipalByFundCode
            Return Filtered(New dsSDFTran.aaAAAAmlaPrincipalSdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Sub DeleteAmlaTaggingByControlPerson(ByVal ControlPerson As String) Implements ISDFTranService.DeleteAmlaTaggingByControlPerson
            Delete("aaAAAAmlaTaggingSdf", "ControlPerson", ControlPerson)
        End Sub

        Public Function GetAmlaRelatedPartiesByPrincipalRpType(ByVal Principal As String, ByVal RpType As String) As dsSDFTran.aaAAAAmlaRelatedPartiesDataTable Implements ISDFTranService.GetAmlaRelatedPartiesByPrincipalRpType
            Return Filtered(New dsSDFTran.aaAAAAmlaRelatedPartiesDataTable, "Principal", Principal, "RpType", RpType)
        End Function

        Public Sub DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal Principal As String, ByVal RpType As String, ByVal Fullname As String) Implements ISDFTranService.DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname
            Delete("aaAAAAmlaRelatedParties", "Principal", Principal, "RpType", RpType, "Fullname", Fullname)
        End Sub

        Public Function GetAmlaTaxPayerByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable Implements ISDFTranService.GetAmlaTaxPayerByPrincipal
            Return Filtered(New dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable, "Principal", Principal)
        End Function

        Public Function GetAmlaTaggingByFundNPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundNPrincipal
            Return Filtered(New dsSDFTran.aaAAAAmlaTaggingSdfDataTable, "qFundCode", qFundCode, "Principal", Principal)
        End Function

        Public Function GetControlPersonByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetControlPersonByPrincipal
            Return Filtered(New dsSDFTran.aaAAAAmlaPrincipalSdfDataTable, "Principal", Principal)
        End Function

        Public Function GetAmlaTaxPayerByPrincipalAndControlPerson(ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable Implements ISDFTranService.GetAmlaTaxPayerByPrincipalAndControlPerson
            Return Filtered(New dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable, "Principal", Principal, "ControlPerson", ControlPerson)
        End Function

        Public Sub DeleteNUpdateAmlaTaggingByFundCode(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable, ByVal qFundCode As String) Implements ISDFTranService.DeleteNUpdateAmlaTaggingByFundCode
            Delete("aaAAAAmlaTaggingSdf", "qFundCode", qFundCode) : InsertAll(dt)
        End Sub

        Public Function GetFundExtByCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundSdfExtDataTable Implements ISDFTranService.GetFundExtByCode
            Return Filtered(New dsSDFTran.aaAAAFundSdfExtDataTable, "qFundCode", qFundCode)
        End Function

        Public Sub UpdateFund(ByVal dt As dsSDFTran.aaAAAFundSdfDataTable) Implements ISDFTranService.UpdateFund
            Save(dt)
        End Sub

        Public Sub UpdateFundExt(ByVal dt As dsSDFTran.aaAAAFundSdfExtDataTable) Implements ISDFTranService.UpdateFundExt
            Save(dt)
        End Sub

        Public Function GetImpRatioByFund(ByVal qFundCode As String) As DataTable Implements ISDFTranService.GetImpRatioByFund
            Return StoreRows("ImpRatio", "qFundCode", qFundCode)
        End Function

        Public Sub DeleteImpRatio(ByVal qFundCode As String, ByVal qStockCode As String) Implements ISDFTranService.DeleteImpRatio
            Delete("ImpRatio", "qFundCode", qFundCode, "qStockCode", qStockCode)
        End Sub

        Public Function UpdImpRatio(ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpRatio As Double) As Boolean Implements ISDFTranService.UpdImpRatio
            Return Upsert("ImpRatio", 2, "qFundCode", qFundCode, "qStockCode", qStockCode, "ImpureRatio", ImpRatio)
        End Function

        Public Function GetImpRatioByFundStock(ByVal qFundCode As String, ByVal qStockCode As String) As DataTable Implements ISDFTranService.GetImpRatioByFundStock
            Return StoreRows("ImpRatio", "qFundCode", qFundCode, "qStockCode", qStockCode)
        End Function

        Public Function GetTbl_aaAAAFundSDFByFundCode(ByVal qFundCode As String) As dsSDFTran.tbl_aaAAAFundSDFAllDataTable Implements ISDFTranService.GetTbl_aaAAAFundSDFByFundCode
            Return FilteredFrom("aaAAAFundSdf", New dsSDFTran.tbl_aaAAAFundSDFAllDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetTbl_aaAAASecuritySDFByStockCode(ByVal qStockCode As String) As dsSDFTran.tbl_aaAAASecuritySDFAllDataTable Implements ISDFTranService.GetTbl_aaAAASecuritySDFByStockCode
            Return FilteredFrom("aaAAASecuritySdf", New dsSDFTran.tbl_aaAAASecuritySDFAllDataTable, "qStockCode", qStockCode)
        End Function

        Public Function GetFundByShadowFlag(ByVal ShadowFlag As Integer) As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetFundByShadowFlag
            Return Filtered(New dsSDFTran.aaAAAFundSdfDataTable, "ShadowFlag", ShadowFlag)
        End Function

        Public Function GetAmlaTaggingByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByPrincipal
            Return Filtered(New dsSDFTran.aaAAAAmlaTaggingSdfDataTable, "Principal", Principal)
        End Function

        Public Sub DeleteNUpdateAmlaTaggingByPrincipal(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable, ByVal Principal As String) Implements ISDFTranService.DeleteNUpdateAmlaTaggingByPrincipal
            Delete("aaAAAAmlaTaggingSdf", "Principal", Principal) : InsertAll(dt)
        End Sub

        Public Function GetRiskProfileByType(ByVal AccType As String) As dsSDFTran.RiskProfileQuestionDataTable Implements ISDFTranService.GetRiskProfileByType
            Return TypedRows(New dsSDFTran.RiskProfileQuestionDataTable, "AccType", AccType)
        End Function

        Public Function GetRiskProfileQuestionByQuestionId(ByVal qQuestionId As String) As dsSDFTran.RiskProfileQuestion_SelectionDataTable Implements ISDFTranService.GetRiskProfileQuestionByQuestionId
            Return Filtered(New dsSDFTran.RiskProfileQuestion_SelectionDataTable, "qQuestionId", qQuestionId)
        End Function

        Public Function GetClientRiskProfileByPrincipalAndQuestionId(ByVal Principal As String, ByVal qQuestionId As String) As dsSDFTran.Client_RiskProfileDataTable Implements ISDFTranService.GetClientRiskProfileByPrincipalAndQuestionId
            Return Filtered(New dsSDFTran.Client_RiskProfileDataTable, "Principal", Principal, "qQuestionId", qQuestionId)
        End Function

        Public Function GetRiskProfileQuestionByQuestionIdAndSelectionDesc(ByVal qQuestionId As String, ByVal SelectionDesc As String) As dsSDFTran.RiskProfileQuestion_SelectionDataTable Implements ISDFTranService.GetRiskProfileQuestionByQuestionIdAndSelectionDesc
            Return Filtered(New dsSDFTran.RiskProfileQuestion_SelectionDataTable, "qQuestionId", qQuestionId, "SelectionDesc", SelectionDesc)
        End Function

        Public Sub UpdateClientRiskProfile(ByVal dt As dsSDFTran.Client_RiskProfileDataTable) Implements ISDFTranService.UpdateClientRiskProfile
            Save(dt)
        End Sub

        Public Function GetAllFundList() As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetAllFundList
            Return Rows(New dsSDFTran.aaAAAFundSdfDataTable)
        End Function

        Public Function GetStrategySdf() As dsSDFTran.aaAAAStrategySdfDataTable Implements ISDFTranService.GetStrategySdf
            Return Rows(New dsSDFTran.aaAAAStrategySdfDataTable)
        End Function

        Public Function GetValuationMethod(ByVal ProductType As String, ByVal SecurityType As String) As String Implements ISDFTranService.GetValuationMethod
            Return ValuationMethod(ProductType, SecurityType)
        End Function

        Public Function GetDerSecurityByStockCode(ByVal qStockCode As String) As dsSDFDer.aaDerSecurityPdfDataTable Implements ISDFTranService.GetDerSecurityByStockCode
            Return Filtered(New dsSDFDer.aaDerSecurityPdfDataTable, "qStockCode", qStockCode)
        End Function

        Public Function AddDerStockSecurityWizard(ByVal dtDer As dsSDFDer.aaDerSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddDerStockSecurityWizard
            Return Save(dtSecurity) + Save(dtDer) >= 0
        End Function

        Public Function GetCshSecurityByStockCode(ByVal qStockCode As String) As dsSDFCash.aaCshSecurityPdfDataTable Implements ISDFTranService.GetCshSecurityByStockCode
            Return Filtered(New dsSDFCash.aaCshSecurityPdfDataTable, "qStockCode", qStockCode)
        End Function

        Public Function AddCshStockSecurityWizard(ByVal dtCash As dsSDFCash.aaCshSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddCshStockSecurityWizard
            Return Save(dtSecurity) + Save(dtCash) >= 0
        End Function

        Public Function DupBndStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtBond As dsSDFBond.aaBndSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable, ByVal dtRating As dsSDFBond.aaBNDSecurityRatingPDFDataTable) As Boolean Implements ISDFTranService.DupBndStockSecurityWizard
            Return Save(dtSecurity) + Save(dtBond) + Save(dtAttribute) + Save(dtCompliance) + Save(dtRating) >= 0
        End Function

        Public Function DupEqtStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtEquity As dsSDFEquity.aaEqtSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupEqtStockSecurityWizard
            Return Save(dtSecurity) + Save(dtEquity) + Save(dtAttribute) + Save(dtCompliance) >= 0
        End Function

        Public Function DupCshStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtCash As dsSDFCash.aaCshSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupCshStockSecurityWizard
            Return Save(dtSecurity) + Save(dtCash) + Save(dtAttribute) + Save(dtCompliance) >= 0
        End Function

        Public Function DupDerStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtDer As dsSDFDer.aaDerSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupDerStockSecurityWizard
            Return Save(dtSecurity) + Save(dtDer) + Save(dtAttribute) + Save(dtCompliance) >= 0
        End Function

        Public Function DupUTFStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtUTF As DsProUTFFo.aaUTFSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupUTFStockSecurityWizard
            Return Save(dtSecurity) + Save(dtUTF) + Save(dtAttribute) + Save(dtCompliance) >= 0
        End Function

        Public Function AddUTFStockSecurityWizard(ByVal dtUTF As DsProUTFFo.aaUTFSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddUTFStockSecurityWizard
            Return Save(dtSecurity) + Save(dtUTF) >= 0
        End Function

        Public Function GetBndSecurityByStockCode(ByVal qStockCode As String) As dsSDFBond.aaBndSecurityPdfDataTable Implements ISDFTranService.GetBndSecurityByStockCode
            Return Filtered(New dsSDFBond.aaBndSecurityPdfDataTable, "qStockCode", qStockCode)
        End Function

        Public Function AddBndStockSecurityWizard(ByVal dtBond As dsSDFBond.aaBndSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtRating As dsSDFBond.aaBNDSecurityRatingPDFDataTable, ByVal MaturityDateBefore As Date, ByVal qStockCode As String, ByVal iMode As Integer) As Boolean Implements ISDFTranService.AddBndStockSecurityWizard
            Return Save(dtSecurity) + Save(dtBond) + Save(dtRating) >= 0
        End Function

        Public Function GetEqtSecurityByStockCode(ByVal qStockCode As String) As dsSDFEquity.aaEqtSecurityPdfDataTable Implements ISDFTranService.GetEqtSecurityByStockCode
            Return Filtered(New dsSDFEquity.aaEqtSecurityPdfDataTable, "qStockCode", qStockCode)
        End Function

        Public Function AddEqtStockSecurityWizard(ByVal dtEquity As dsSDFEquity.aaEqtSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddEqtStockSecurityWizard
            Return Save(dtSecurity) + Save(dtEquity) >= 0
        End Function

        Public Function GetaaProSecurityPdfByStockCode(ByVal qStockCode As String) As dsProProFo.aaProSecurityPdfDataTable Implements ISDFTranService.GetaaProSecurityPdfByStockCode
            Return Filtered(New dsProProFo.aaProSecurityPdfDataTable, "qStockCode", qStockCode)
        End Function

        Public Function AddProStockSecurityWizard(ByVal dtProperty As dsProProFo.aaProSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddProStockSecurityWizard
            Return Save(dtSecurity) + Save(dtProperty) >= 0
        End Function

        Public Function GetModelSummary(ByVal qStrategyCode As String) As dsSDFTran.ModelSummaryDataTable Implements ISDFTranService.GetModelSummary
            ' One summary row of the model's stocks: how many, the percentage they take, and the
            ' percentage left in cash.
            Dim summary As New dsSDFTran.ModelSummaryDataTable
            Dim stocks As dsSDFTran.aaAAAStrategyStockSdfDataTable = Filtered(New dsSDFTran.aaAAAStrategyStockSdfDataTable, "qStrategyCode", qStrategyCode)
            If stocks.Rows.Count = 0 Then Return summary
            Dim invested As Decimal = stocks.Rows.Cast(Of DataRow).Sum(Function(r) If(IsDBNull(r("StrategyPercentage")), 0D, CDec(r("StrategyPercentage"))))
            Dim row As dsSDFTran.ModelSummaryRow = summary.NewModelSummaryRow()
            row("StockCount") = stocks.Rows.Count.ToString()
            row("InvestmentPct") = invested
            row("CashBalance") = 100D - invested
            summary.Rows.Add(row)
            summary.AcceptChanges()
            Return summary
        End Function

        Public Function GetStrategyStockByStrategyCode(ByVal qStrategyCode As String) As dsSDFTran.aaAAAStrategyStockSdfDataTable Implements ISDFTranService.GetStrategyStockByStrategyCode
            Return Filtered(New dsSDFTran.aaAAAStrategyStockSdfDataTable, "qStrategyCode", qStrategyCode)
        End Function

        Public Function GetStrategyByCode(ByVal qStrategyCode As String) As dsSDFTran.aaAAAStrategySdfDataTable Implements ISDFTranService.GetStrategyByCode
            Return Filtered(New dsSDFTran.aaAAAStrategySdfDataTable, "qStrategyCode", qStrategyCode)
        End Function

        Public Sub UpdateStrategy(ByVal dt As dsSDFTran.aaAAAStrategySdfDataTable) Implements ISDFTranService.UpdateStrategy
            Save(dt)
        End Sub

        Public Sub UpdateStrategyStockSdf(ByVal dt As dsSDFTran.aaAAAStrategyStockSdfDataTable) Implements ISDFTranService.UpdateStrategyStockSdf
            Save(dt)
        End Sub

        Public Function GetStrategyStockByStrategyCodeStockCode(ByVal qStrategyCode As String, ByVal qStockCode As String) As dsSDFTran.aaAAAStrategyStockSdfDataTable Implements ISDFTranService.GetStrategyStockByStrategyCodeStockCode
            Return Filtered(New dsSDFTran.aaAAAStrategyStockSdfDataTable, "qStrategyCode", qStrategyCode, "qStockCode", qStockCode)
        End Function

        Public Function GetBoAAAUPricingFieldByGroupID(ByVal GroupID As String) As DataTable Implements ISDFTranService.GetBoAAAUPricingFieldByGroupID
            Return StoreRows("BoAAAUPricingField", "GroupID", GroupID)
        End Function

        Public Function GetFundListLookUp(ByVal bShadow As Boolean, ByVal bActive As Boolean, ByVal UTFlag As Integer, ByVal Cycle As Integer) As dsSDFTran.aaAAAFundSdfLookUpDataTable Implements ISDFTranService.GetFundListLookUp
            Return FilteredFrom("aaAAAFundSdf", New dsSDFTran.aaAAAFundSdfLookUpDataTable, "UTFlag", UTFlag)
        End Function

        Public Function GetFundGroupByDARUserID(ByVal U_ID As String) As dsSDFTran.aaAAAFundGrpSdfDataTable Implements ISDFTranService.GetFundGroupByDARUserID
            ' The fund groups the user is not given yet (_User_UserFundGrp), those the access screen offers to add.
            Dim given As DataRow() = Table("_User_UserFundGrp").Select().Where(Function(r) Same(r("U_ID"), U_ID)).ToArray()
            Return RowsWhere(New dsSDFTran.aaAAAFundGrpSdfDataTable, Function(group) Not given.Any(Function(r) Same(r("qFundGrpCode"), group("qFundGrpCode"))))
        End Function

        Public Function GetSecurityByInactive99() As dsSDFTran.aaAAASecuritySdfDataTable Implements ISDFTranService.GetSecurityByInactive99
            Return Filtered(New dsSDFTran.aaAAASecuritySdfDataTable, "Inactive", 99)
        End Function

        Public Sub AddGeneralSecurity(ByVal dt As dsSDFTran.aaAAASecuritySdfDataTable) Implements ISDFTranService.AddGeneralSecurity
            Save(dt)
        End Sub

        Public Function GetSecurityLookUpByProductType(ByVal qStockCode As String, ByVal qProductType As String, ByVal Top As String) As dsSDFTran.paaAAASecuritySdfLookUpDataTable Implements ISDFTranService.GetSecurityLookUpByProductType
            Return FilteredFrom("aaAAASecuritySdf", New dsSDFTran.paaAAASecuritySdfLookUpDataTable, "qStockCode", qStockCode & "%", "qProductType", qProductType)
        End Function

        Public Function GetSecurityLookUp(ByVal qStockCode As String, ByVal Top As String) As dsSDFTran.paaAAASecuritySdfLookUpDataTable Implements ISDFTranService.GetSecurityLookUp
            Return FilteredFrom("aaAAASecuritySdf", New dsSDFTran.paaAAASecuritySdfLookUpDataTable, "qStockCode", qStockCode & "%")
        End Function

        Public Function GetProductTypeByStockCode(ByVal qStockCode As String) As String Implements ISDFTranService.GetProductTypeByStockCode
            Return Desc("qProductType", "aaAAASecuritySdf", "qStockCode", qStockCode)
        End Function

        Public Function GetFundLookUp(ByVal qFundCode As String, ByVal Top As String) As dsSDFTran.paaAAAFundSdfLookUpDataTable Implements ISDFTranService.GetFundLookUp
            Return FilteredFrom("aaAAAFundSdf", New dsSDFTran.paaAAAFundSdfLookUpDataTable, "qFundCode", qFundCode & "%")
        End Function

        Public Function GetFundGroupByFundGrpType(ByVal FundGrpType As String) As dsSDFTran.aaAAAFundGrpSdfDataTable Implements ISDFTranService.GetFundGroupByFundGrpType
            Return Filtered(New dsSDFTran.aaAAAFundGrpSdfDataTable, "FundGrpType", FundGrpType)
        End Function

    End Class

End Namespace
