' Stand-in for the SDFTranService service contract of the RS_SDFTran service reference.
Imports System.ServiceModel

Namespace RS_SDFTran

    <ServiceContract()>
    Partial Public Interface ISDFTranService
        ''' <summary>
        ''' Each member is a request-reply operation by default: the caller blocks until the service
        ''' replies, and Sub members report failure only by exception.
        ''' </summary>
        <OperationContract()>
        Function GetSecurityByStockCode(ByVal qStockCode As String) As dsSDFTran.aaAAASecuritySdfDataTable
        ''' <summary>
        ''' Principal is a plain String key; the result is the aaAAAAmlaPrincipalSdf table, also
        ''' returned by the fund-code reads further down.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaPrincipalByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
        ''' <summary>
        ''' AccType is a String; compare GetFATCADeclarationById, which takes an Integer question id
        ''' and returns the same table type.
        ''' </summary>
        <OperationContract()>
        Function GetFATCADeclarationByType(ByVal AccType As String) As dsSDFTran.FatcaDeclarationQuestionDataTable
        <OperationContract()>
        Function GetFATCADeclarationById(ByVal qQuestionId As Integer) As dsSDFTran.FatcaDeclarationQuestionDataTable
        ''' <summary>
        ''' Principal and an Integer qQuestionId; UpdateClientFatcaDeclaration takes the same table
        ''' type back.
        ''' </summary>
        <OperationContract()>
        Function GetClientFatcaDeclarationByPrincipalAndQuestionId(ByVal Principal As String, ByVal qQuestionId As Integer) As dsSDFTran.ClientOB_FatcaDeclarationDataTable
        ''' <summary>
        ''' The table argument is serialized into the request; the service edits its own copy, so
        ''' this call does not update the caller's table.
        ''' </summary>
        <OperationContract()>
        Sub UpdateClientFatcaDeclaration(ByVal dt As dsSDFTran.ClientOB_FatcaDeclarationDataTable)
        ''' <summary>
        ''' Keyed on ClientCode, while the AMLA tax payer reads key on Principal or ControlPerson.
        ''' </summary>
        <OperationContract()>
        Function GetTaxPayerByClientCode(ByVal ClientCode As String) As dsSDFTran.aaAAATaxPayerSdfDataTable
        <OperationContract()>
        Sub UpdateTaxPayer(ByVal dt As dsSDFTran.aaAAATaxPayerSdfDataTable)
        ''' <summary>
        ''' qFundCode selects the table; UpdateAmla takes the same table type back.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAMLAsdfDataTable
        <OperationContract()>
        Sub UpdateAmla(ByVal dt As dsSDFTran.aaAAAAMLAsdfDataTable)
        ''' <summary>
        ''' Two String keys, Principal and AccType, in that order.
        ''' </summary>
        <OperationContract()>
        Function GetFundListByPrincipalNType(ByVal Principal As String, ByVal AccType As String) As dsSDFTran.spGetFundListByPrincipalNTypeDataTable
        ''' <summary>
        ''' Principal first, then ControlPerson; both are Strings, so a swapped pair compiles and is
        ''' sent as is.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaControlPersonByPrincipalAndControlPerson(ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaControlPersonSdfDataTable
        ''' <summary>
        ''' Keyed on ControlPerson alone; GetAmlaTaxPayerByPrincipalAndControlPerson narrows by
        ''' Principal too.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaTaxPayerByControlPerson(ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable
        <OperationContract()>
        Sub UpdateAmlaControlPerson(ByVal dt As dsSDFTran.aaAAAAmlaControlPersonSdfDataTable)
        ''' <summary>
        ''' qFundCode comes before Principal; UpdateAddress takes this table type back.
        ''' </summary>
        <OperationContract()>
        Function GetAddressByFundCodeAndPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAddressSdfDataTable
        <OperationContract()>
        Sub UpdateAddress(ByVal dt As dsSDFTran.aaAAAAddressSdfDataTable)
        ''' <summary>
        ''' The tagging reads return the same aaAAAAmlaTaggingSdf table type whatever their keys, so
        ''' UpdateAmlaTagging can take any of their results.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaTaggingByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable
        <OperationContract()>
        Function GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson(ByVal qFundCode As String, ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable
        ''' <summary>
        ''' Whole-table update; compare DeleteNUpdateAmlaTaggingByFundCode and
        ''' DeleteNUpdateAmlaTaggingByPrincipal, which also carry a key.
        ''' </summary>
        <OperationContract()>
        Sub UpdateAmlaTagging(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable)
        <OperationContract()>
        Sub UpdateAmlaTaxPayer(ByVal dt As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable)
        ''' <summary>
        ''' Rank is an Integer, unlike the String keys of the other tagging reads.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaTaggingByFundNRank(ByVal qFundCode As String, ByVal Rank As Integer) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable
        ''' <summary>
        ''' Fourteen String arguments share one type, so a misordered call still compiles; match the
        ''' contract order exactly.
        ''' </summary>
        <OperationContract()>
        Function DupFund(ByVal SourceFundCode As String, ByVal FundCode As String, ByVal FundPrefix As String, ByVal FundName As String, ByVal FundDesc As String, ByVal FundCode2 As String, ByVal FundPrefix2 As String, ByVal FundName2 As String, ByVal FundDesc2 As String, ByVal EPFCode As String, ByVal FundCurrency As String, ByVal FundType As String, ByVal PPAAccountNo As String, ByVal AgentCode As String) As Boolean
        ''' <summary>
        ''' Top is a String, as in the other lookup operations of these contracts.
        ''' </summary>
        <OperationContract()>
        Function GetFundGroupLookUp(ByVal qFundGrpCode As String, ByVal Top As String) As dsSDFTran.paaAAAFundGrpSdfLookUpDataTable
        ''' <summary>
        ''' Takes an aaAAAFundGrpSdf table, the type that GetFundGroupByDARUserID and
        ''' GetFundGroupByFundGrpType return.
        ''' </summary>
        <OperationContract()>
        Sub UpdateaaAAAFundGrpSdf(ByVal dt As dsSDFTran.aaAAAFundGrpSdfDataTable)
        ''' <summary>
        ''' qFundCode first, then qFundGrpCode; both are Strings.
        ''' </summary>
        <OperationContract()>
        Sub AddFundRptGrp(ByVal qFundCode As String, ByVal qFundGrpCode As String)
        ''' <summary>
        ''' Returns the aaAAAFundSdf table type, shared with GetFundByCode, GetFundByShadowFlag and
        ''' GetAllFundList and accepted by UpdateFund.
        ''' </summary>
        <OperationContract()>
        Function GetFundByFundPrefix(ByVal FundPrefix As String) As dsSDFTran.aaAAAFundSdfDataTable
        <OperationContract()>
        Function GetFundByCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundSdfDataTable
        ''' <summary>
        ''' Both this and GetFundByFundGroup return aaAAAFundGrpAssignSdf tables, which
        ''' UpdateFundGroup accepts.
        ''' </summary>
        <OperationContract()>
        Function GetFundRptGrpByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundGrpAssignSdfDataTable
        <OperationContract()>
        Function GetFundByFundGroup(ByVal qFundGrpCode As String) As dsSDFTran.aaAAAFundGrpAssignSdfDataTable
        <OperationContract()>
        Sub UpdateFundGroup(ByVal dt As dsSDFTran.aaAAAFundGrpAssignSdfDataTable)
        ''' <summary>
        ''' Shares its return type with GetAmlaPrincipalByPrincipal, GetAmlaPrincipalByFundCode and
        ''' GetControlPersonByPrincipal, so UpdateAmlaPrincipal accepts any of their results.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaPrincipalByFundCodeAndPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
        <OperationContract()>
        Sub UpdateAmlaPrincipal(ByVal dt As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable)
        ''' <summary>
        ''' qFundCode selects the rows; the matching update is UpdateAmlaInvestmentCriteria.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaInvestmentCriteriaByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfDataTable
        <OperationContract()>
        Sub UpdateAmlaInvestmentCriteria(ByVal dt As dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfDataTable)
        ''' <summary>
        ''' Scalar arguments instead of a table: three String keys, then Rank and BeneficialFlag as
        ''' Integer, and Relationship as String.
        ''' </summary>
        <OperationContract()>
        Sub UpdateAmlaTaggingByFundNPrincipalNControlPerson(ByVal qFundCode As String, ByVal Principal As String, ByVal ControlPerson As String, ByVal Rank As Integer, ByVal BeneficialFlag As Integer, ByVal Relationship As String)
        <OperationContract()>
        Function GetAmlaPrincipalByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
        ''' <summary>
        ''' Keyed by ControlPerson only, with no fund or principal argument.
        ''' </summary>
        <OperationContract()>
        Sub DeleteAmlaTaggingByControlPerson(ByVal ControlPerson As String)
        ''' <summary>
        ''' RpType is a String, and the delete below takes Principal, RpType and Fullname in that
        ''' order.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaRelatedPartiesByPrincipalRpType(ByVal Principal As String, ByVal RpType As String) As dsSDFTran.aaAAAAmlaRelatedPartiesDataTable
        <OperationContract()>
        Sub DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal Principal As String, ByVal RpType As String, ByVal Fullname As String)
        ''' <summary>
        ''' Same aaAAAAmlaTaxPayerSdf type as the ControlPerson reads, so UpdateAmlaTaxPayer accepts
        ''' any of them.
        ''' </summary>
        <OperationContract()>
        Function GetAmlaTaxPayerByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable
        <OperationContract()>
        Function GetAmlaTaggingByFundNPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable
        <OperationContract()>
        Function GetControlPersonByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
        <OperationContract()>
        Function GetAmlaTaxPayerByPrincipalAndControlPerson(ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable
        ''' <summary>
        ''' Takes a table plus a String fund code; the table comes first.
        ''' </summary>
        <OperationContract()>
        Sub DeleteNUpdateAmlaTaggingByFundCode(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable, ByVal qFundCode As String)
        ''' <summary>
        ''' Returns the separate aaAAAFundSdfExt table, updated through UpdateFundExt rather than
        ''' UpdateFund.
        ''' </summary>
        <OperationContract()>
        Function GetFundExtByCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundSdfExtDataTable
        <OperationContract()>
        Sub UpdateFund(ByVal dt As dsSDFTran.aaAAAFundSdfDataTable)
        <OperationContract()>
        Sub UpdateFundExt(ByVal dt As dsSDFTran.aaAAAFundSdfExtDataTable)
        ''' <summary>
        ''' Untyped DataTable result whose columns must be read by name; GetImpRatioByFundStock is
        ''' untyped too.
        ''' </summary>
        <OperationContract()>
        Function GetImpRatioByFund(ByVal qFundCode As String) As DataTable
        <OperationContract()>
        Sub DeleteImpRatio(ByVal qFundCode As String, ByVal qStockCode As String)
        ''' <summary>
        ''' ImpRatio travels as a Double; the Boolean result is returned to the caller as the
        ''' service sets it.
        ''' </summary>
        <OperationContract()>
        Function UpdImpRatio(ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpRatio As Double) As Boolean
        <OperationContract()>
        Function GetImpRatioByFundStock(ByVal qFundCode As String, ByVal qStockCode As String) As DataTable
        ''' <summary>
        ''' Returns tbl_aaAAAFundSDFAll, a type distinct from the aaAAAFundSdf table returned by
        ''' GetFundByCode.
        ''' </summary>
        <OperationContract()>
        Function GetTbl_aaAAAFundSDFByFundCode(ByVal qFundCode As String) As dsSDFTran.tbl_aaAAAFundSDFAllDataTable
        <OperationContract()>
        Function GetTbl_aaAAASecuritySDFByStockCode(ByVal qStockCode As String) As dsSDFTran.tbl_aaAAASecuritySDFAllDataTable
        ''' <summary>
        ''' ShadowFlag is an Integer here, while GetFundListLookUp takes bShadow as a Boolean.
        ''' </summary>
        <OperationContract()>
        Function GetFundByShadowFlag(ByVal ShadowFlag As Integer) As dsSDFTran.aaAAAFundSdfDataTable
        <OperationContract()>
        Function GetAmlaTaggingByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable
        ''' <summary>
        ''' Table first, then Principal; this is the principal-keyed counterpart of
        ''' DeleteNUpdateAmlaTaggingByFundCode.
        ''' </summary>
        <OperationContract()>
        Sub DeleteNUpdateAmlaTaggingByPrincipal(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable, ByVal Principal As String)
        ''' <summary>
        ''' AccType is a String, as in GetFATCADeclarationByType.
        ''' </summary>
        <OperationContract()>
        Function GetRiskProfileByType(ByVal AccType As String) As dsSDFTran.RiskProfileQuestionDataTable
        ''' <summary>
        ''' qQuestionId is a String in the risk profile operations, unlike the Integer used by the
        ''' FATCA ones.
        ''' </summary>
        <OperationContract()>
        Function GetRiskProfileQuestionByQuestionId(ByVal qQuestionId As String) As dsSDFTran.RiskProfileQuestion_SelectionDataTable
        <OperationContract()>
        Function GetClientRiskProfileByPrincipalAndQuestionId(ByVal Principal As String, ByVal qQuestionId As String) As dsSDFTran.Client_RiskProfileDataTable
        ''' <summary>
        ''' Adds SelectionDesc to the question id; both are Strings.
        ''' </summary>
        <OperationContract()>
        Function GetRiskProfileQuestionByQuestionIdAndSelectionDesc(ByVal qQuestionId As String, ByVal SelectionDesc As String) As dsSDFTran.RiskProfileQuestion_SelectionDataTable
        ''' <summary>
        ''' Whole-table update of Client_RiskProfile rows, the type
        ''' GetClientRiskProfileByPrincipalAndQuestionId returns.
        ''' </summary>
        <OperationContract()>
        Sub UpdateClientRiskProfile(ByVal dt As dsSDFTran.Client_RiskProfileDataTable)
        ''' <summary>
        ''' Takes no arguments; the whole result arrives in one reply message, so it must fit within
        ''' the binding's MaxReceivedMessageSize.
        ''' </summary>
        <OperationContract()>
        Function GetAllFundList() As dsSDFTran.aaAAAFundSdfDataTable
        <OperationContract()>
        Function GetStrategySdf() As dsSDFTran.aaAAAStrategySdfDataTable
        ''' <summary>
        ''' Returns a bare String rather than a table; both arguments are Strings.
        ''' </summary>
        <OperationContract()>
        Function GetValuationMethod(ByVal ProductType As String, ByVal SecurityType As String) As String
        ''' <summary>
        ''' Returns a table type from dsSDFDer, not dsSDFTran; the contract mixes table types from
        ''' several datasets.
        ''' </summary>
        <OperationContract()>
        Function GetDerSecurityByStockCode(ByVal qStockCode As String) As dsSDFDer.aaDerSecurityPdfDataTable
        ''' <summary>
        ''' Both tables go in one request message: the derivative table first, then the
        ''' aaAAASecuritySdf table.
        ''' </summary>
        <OperationContract()>
        Function AddDerStockSecurityWizard(ByVal dtDer As dsSDFDer.aaDerSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean
        <OperationContract()>
        Function GetCshSecurityByStockCode(ByVal qStockCode As String) As dsSDFCash.aaCshSecurityPdfDataTable
        ''' <summary>
        ''' Same pattern as AddDerStockSecurityWizard, with a dsSDFCash table first and the security
        ''' table second.
        ''' </summary>
        <OperationContract()>
        Function AddCshStockSecurityWizard(ByVal dtCash As dsSDFCash.aaCshSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean
        ''' <summary>
        ''' Sends five tables from four datasets in one request; unlike the equity, cash, derivative
        ''' and UTF Dup wizards, it also takes a bond rating table.
        ''' </summary>
        <OperationContract()>
        Function DupBndStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtBond As dsSDFBond.aaBndSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable, ByVal dtRating As dsSDFBond.aaBNDSecurityRatingPDFDataTable) As Boolean
        ''' <summary>
        ''' In the Dup wizards the security table comes first, then the product table, then the
        ''' attribute and compliance tables, the reverse of the Add wizards, which take the product
        ''' table first.
        ''' </summary>
        <OperationContract()>
        Function DupEqtStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtEquity As dsSDFEquity.aaEqtSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean
        <OperationContract()>
        Function DupCshStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtCash As dsSDFCash.aaCshSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean
        <OperationContract()>
        Function DupDerStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtDer As dsSDFDer.aaDerSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean
        ''' <summary>
        ''' dtUTF is the DsProUTFFo aaUTFSecurityPdf table, with qUTFLink, KeyInDate and KeyInBy
        ''' columns.
        ''' </summary>
        <OperationContract()>
        Function DupUTFStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtUTF As DsProUTFFo.aaUTFSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean
        <OperationContract()>
        Function AddUTFStockSecurityWizard(ByVal dtUTF As DsProUTFFo.aaUTFSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean
        <OperationContract()>
        Function GetBndSecurityByStockCode(ByVal qStockCode As String) As dsSDFBond.aaBndSecurityPdfDataTable
        ''' <summary>
        ''' Besides the three tables, it carries MaturityDateBefore, a qStockCode String and an
        ''' Integer iMode, all passed unchanged.
        ''' </summary>
        <OperationContract()>
        Function AddBndStockSecurityWizard(ByVal dtBond As dsSDFBond.aaBndSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtRating As dsSDFBond.aaBNDSecurityRatingPDFDataTable, ByVal MaturityDateBefore As Date, ByVal qStockCode As String, ByVal iMode As Integer) As Boolean
        <OperationContract()>
        Function GetEqtSecurityByStockCode(ByVal qStockCode As String) As dsSDFEquity.aaEqtSecurityPdfDataTable
        <OperationContract()>
        Function AddEqtStockSecurityWizard(ByVal dtEquity As dsSDFEquity.aaEqtSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean
        ''' <summary>
        ''' Returns a dsProProFo table, the type that AddProStockSecurityWizard takes as its first
        ''' argument.
        ''' </summary>
        <OperationContract()>
        Function GetaaProSecurityPdfByStockCode(ByVal qStockCode As String) As dsProProFo.aaProSecurityPdfDataTable
        <OperationContract()>
        Function AddProStockSecurityWizard(ByVal dtProperty As dsProProFo.aaProSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean
        ''' <summary>
        ''' qStrategyCode keys this and the strategy reads below; ModelSummary is its own table
        ''' type.
        ''' </summary>
        <OperationContract()>
        Function GetModelSummary(ByVal qStrategyCode As String) As dsSDFTran.ModelSummaryDataTable
        <OperationContract()>
        Function GetStrategyStockByStrategyCode(ByVal qStrategyCode As String) As dsSDFTran.aaAAAStrategyStockSdfDataTable
        <OperationContract()>
        Function GetStrategyByCode(ByVal qStrategyCode As String) As dsSDFTran.aaAAAStrategySdfDataTable
        <OperationContract()>
        Sub UpdateStrategy(ByVal dt As dsSDFTran.aaAAAStrategySdfDataTable)
        ''' <summary>
        ''' Takes the strategy-stock table, the type that GetStrategyStockByStrategyCode and
        ''' GetStrategyStockByStrategyCodeStockCode return.
        ''' </summary>
        <OperationContract()>
        Sub UpdateStrategyStockSdf(ByVal dt As dsSDFTran.aaAAAStrategyStockSdfDataTable)
        <OperationContract()>
        Function GetStrategyStockByStrategyCodeStockCode(ByVal qStrategyCode As String, ByVal qStockCode As String) As dsSDFTran.aaAAAStrategyStockSdfDataTable
        ''' <summary>
        ''' GroupID is a String; the untyped DataTable result is read by column name.
        ''' </summary>
        <OperationContract()>
        Function GetBoAAAUPricingFieldByGroupID(ByVal GroupID As String) As DataTable
        ''' <summary>
        ''' Two Booleans, then two Integers; under Option Strict Off, mixing them up still compiles
        ''' through Boolean-to-Integer conversion.
        ''' </summary>
        <OperationContract()>
        Function GetFundListLookUp(ByVal bShadow As Boolean, ByVal bActive As Boolean, ByVal UTFlag As Integer, ByVal Cycle As Integer) As dsSDFTran.aaAAAFundSdfLookUpDataTable
        ''' <summary>
        ''' Keyed on U_ID, a String, and returns aaAAAFundGrpSdf, the type UpdateaaAAAFundGrpSdf
        ''' accepts.
        ''' </summary>
        <OperationContract()>
        Function GetFundGroupByDARUserID(ByVal U_ID As String) As dsSDFTran.aaAAAFundGrpSdfDataTable
        ''' <summary>
        ''' Takes no arguments and returns the aaAAASecuritySdf table type used by the wizards.
        ''' </summary>
        <OperationContract()>
        Function GetSecurityByInactive99() As dsSDFTran.aaAAASecuritySdfDataTable
        ''' <summary>
        ''' Table in, nothing out; failure surfaces only as an exception.
        ''' </summary>
        <OperationContract()>
        Sub AddGeneralSecurity(ByVal dt As dsSDFTran.aaAAASecuritySdfDataTable)
        ''' <summary>
        ''' Three Strings: qStockCode, qProductType and Top; GetSecurityLookUp takes only qStockCode
        ''' and Top and returns the same type.
        ''' </summary>
        <OperationContract()>
        Function GetSecurityLookUpByProductType(ByVal qStockCode As String, ByVal qProductType As String, ByVal Top As String) As dsSDFTran.paaAAASecuritySdfLookUpDataTable
        <OperationContract()>
        Function GetSecurityLookUp(ByVal qStockCode As String, ByVal Top As String) As dsSDFTran.paaAAASecuritySdfLookUpDataTable
        ''' <summary>
        ''' Returns a String, unlike the table-returning security reads.
        ''' </summary>
        <OperationContract()>
        Function GetProductTypeByStockCode(ByVal qStockCode As String) As String
        <OperationContract()>
        Function GetFundLookUp(ByVal qFundCode As String, ByVal Top As String) As dsSDFTran.paaAAAFundSdfLookUpDataTable
        ''' <summary>
        ''' FundGrpType is a String; returns aaAAAFundGrpSdf, like GetFundGroupByDARUserID.
        ''' </summary>
        <OperationContract()>
        Function GetFundGroupByFundGrpType(ByVal FundGrpType As String) As dsSDFTran.aaAAAFundGrpSdfDataTable
    End Interface

End Namespace
