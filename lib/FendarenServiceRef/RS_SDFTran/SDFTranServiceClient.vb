' Stand-in for the SDFTranService client of the RS_SDFTran service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFTran

    Partial Public Class SDFTranServiceClient
        Inherits ClientBase(Of ISDFTranService)
        Implements ISDFTranService

        ''' <summary>
        ''' The binding and endpoint address come from the caller rather than from a configuration
        ''' file, and ClientBase builds its channel factory from them. The channel opens on the
        ''' first call if Open was not called first. One instance can serve many calls. After a
        ''' communication failure the inherited State becomes Faulted, and that instance has to be
        ''' aborted and replaced because further calls on it will throw.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The stock code goes out unchanged, and nothing here checks for null or empty. Each call
        ''' returns a new typed table built from the service reply. Nothing is cached, so repeated
        ''' lookups each cost a round trip.
        ''' </summary>
        Public Function GetSecurityByStockCode(ByVal qStockCode As String) As dsSDFTran.aaAAASecuritySdfDataTable Implements ISDFTranService.GetSecurityByStockCode
            Return Channel.GetSecurityByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' This returns the same table type as the fund-and-principal lookup and the
        ''' all-principals-of-a-fund lookup further down. Rows from those calls can therefore be
        ''' merged or bound to the same grid.
        ''' </summary>
        Public Function GetAmlaPrincipalByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetAmlaPrincipalByPrincipal
            Return Channel.GetAmlaPrincipalByPrincipal(Principal)
        End Function

        ''' <summary>
        ''' Question rows are selected by account type. The table type matches the by-id lookup
        ''' below, so both results can be handled by the same code.
        ''' </summary>
        Public Function GetFATCADeclarationByType(ByVal AccType As String) As dsSDFTran.FatcaDeclarationQuestionDataTable Implements ISDFTranService.GetFATCADeclarationByType
            Return Channel.GetFATCADeclarationByType(AccType)
        End Function

        ''' <summary>
        ''' The question id here is an Integer. The risk-profile question lookups further down take
        ''' their id as a String, so a caller that moves between the two must convert it.
        ''' </summary>
        Public Function GetFATCADeclarationById(ByVal qQuestionId As Integer) As dsSDFTran.FatcaDeclarationQuestionDataTable Implements ISDFTranService.GetFATCADeclarationById
            Return Channel.GetFATCADeclarationById(qQuestionId)
        End Function

        ''' <summary>
        ''' Both keys go to the service together. The rows returned are the usual starting point for
        ''' edits that are later sent back through UpdateClientFatcaDeclaration.
        ''' </summary>
        Public Function GetClientFatcaDeclarationByPrincipalAndQuestionId(ByVal Principal As String, ByVal qQuestionId As Integer) As dsSDFTran.ClientOB_FatcaDeclarationDataTable Implements ISDFTranService.GetClientFatcaDeclarationByPrincipalAndQuestionId
            Return Channel.GetClientFatcaDeclarationByPrincipalAndQuestionId(Principal, qQuestionId)
        End Function

        ''' <summary>
        ''' A Sub like this returns nothing, so only an exception signals failure. Nothing here
        ''' calls AcceptChanges, so the caller's rows keep their pending row states after the call
        ''' returns.
        ''' </summary>
        Public Sub UpdateClientFatcaDeclaration(ByVal dt As dsSDFTran.ClientOB_FatcaDeclarationDataTable) Implements ISDFTranService.UpdateClientFatcaDeclaration
            Channel.UpdateClientFatcaDeclaration(dt)
        End Sub

        ''' <summary>
        ''' This is the read side of the tax payer pair. The same table type is what UpdateTaxPayer
        ''' expects.
        ''' </summary>
        Public Function GetTaxPayerByClientCode(ByVal ClientCode As String) As dsSDFTran.aaAAATaxPayerSdfDataTable Implements ISDFTranService.GetTaxPayerByClientCode
            Return Channel.GetTaxPayerByClientCode(ClientCode)
        End Function

        ''' <summary>
        ''' The whole table goes into the request. Any service-side changes, such as generated keys,
        ''' do not come back through this call, so a caller that needs them has to query again.
        ''' </summary>
        Public Sub UpdateTaxPayer(ByVal dt As dsSDFTran.aaAAATaxPayerSdfDataTable) Implements ISDFTranService.UpdateTaxPayer
            Channel.UpdateTaxPayer(dt)
        End Sub

        ''' <summary>
        ''' Rows are selected by fund code only. The principal or control person is not part of the
        ''' filter here.
        ''' </summary>
        Public Function GetAmlaByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAMLAsdfDataTable Implements ISDFTranService.GetAmlaByFundCode
            Return Channel.GetAmlaByFundCode(qFundCode)
        End Function

        ''' <summary>
        ''' This sends rows of the table type returned by GetAmlaByFundCode. Failure surfaces only
        ''' as an exception.
        ''' </summary>
        Public Sub UpdateAmla(ByVal dt As dsSDFTran.aaAAAAMLAsdfDataTable) Implements ISDFTranService.UpdateAmla
            Channel.UpdateAmla(dt)
        End Sub

        ''' <summary>
        ''' The parameters are positional. Principal comes first and account type second, and both
        ''' are Strings, so the compiler will not catch them swapped.
        ''' </summary>
        Public Function GetFundListByPrincipalNType(ByVal Principal As String, ByVal AccType As String) As dsSDFTran.spGetFundListByPrincipalNTypeDataTable Implements ISDFTranService.GetFundListByPrincipalNType
            Return Channel.GetFundListByPrincipalNType(Principal, AccType)
        End Function

        ''' <summary>
        ''' This is a two-key lookup, with the principal first and the control person second. Both
        ''' are Strings, so a swapped argument order still compiles and simply queries different
        ''' keys.
        ''' </summary>
        Public Function GetAmlaControlPersonByPrincipalAndControlPerson(ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaControlPersonSdfDataTable Implements ISDFTranService.GetAmlaControlPersonByPrincipalAndControlPerson
            Return Channel.GetAmlaControlPersonByPrincipalAndControlPerson(Principal, ControlPerson)
        End Function

        ''' <summary>
        ''' The filter is on the control person alone. GetAmlaTaxPayerByPrincipal and
        ''' GetAmlaTaxPayerByPrincipalAndControlPerson return the same table type for wider or
        ''' narrower filters.
        ''' </summary>
        Public Function GetAmlaTaxPayerByControlPerson(ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable Implements ISDFTranService.GetAmlaTaxPayerByControlPerson
            Return Channel.GetAmlaTaxPayerByControlPerson(ControlPerson)
        End Function

        ''' <summary>
        ''' Rows are sent back as they are. No result is returned, so the caller cannot tell from
        ''' this call how many rows were written.
        ''' </summary>
        Public Sub UpdateAmlaControlPerson(ByVal dt As dsSDFTran.aaAAAAmlaControlPersonSdfDataTable) Implements ISDFTranService.UpdateAmlaControlPerson
            Channel.UpdateAmlaControlPerson(dt)
        End Sub

        ''' <summary>
        ''' The fund code comes before the principal. This order is the reverse of
        ''' DeleteImpRatio-style pairs only in naming, so check the argument order at each call
        ''' site.
        ''' </summary>
        Public Function GetAddressByFundCodeAndPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAddressSdfDataTable Implements ISDFTranService.GetAddressByFundCodeAndPrincipal
            Return Channel.GetAddressByFundCodeAndPrincipal(qFundCode, Principal)
        End Function

        ''' <summary>
        ''' This writes the table type returned by GetAddressByFundCodeAndPrincipal. Success is
        ''' known only by the absence of an exception.
        ''' </summary>
        Public Sub UpdateAddress(ByVal dt As dsSDFTran.aaAAAAddressSdfDataTable) Implements ISDFTranService.UpdateAddress
            Channel.UpdateAddress(dt)
        End Sub

        ''' <summary>
        ''' This is the widest of several tagging lookups that share one table type. Other lookups
        ''' narrow by principal, control person, rank, or principal alone.
        ''' </summary>
        Public Function GetAmlaTaggingByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundCode
            Return Channel.GetAmlaTaggingByFundCode(qFundCode)
        End Function

        ''' <summary>
        ''' There are three String keys in the order fund, principal, control person. A wrong order
        ''' still compiles and silently queries the wrong keys.
        ''' </summary>
        Public Function GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson(ByVal qFundCode As String, ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson
            Return Channel.GetAmlaTaggingByFundCodeAndPrincipalAndControlPerson(qFundCode, Principal, ControlPerson)
        End Function

        ''' <summary>
        ''' This table-based tagging update complements the keyed update
        ''' UpdateAmlaTaggingByFundNPrincipalNControlPerson and the delete-and-update calls further
        ''' down.
        ''' </summary>
        Public Sub UpdateAmlaTagging(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable) Implements ISDFTranService.UpdateAmlaTagging
            Channel.UpdateAmlaTagging(dt)
        End Sub

        ''' <summary>
        ''' The table type matches the one returned by the tax payer lookups by principal, by
        ''' control person, and by both.
        ''' </summary>
        Public Sub UpdateAmlaTaxPayer(ByVal dt As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable) Implements ISDFTranService.UpdateAmlaTaxPayer
            Channel.UpdateAmlaTaxPayer(dt)
        End Sub

        ''' <summary>
        ''' The rank is an Integer that goes out exactly as given. Nothing here checks its range.
        ''' </summary>
        Public Function GetAmlaTaggingByFundNRank(ByVal qFundCode As String, ByVal Rank As Integer) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundNRank
            Return Channel.GetAmlaTaggingByFundNRank(qFundCode, Rank)
        End Function

        ''' <summary>
        ''' All fourteen arguments are positional Strings, apart from the Boolean result. A
        ''' misplaced argument is not caught at compile time. The Boolean comes straight from the
        ''' service, so a False result carries no reason; callers must handle it separately from an
        ''' exception.
        ''' </summary>
        Public Function DupFund(ByVal SourceFundCode As String, ByVal FundCode As String, ByVal FundPrefix As String, ByVal FundName As String, ByVal FundDesc As String, ByVal FundCode2 As String, ByVal FundPrefix2 As String, ByVal FundName2 As String, ByVal FundDesc2 As String, ByVal EPFCode As String, ByVal FundCurrency As String, ByVal FundType As String, ByVal PPAAccountNo As String, ByVal AgentCode As String) As Boolean Implements ISDFTranService.DupFund
            Return Channel.DupFund(SourceFundCode, FundCode, FundPrefix, FundName, FundDesc, FundCode2, FundPrefix2, FundName2, FundDesc2, EPFCode, FundCurrency, FundType, PPAAccountNo, AgentCode)
        End Function

        ''' <summary>
        ''' The Top value is a String and is passed on untouched. Any parsing of it happens on the
        ''' service side, not here.
        ''' </summary>
        Public Function GetFundGroupLookUp(ByVal qFundGrpCode As String, ByVal Top As String) As dsSDFTran.paaAAAFundGrpSdfLookUpDataTable Implements ISDFTranService.GetFundGroupLookUp
            Return Channel.GetFundGroupLookUp(qFundGrpCode, Top)
        End Function

        ''' <summary>
        ''' The method name uses the table's own prefix. It writes the group table type also
        ''' returned by GetFundGroupByDARUserID and GetFundGroupByFundGrpType.
        ''' </summary>
        Public Sub UpdateaaAAAFundGrpSdf(ByVal dt As dsSDFTran.aaAAAFundGrpSdfDataTable) Implements ISDFTranService.UpdateaaAAAFundGrpSdf
            Channel.UpdateaaAAAFundGrpSdf(dt)
        End Sub

        ''' <summary>
        ''' This takes two plain codes instead of a table, with the fund first and the group second.
        ''' No result comes back, so a duplicate or failed add shows only as an exception, if the
        ''' service raises one.
        ''' </summary>
        Public Sub AddFundRptGrp(ByVal qFundCode As String, ByVal qFundGrpCode As String) Implements ISDFTranService.AddFundRptGrp
            Channel.AddFundRptGrp(qFundCode, qFundGrpCode)
        End Sub

        ''' <summary>
        ''' This returns the same fund table type as GetFundByCode, GetFundByShadowFlag and
        ''' GetAllFundList, so their results are interchangeable in callers.
        ''' </summary>
        Public Function GetFundByFundPrefix(ByVal FundPrefix As String) As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetFundByFundPrefix
            Return Channel.GetFundByFundPrefix(FundPrefix)
        End Function

        ''' <summary>
        ''' This is the primary fund lookup by code. The matching write is UpdateFund, and extended
        ''' fields are read separately through GetFundExtByCode.
        ''' </summary>
        Public Function GetFundByCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetFundByCode
            Return Channel.GetFundByCode(qFundCode)
        End Function

        ''' <summary>
        ''' The assignment table is returned per fund. GetFundByFundGroup returns the same table
        ''' type keyed the other way, by group.
        ''' </summary>
        Public Function GetFundRptGrpByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundGrpAssignSdfDataTable Implements ISDFTranService.GetFundRptGrpByFundCode
            Return Channel.GetFundRptGrpByFundCode(qFundCode)
        End Function

        ''' <summary>
        ''' This is the reverse of GetFundRptGrpByFundCode. It selects assignment rows by group code
        ''' instead of fund code.
        ''' </summary>
        Public Function GetFundByFundGroup(ByVal qFundGrpCode As String) As dsSDFTran.aaAAAFundGrpAssignSdfDataTable Implements ISDFTranService.GetFundByFundGroup
            Return Channel.GetFundByFundGroup(qFundGrpCode)
        End Function

        ''' <summary>
        ''' This writes assignment rows of the type read by the two group lookups above. It is a
        ''' separate path from the single-pair AddFundRptGrp.
        ''' </summary>
        Public Sub UpdateFundGroup(ByVal dt As dsSDFTran.aaAAAFundGrpAssignSdfDataTable) Implements ISDFTranService.UpdateFundGroup
            Channel.UpdateFundGroup(dt)
        End Sub

        ''' <summary>
        ''' This is a two-key principal lookup, with the fund code first. It returns the same table
        ''' type as the principal-only and fund-only variants.
        ''' </summary>
        Public Function GetAmlaPrincipalByFundCodeAndPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetAmlaPrincipalByFundCodeAndPrincipal
            Return Channel.GetAmlaPrincipalByFundCodeAndPrincipal(qFundCode, Principal)
        End Function

        ''' <summary>
        ''' This sends principal rows back. Because the table crosses the wire, the caller's copy is
        ''' not updated with anything the service changes.
        ''' </summary>
        Public Sub UpdateAmlaPrincipal(ByVal dt As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable) Implements ISDFTranService.UpdateAmlaPrincipal
            Channel.UpdateAmlaPrincipal(dt)
        End Sub

        ''' <summary>
        ''' Investment criteria rows are selected per fund. UpdateAmlaInvestmentCriteria takes the
        ''' same table type back.
        ''' </summary>
        Public Function GetAmlaInvestmentCriteriaByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfDataTable Implements ISDFTranService.GetAmlaInvestmentCriteriaByFundCode
            Return Channel.GetAmlaInvestmentCriteriaByFundCode(qFundCode)
        End Function

        ''' <summary>
        ''' This is a Sub with no result, so a failed write appears only as an exception from the
        ''' channel.
        ''' </summary>
        Public Sub UpdateAmlaInvestmentCriteria(ByVal dt As dsSDFTran.aaAAAAmlaInvestmentCriteriaSdfDataTable) Implements ISDFTranService.UpdateAmlaInvestmentCriteria
            Channel.UpdateAmlaInvestmentCriteria(dt)
        End Sub

        ''' <summary>
        ''' This updates one tagging record identified by three String keys and sets rank,
        ''' beneficial flag and relationship. BeneficialFlag is an Integer, not a Boolean, so its
        ''' allowed values are decided by the service.
        ''' </summary>
        Public Sub UpdateAmlaTaggingByFundNPrincipalNControlPerson(ByVal qFundCode As String, ByVal Principal As String, ByVal ControlPerson As String, ByVal Rank As Integer, ByVal BeneficialFlag As Integer, ByVal Relationship As String) Implements ISDFTranService.UpdateAmlaTaggingByFundNPrincipalNControlPerson
            Channel.UpdateAmlaTaggingByFundNPrincipalNControlPerson(qFundCode, Principal, ControlPerson, Rank, BeneficialFlag, Relationship)
        End Sub

        ''' <summary>
        ''' This returns every principal row for the fund, with no narrowing by principal.
        ''' </summary>
        Public Function GetAmlaPrincipalByFundCode(ByVal qFundCode As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetAmlaPrincipalByFundCode
            Return Channel.GetAmlaPrincipalByFundCode(qFundCode)
        End Function

        ''' <summary>
        ''' The delete is keyed by control person only, so it is not limited to one fund or
        ''' principal. The call returns nothing about how many rows were removed.
        ''' </summary>
        Public Sub DeleteAmlaTaggingByControlPerson(ByVal ControlPerson As String) Implements ISDFTranService.DeleteAmlaTaggingByControlPerson
            Channel.DeleteAmlaTaggingByControlPerson(ControlPerson)
        End Sub

        ''' <summary>
        ''' This filters by both principal and related-party type. The matching delete below also
        ''' needs a full name.
        ''' </summary>
        Public Function GetAmlaRelatedPartiesByPrincipalRpType(ByVal Principal As String, ByVal RpType As String) As dsSDFTran.aaAAAAmlaRelatedPartiesDataTable Implements ISDFTranService.GetAmlaRelatedPartiesByPrincipalRpType
            Return Channel.GetAmlaRelatedPartiesByPrincipalRpType(Principal, RpType)
        End Function

        ''' <summary>
        ''' All three Strings must match the intended rows. A swapped argument order still compiles
        ''' and targets different keys.
        ''' </summary>
        Public Sub DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal Principal As String, ByVal RpType As String, ByVal Fullname As String) Implements ISDFTranService.DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname
            Channel.DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname(Principal, RpType, Fullname)
        End Sub

        ''' <summary>
        ''' This is the principal-only tax payer lookup, and it returns the same table type as the
        ''' control-person variants.
        ''' </summary>
        Public Function GetAmlaTaxPayerByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable Implements ISDFTranService.GetAmlaTaxPayerByPrincipal
            Return Channel.GetAmlaTaxPayerByPrincipal(Principal)
        End Function

        ''' <summary>
        ''' This narrows tagging rows by fund and principal. It sits between the fund-only lookup
        ''' and the three-key lookup.
        ''' </summary>
        Public Function GetAmlaTaggingByFundNPrincipal(ByVal qFundCode As String, ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByFundNPrincipal
            Return Channel.GetAmlaTaggingByFundNPrincipal(qFundCode, Principal)
        End Function

        ''' <summary>
        ''' The result is a principal table type, not a control person table. Callers read the
        ''' control person data from those principal rows.
        ''' </summary>
        Public Function GetControlPersonByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaPrincipalSdfDataTable Implements ISDFTranService.GetControlPersonByPrincipal
            Return Channel.GetControlPersonByPrincipal(Principal)
        End Function

        ''' <summary>
        ''' This is the narrowest tax payer lookup, with the principal first and the control person
        ''' second.
        ''' </summary>
        Public Function GetAmlaTaxPayerByPrincipalAndControlPerson(ByVal Principal As String, ByVal ControlPerson As String) As dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable Implements ISDFTranService.GetAmlaTaxPayerByPrincipalAndControlPerson
            Return Channel.GetAmlaTaxPayerByPrincipalAndControlPerson(Principal, ControlPerson)
        End Function

        ''' <summary>
        ''' This takes both the table and a fund code. Judging by the method name, the service
        ''' clears the fund's tagging before writing the rows, so rows left out of the table may not
        ''' survive.
        ''' </summary>
        Public Sub DeleteNUpdateAmlaTaggingByFundCode(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable, ByVal qFundCode As String) Implements ISDFTranService.DeleteNUpdateAmlaTaggingByFundCode
            Channel.DeleteNUpdateAmlaTaggingByFundCode(dt, qFundCode)
        End Sub

        ''' <summary>
        ''' Extended fund fields come back in their own table type. UpdateFundExt is their write
        ''' path, separate from UpdateFund.
        ''' </summary>
        Public Function GetFundExtByCode(ByVal qFundCode As String) As dsSDFTran.aaAAAFundSdfExtDataTable Implements ISDFTranService.GetFundExtByCode
            Return Channel.GetFundExtByCode(qFundCode)
        End Function

        ''' <summary>
        ''' This writes the main fund table only. Extended fields need a separate UpdateFundExt
        ''' call.
        ''' </summary>
        Public Sub UpdateFund(ByVal dt As dsSDFTran.aaAAAFundSdfDataTable) Implements ISDFTranService.UpdateFund
            Channel.UpdateFund(dt)
        End Sub

        ''' <summary>
        ''' This is the write counterpart of GetFundExtByCode and is independent of UpdateFund.
        ''' </summary>
        Public Sub UpdateFundExt(ByVal dt As dsSDFTran.aaAAAFundSdfExtDataTable) Implements ISDFTranService.UpdateFundExt
            Channel.UpdateFundExt(dt)
        End Sub

        ''' <summary>
        ''' The result is an untyped DataTable. Column names and types are not checked at compile
        ''' time, so callers must index by name and cast.
        ''' </summary>
        Public Function GetImpRatioByFund(ByVal qFundCode As String) As DataTable Implements ISDFTranService.GetImpRatioByFund
            Return Channel.GetImpRatioByFund(qFundCode)
        End Function

        ''' <summary>
        ''' This deletes by fund and stock codes, in that order, and gives no signal of whether a
        ''' row existed.
        ''' </summary>
        Public Sub DeleteImpRatio(ByVal qFundCode As String, ByVal qStockCode As String) Implements ISDFTranService.DeleteImpRatio
            Channel.DeleteImpRatio(qFundCode, qStockCode)
        End Sub

        ''' <summary>
        ''' The ratio is a Double and is sent unchanged. The Boolean result comes from the service,
        ''' so False and an exception are two different outcomes for the caller to handle.
        ''' </summary>
        Public Function UpdImpRatio(ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpRatio As Double) As Boolean Implements ISDFTranService.UpdImpRatio
            Return Channel.UpdImpRatio(qFundCode, qStockCode, ImpRatio)
        End Function

        ''' <summary>
        ''' This is also untyped, like GetImpRatioByFund, but narrowed to one fund and stock pair.
        ''' </summary>
        Public Function GetImpRatioByFundStock(ByVal qFundCode As String, ByVal qStockCode As String) As DataTable Implements ISDFTranService.GetImpRatioByFundStock
            Return Channel.GetImpRatioByFundStock(qFundCode, qStockCode)
        End Function

        ''' <summary>
        ''' This returns a different table type from GetFundByCode for the same key, so its rows
        ''' cannot be fed to UpdateFund.
        ''' </summary>
        Public Function GetTbl_aaAAAFundSDFByFundCode(ByVal qFundCode As String) As dsSDFTran.tbl_aaAAAFundSDFAllDataTable Implements ISDFTranService.GetTbl_aaAAAFundSDFByFundCode
            Return Channel.GetTbl_aaAAAFundSDFByFundCode(qFundCode)
        End Function

        ''' <summary>
        ''' This returns a different table type from GetSecurityByStockCode for the same stock code.
        ''' </summary>
        Public Function GetTbl_aaAAASecuritySDFByStockCode(ByVal qStockCode As String) As dsSDFTran.tbl_aaAAASecuritySDFAllDataTable Implements ISDFTranService.GetTbl_aaAAASecuritySDFByStockCode
            Return Channel.GetTbl_aaAAASecuritySDFByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' The shadow flag is an Integer here, while GetFundListLookUp takes its shadow filter as a
        ''' Boolean.
        ''' </summary>
        Public Function GetFundByShadowFlag(ByVal ShadowFlag As Integer) As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetFundByShadowFlag
            Return Channel.GetFundByShadowFlag(ShadowFlag)
        End Function

        ''' <summary>
        ''' This lookup is across all funds for one principal. DeleteNUpdateAmlaTaggingByPrincipal
        ''' is its paired write.
        ''' </summary>
        Public Function GetAmlaTaggingByPrincipal(ByVal Principal As String) As dsSDFTran.aaAAAAmlaTaggingSdfDataTable Implements ISDFTranService.GetAmlaTaggingByPrincipal
            Return Channel.GetAmlaTaggingByPrincipal(Principal)
        End Function

        ''' <summary>
        ''' This is the principal-keyed form of DeleteNUpdateAmlaTaggingByFundCode, with the table
        ''' first and the key second.
        ''' </summary>
        Public Sub DeleteNUpdateAmlaTaggingByPrincipal(ByVal dt As dsSDFTran.aaAAAAmlaTaggingSdfDataTable, ByVal Principal As String) Implements ISDFTranService.DeleteNUpdateAmlaTaggingByPrincipal
            Channel.DeleteNUpdateAmlaTaggingByPrincipal(dt, Principal)
        End Sub

        ''' <summary>
        ''' This returns question rows per account type, parallel to GetFATCADeclarationByType.
        ''' </summary>
        Public Function GetRiskProfileByType(ByVal AccType As String) As dsSDFTran.RiskProfileQuestionDataTable Implements ISDFTranService.GetRiskProfileByType
            Return Channel.GetRiskProfileByType(AccType)
        End Function

        ''' <summary>
        ''' The question id is a String here, unlike the Integer id used by GetFATCADeclarationById.
        ''' </summary>
        Public Function GetRiskProfileQuestionByQuestionId(ByVal qQuestionId As String) As dsSDFTran.RiskProfileQuestion_SelectionDataTable Implements ISDFTranService.GetRiskProfileQuestionByQuestionId
            Return Channel.GetRiskProfileQuestionByQuestionId(qQuestionId)
        End Function

        ''' <summary>
        ''' Both keys are Strings. The result is the client's answers, which go back through
        ''' UpdateClientRiskProfile.
        ''' </summary>
        Public Function GetClientRiskProfileByPrincipalAndQuestionId(ByVal Principal As String, ByVal qQuestionId As String) As dsSDFTran.Client_RiskProfileDataTable Implements ISDFTranService.GetClientRiskProfileByPrincipalAndQuestionId
            Return Channel.GetClientRiskProfileByPrincipalAndQuestionId(Principal, qQuestionId)
        End Function

        ''' <summary>
        ''' This selects one selection row by question id and description text. The text must match
        ''' what the service compares against.
        ''' </summary>
        Public Function GetRiskProfileQuestionByQuestionIdAndSelectionDesc(ByVal qQuestionId As String, ByVal SelectionDesc As String) As dsSDFTran.RiskProfileQuestion_SelectionDataTable Implements ISDFTranService.GetRiskProfileQuestionByQuestionIdAndSelectionDesc
            Return Channel.GetRiskProfileQuestionByQuestionIdAndSelectionDesc(qQuestionId, SelectionDesc)
        End Function

        ''' <summary>
        ''' This writes client answer rows. There is no result, and the caller's rows keep their
        ''' pending states.
        ''' </summary>
        Public Sub UpdateClientRiskProfile(ByVal dt As dsSDFTran.Client_RiskProfileDataTable) Implements ISDFTranService.UpdateClientRiskProfile
            Channel.UpdateClientRiskProfile(dt)
        End Sub

        ''' <summary>
        ''' This call takes no filter and returns every fund row the service sends, so its cost
        ''' grows with the number of funds.
        ''' </summary>
        Public Function GetAllFundList() As dsSDFTran.aaAAAFundSdfDataTable Implements ISDFTranService.GetAllFundList
            Return Channel.GetAllFundList()
        End Function

        ''' <summary>
        ''' This takes no parameters and returns all strategy rows. GetStrategyByCode narrows the
        ''' same table type to one code.
        ''' </summary>
        Public Function GetStrategySdf() As dsSDFTran.aaAAAStrategySdfDataTable Implements ISDFTranService.GetStrategySdf
            Return Channel.GetStrategySdf()
        End Function

        ''' <summary>
        ''' The result is a plain String chosen by the service from the product and security types.
        ''' </summary>
        Public Function GetValuationMethod(ByVal ProductType As String, ByVal SecurityType As String) As String Implements ISDFTranService.GetValuationMethod
            Return Channel.GetValuationMethod(ProductType, SecurityType)
        End Function

        ''' <summary>
        ''' The result table comes from the derivatives dataset, not from dsSDFTran.
        ''' AddDerStockSecurityWizard takes the same type back.
        ''' </summary>
        Public Function GetDerSecurityByStockCode(ByVal qStockCode As String) As dsSDFDer.aaDerSecurityPdfDataTable Implements ISDFTranService.GetDerSecurityByStockCode
            Return Channel.GetDerSecurityByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' The derivative table comes first and the general security table second. Each wizard add
        ''' below keeps this order, except the bond add, which also takes rating rows, a date, a
        ''' code and a mode.
        ''' </summary>
        Public Function AddDerStockSecurityWizard(ByVal dtDer As dsSDFDer.aaDerSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddDerStockSecurityWizard
            Return Channel.AddDerStockSecurityWizard(dtDer, dtSecurity)
        End Function

        ''' <summary>
        ''' This is the cash counterpart of GetDerSecurityByStockCode, with its table from the cash
        ''' dataset.
        ''' </summary>
        Public Function GetCshSecurityByStockCode(ByVal qStockCode As String) As dsSDFCash.aaCshSecurityPdfDataTable Implements ISDFTranService.GetCshSecurityByStockCode
            Return Channel.GetCshSecurityByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' This follows the same order as the other wizard adds, with the product table before the
        ''' security table. The Boolean comes from the service.
        ''' </summary>
        Public Function AddCshStockSecurityWizard(ByVal dtCash As dsSDFCash.aaCshSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddCshStockSecurityWizard
            Return Channel.AddCshStockSecurityWizard(dtCash, dtSecurity)
        End Function

        ''' <summary>
        ''' This is the only duplicate wizard that also carries rating rows. All five tables are
        ''' sent in one request, and the security table comes first here, unlike in the add wizards.
        ''' </summary>
        Public Function DupBndStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtBond As dsSDFBond.aaBndSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable, ByVal dtRating As dsSDFBond.aaBNDSecurityRatingPDFDataTable) As Boolean Implements ISDFTranService.DupBndStockSecurityWizard
            Return Channel.DupBndStockSecurityWizard(dtSecurity, dtBond, dtAttribute, dtCompliance, dtRating)
        End Function

        ''' <summary>
        ''' Four tables are sent, with the security table first, then the equity table, then the
        ''' attribute and compliance tables shared by the other duplicate wizards.
        ''' </summary>
        Public Function DupEqtStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtEquity As dsSDFEquity.aaEqtSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupEqtStockSecurityWizard
            Return Channel.DupEqtStockSecurityWizard(dtSecurity, dtEquity, dtAttribute, dtCompliance)
        End Function

        ''' <summary>
        ''' This has the same shape as the equity duplicate, with the cash product table in the
        ''' second position.
        ''' </summary>
        Public Function DupCshStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtCash As dsSDFCash.aaCshSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupCshStockSecurityWizard
            Return Channel.DupCshStockSecurityWizard(dtSecurity, dtCash, dtAttribute, dtCompliance)
        End Function

        ''' <summary>
        ''' This has the same shape as the equity duplicate, with the derivative product table in
        ''' the second position.
        ''' </summary>
        Public Function DupDerStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtDer As dsSDFDer.aaDerSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupDerStockSecurityWizard
            Return Channel.DupDerStockSecurityWizard(dtSecurity, dtDer, dtAttribute, dtCompliance)
        End Function

        ''' <summary>
        ''' This has the same shape as the other duplicate wizards. The UTF table comes from the
        ''' DsProUTFFo dataset.
        ''' </summary>
        Public Function DupUTFStockSecurityWizard(ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtUTF As DsProUTFFo.aaUTFSecurityPdfDataTable, ByVal dtAttribute As dsClReportWizard.aaAAARptAttributeSdfDataTable, ByVal dtCompliance As dsSDFCompliance._Limit_StockAttributeDataTable) As Boolean Implements ISDFTranService.DupUTFStockSecurityWizard
            Return Channel.DupUTFStockSecurityWizard(dtSecurity, dtUTF, dtAttribute, dtCompliance)
        End Function

        ''' <summary>
        ''' The UTF table comes first and the security table second, matching the other add wizards.
        ''' </summary>
        Public Function AddUTFStockSecurityWizard(ByVal dtUTF As DsProUTFFo.aaUTFSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddUTFStockSecurityWizard
            Return Channel.AddUTFStockSecurityWizard(dtUTF, dtSecurity)
        End Function

        ''' <summary>
        ''' This reads the bond security table that AddBndStockSecurityWizard and
        ''' DupBndStockSecurityWizard take.
        ''' </summary>
        Public Function GetBndSecurityByStockCode(ByVal qStockCode As String) As dsSDFBond.aaBndSecurityPdfDataTable Implements ISDFTranService.GetBndSecurityByStockCode
            Return Channel.GetBndSecurityByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' Besides the tables, this sends a prior maturity date, a stock code and an Integer mode,
        ''' all unchanged. Their meaning is decided by the service, and nothing here validates the
        ''' mode.
        ''' </summary>
        Public Function AddBndStockSecurityWizard(ByVal dtBond As dsSDFBond.aaBndSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable, ByVal dtRating As dsSDFBond.aaBNDSecurityRatingPDFDataTable, ByVal MaturityDateBefore As Date, ByVal qStockCode As String, ByVal iMode As Integer) As Boolean Implements ISDFTranService.AddBndStockSecurityWizard
            Return Channel.AddBndStockSecurityWizard(dtBond, dtSecurity, dtRating, MaturityDateBefore, qStockCode, iMode)
        End Function

        ''' <summary>
        ''' This reads the equity table used by the equity add and duplicate wizards.
        ''' </summary>
        Public Function GetEqtSecurityByStockCode(ByVal qStockCode As String) As dsSDFEquity.aaEqtSecurityPdfDataTable Implements ISDFTranService.GetEqtSecurityByStockCode
            Return Channel.GetEqtSecurityByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' The equity table comes first and the security table second. The Boolean result comes
        ''' from the service.
        ''' </summary>
        Public Function AddEqtStockSecurityWizard(ByVal dtEquity As dsSDFEquity.aaEqtSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddEqtStockSecurityWizard
            Return Channel.AddEqtStockSecurityWizard(dtEquity, dtSecurity)
        End Function

        ''' <summary>
        ''' The table comes from the dsProProFo dataset and is the type that
        ''' AddProStockSecurityWizard expects.
        ''' </summary>
        Public Function GetaaProSecurityPdfByStockCode(ByVal qStockCode As String) As dsProProFo.aaProSecurityPdfDataTable Implements ISDFTranService.GetaaProSecurityPdfByStockCode
            Return Channel.GetaaProSecurityPdfByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' Property rows come first and the security table second, following the order of the other
        ''' add wizards.
        ''' </summary>
        Public Function AddProStockSecurityWizard(ByVal dtProperty As dsProProFo.aaProSecurityPdfDataTable, ByVal dtSecurity As dsSDFTran.aaAAASecuritySdfDataTable) As Boolean Implements ISDFTranService.AddProStockSecurityWizard
            Return Channel.AddProStockSecurityWizard(dtProperty, dtSecurity)
        End Function

        ''' <summary>
        ''' This returns a summary table for one strategy code. It is separate from the strategy and
        ''' strategy stock tables.
        ''' </summary>
        Public Function GetModelSummary(ByVal qStrategyCode As String) As dsSDFTran.ModelSummaryDataTable Implements ISDFTranService.GetModelSummary
            Return Channel.GetModelSummary(qStrategyCode)
        End Function

        ''' <summary>
        ''' This returns every stock row for a strategy. The two-key variant below narrows to one
        ''' stock.
        ''' </summary>
        Public Function GetStrategyStockByStrategyCode(ByVal qStrategyCode As String) As dsSDFTran.aaAAAStrategyStockSdfDataTable Implements ISDFTranService.GetStrategyStockByStrategyCode
            Return Channel.GetStrategyStockByStrategyCode(qStrategyCode)
        End Function

        ''' <summary>
        ''' This returns the strategy table type filtered to one code. UpdateStrategy writes the
        ''' same type.
        ''' </summary>
        Public Function GetStrategyByCode(ByVal qStrategyCode As String) As dsSDFTran.aaAAAStrategySdfDataTable Implements ISDFTranService.GetStrategyByCode
            Return Channel.GetStrategyByCode(qStrategyCode)
        End Function

        ''' <summary>
        ''' This writes strategy rows. Stock rows need the separate UpdateStrategyStockSdf call.
        ''' </summary>
        Public Sub UpdateStrategy(ByVal dt As dsSDFTran.aaAAAStrategySdfDataTable) Implements ISDFTranService.UpdateStrategy
            Channel.UpdateStrategy(dt)
        End Sub

        ''' <summary>
        ''' This writes the strategy stock table returned by the two strategy stock lookups.
        ''' </summary>
        Public Sub UpdateStrategyStockSdf(ByVal dt As dsSDFTran.aaAAAStrategyStockSdfDataTable) Implements ISDFTranService.UpdateStrategyStockSdf
            Channel.UpdateStrategyStockSdf(dt)
        End Sub

        ''' <summary>
        ''' The strategy code comes first and the stock code second. Both are Strings, so a swapped
        ''' order still compiles.
        ''' </summary>
        Public Function GetStrategyStockByStrategyCodeStockCode(ByVal qStrategyCode As String, ByVal qStockCode As String) As dsSDFTran.aaAAAStrategyStockSdfDataTable Implements ISDFTranService.GetStrategyStockByStrategyCodeStockCode
            Return Channel.GetStrategyStockByStrategyCodeStockCode(qStrategyCode, qStockCode)
        End Function

        ''' <summary>
        ''' This returns an untyped DataTable keyed by a String group id, so its columns are not
        ''' fixed at compile time.
        ''' </summary>
        Public Function GetBoAAAUPricingFieldByGroupID(ByVal GroupID As String) As DataTable Implements ISDFTranService.GetBoAAAUPricingFieldByGroupID
            Return Channel.GetBoAAAUPricingFieldByGroupID(GroupID)
        End Function

        ''' <summary>
        ''' There are four positional filters: two Booleans, then two Integers. Swapping bShadow and
        ''' bActive, or UTFlag and Cycle, still compiles.
        ''' </summary>
        Public Function GetFundListLookUp(ByVal bShadow As Boolean, ByVal bActive As Boolean, ByVal UTFlag As Integer, ByVal Cycle As Integer) As dsSDFTran.aaAAAFundSdfLookUpDataTable Implements ISDFTranService.GetFundListLookUp
            Return Channel.GetFundListLookUp(bShadow, bActive, UTFlag, Cycle)
        End Function

        ''' <summary>
        ''' This returns fund groups for a user id. It uses the same table type as
        ''' GetFundGroupByFundGrpType.
        ''' </summary>
        Public Function GetFundGroupByDARUserID(ByVal U_ID As String) As dsSDFTran.aaAAAFundGrpSdfDataTable Implements ISDFTranService.GetFundGroupByDARUserID
            Return Channel.GetFundGroupByDARUserID(U_ID)
        End Function

        ''' <summary>
        ''' This takes no parameters. The selection rule is fixed on the service side.
        ''' </summary>
        Public Function GetSecurityByInactive99() As dsSDFTran.aaAAASecuritySdfDataTable Implements ISDFTranService.GetSecurityByInactive99
            Return Channel.GetSecurityByInactive99()
        End Function

        ''' <summary>
        ''' This sends security rows for insertion. Unlike the wizard adds, it returns nothing, so
        ''' failure appears only as an exception.
        ''' </summary>
        Public Sub AddGeneralSecurity(ByVal dt As dsSDFTran.aaAAASecuritySdfDataTable) Implements ISDFTranService.AddGeneralSecurity
            Channel.AddGeneralSecurity(dt)
        End Sub

        ''' <summary>
        ''' This is like GetSecurityLookUp with an added product type filter between the stock code
        ''' and the Top value.
        ''' </summary>
        Public Function GetSecurityLookUpByProductType(ByVal qStockCode As String, ByVal qProductType As String, ByVal Top As String) As dsSDFTran.paaAAASecuritySdfLookUpDataTable Implements ISDFTranService.GetSecurityLookUpByProductType
            Return Channel.GetSecurityLookUpByProductType(qStockCode, qProductType, Top)
        End Function

        ''' <summary>
        ''' The Top value is a String and is forwarded as-is. It returns the same lookup table type
        ''' as the product-type variant.
        ''' </summary>
        Public Function GetSecurityLookUp(ByVal qStockCode As String, ByVal Top As String) As dsSDFTran.paaAAASecuritySdfLookUpDataTable Implements ISDFTranService.GetSecurityLookUp
            Return Channel.GetSecurityLookUp(qStockCode, Top)
        End Function

        ''' <summary>
        ''' The result is a plain String taken directly from the service reply.
        ''' </summary>
        Public Function GetProductTypeByStockCode(ByVal qStockCode As String) As String Implements ISDFTranService.GetProductTypeByStockCode
            Return Channel.GetProductTypeByStockCode(qStockCode)
        End Function

        ''' <summary>
        ''' This is the fund counterpart of GetSecurityLookUp, with its String Top value passed on
        ''' unchanged.
        ''' </summary>
        Public Function GetFundLookUp(ByVal qFundCode As String, ByVal Top As String) As dsSDFTran.paaAAAFundSdfLookUpDataTable Implements ISDFTranService.GetFundLookUp
            Return Channel.GetFundLookUp(qFundCode, Top)
        End Function

        ''' <summary>
        ''' This selects fund groups by group type and returns the same table type as the user-id
        ''' lookup.
        ''' </summary>
        Public Function GetFundGroupByFundGrpType(ByVal FundGrpType As String) As dsSDFTran.aaAAAFundGrpSdfDataTable Implements ISDFTranService.GetFundGroupByFundGrpType
            Return Channel.GetFundGroupByFundGrpType(FundGrpType)
        End Function

    End Class

End Namespace
