' Stand-in for the RadarLoanService client of the RS_RadarLoan service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarLoan

    Partial Public Class RadarLoanServiceClient
        Inherits ClientBase(Of IRadarLoanService)
        Implements IRadarLoanService

        ''' <summary>
        ''' The binding and address are given explicitly, so no endpoint configuration is read. If
        ''' Open is not called first, ClientBase opens the channel on the first operation.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Every method here forwards its arguments unchanged to Channel, the proxy ClientBase
        ''' builds for IRadarLoanService, and returns the service's reply. Nothing is cached,
        ''' validated or caught, so faults and communication errors reach the caller exactly as WCF
        ''' throws them.
        ''' </summary>
        Public Function GenAgingAnalysis(ByVal ValueDate As Date, ByVal Tenor As String, ByVal LoanAccCode As String) As DataTable Implements IRadarLoanService.GenAgingAnalysis
            ' Dates go over the wire as DateTime values together with their Kind. A local value
            ' and a UTC value for the same instant therefore serialize differently.
            Return Channel.GenAgingAnalysis(ValueDate, Tenor, LoanAccCode)
        End Function

        Public Function GetBorrowerCode(ByVal BorrowerCode As String) As DSProLonBo.BoLonBorrowerSdfDataTable Implements IRadarLoanService.GetBorrowerCode
            Return Channel.GetBorrowerCode(BorrowerCode)
        End Function

        Public Function GetCollateralMst(ByVal LoanAccCode As String) As DSProLonBo.BoLonCollateralMstDataTable Implements IRadarLoanService.GetCollateralMst
            Return Channel.GetCollateralMst(LoanAccCode)
        End Function

        Public Function GetCurLoanHolding(ByVal LoanAccCode As String, ByVal FundCode As String) As DataTable Implements IRadarLoanService.GetCurLoanHolding
            Return Channel.GetCurLoanHolding(LoanAccCode, FundCode)
        End Function

        Public Function GetCurLoanHoldingForLoanMaturity(ByVal LoanAccCode As String, ByVal FundCode As String, ByVal MaturityDate As Date) As DataTable Implements IRadarLoanService.GetCurLoanHoldingForLoanMaturity
            Return Channel.GetCurLoanHoldingForLoanMaturity(LoanAccCode, FundCode, MaturityDate)
        End Function

        Public Function GetFreqDesc(ByVal PymtFreq As String) As String Implements IRadarLoanService.GetFreqDesc
            Return Channel.GetFreqDesc(PymtFreq)
        End Function

        Public Function GetFreqSelectedIndex(ByVal CalcFreq As String) As Integer Implements IRadarLoanService.GetFreqSelectedIndex
            Return Channel.GetFreqSelectedIndex(CalcFreq)
        End Function

        ''' <summary>
        ''' The reply is the typed pvGetLoanAppDataForApproval table. Its rows expose Status as a
        ''' property, while the other columns are reached through the indexer.
        ''' </summary>
        Public Function GetLoanAppByLoanAccCodeNAppDate(ByVal LoanAccCode As String, ByVal AppStartDate As Date, ByVal AppEndDate As Date, ByVal Status As String) As DSProLonBo.pvGetLoanAppDataForApprovalDataTable Implements IRadarLoanService.GetLoanAppByLoanAccCodeNAppDate
            Return Channel.GetLoanAppByLoanAccCodeNAppDate(LoanAccCode, AppStartDate, AppEndDate, Status)
        End Function

        Public Function GetLoanAppDetails(ByVal LoanAccCode As String) As DSProLonBo.BoLonApplicationSdfDataTable Implements IRadarLoanService.GetLoanAppDetails
            Return Channel.GetLoanAppDetails(LoanAccCode)
        End Function

        Public Function GetLoanAppMstByAccCode(ByVal LoanAccCode As String) As DSProLonBo.BoLonApplicationMstSdfDataTable Implements IRadarLoanService.GetLoanAppMstByAccCode
            Return Channel.GetLoanAppMstByAccCode(LoanAccCode)
        End Function

        Public Function GetLoanAppMstByAccCodeView(ByVal LoanAccCode As String) As DSProLonBo.pvBoLonApplicationMstSdfDataTable Implements IRadarLoanService.GetLoanAppMstByAccCodeView
            Return Channel.GetLoanAppMstByAccCodeView(LoanAccCode)
        End Function

        Public Function GetLoanProjSchedule(ByVal LoanAccCode As String, ByVal BizDate As Date) As DataTable Implements IRadarLoanService.GetLoanProjSchedule
            Return Channel.GetLoanProjSchedule(LoanAccCode, BizDate)
        End Function

        Public Function GetLoanTrn(ByVal LoanAccCode As String, ByVal TradeDate As Date, ByVal FundCode As String, ByVal TranCode As String) As DataTable Implements IRadarLoanService.GetLoanTrn
            Return Channel.GetLoanTrn(LoanAccCode, TradeDate, FundCode, TranCode)
        End Function

        Public Function GetPymtStructure(ByVal PymtStructure As String) As String Implements IRadarLoanService.GetPymtStructure
            Return Channel.GetPymtStructure(PymtStructure)
        End Function

        Public Function GetSecAgentCode(ByVal SecAgentCode As String) As DSProLonBo.BoLonSecAgentSdfDataTable Implements IRadarLoanService.GetSecAgentCode
            Return Channel.GetSecAgentCode(SecAgentCode)
        End Function

        Public Function ReverseLoanEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date, ByVal RevDate As Date) As Boolean Implements IRadarLoanService.ReverseLoanEvent
            ' ToTable is serialized into the request, so changes the service makes to it do not
            ' appear in the caller's table. Only the Boolean result returns.
            Return Channel.ReverseLoanEvent(ToTable, RevAccDate, RevDate)
        End Function

        Public Sub UpdateBorrowerCode(ByVal DTBorrower As DSProLonBo.BoLonBorrowerSdfDataTable) Implements IRadarLoanService.UpdateBorrowerCode
            ' This call waits for the service's reply even though nothing is returned, because the
            ' contract does not mark it one-way. Returning normally means the reply carried no
            ' fault.
            Channel.UpdateBorrowerCode(DTBorrower)
        End Sub

        Public Sub UpdateLonApp(ByVal LoanApp As DSProLonBo.BoLonApplicationSdfDataTable, ByVal arg1 As Boolean, ByVal LoanAccCode As String, ByVal CollateralMst As DSProLonBo.BoLonCollateralMstDataTable) Implements IRadarLoanService.UpdateLonApp
            ' The arguments are passed in contract order: LoanApp, arg1, LoanAccCode,
            ' CollateralMst.
            Channel.UpdateLonApp(LoanApp, arg1, LoanAccCode, CollateralMst)
        End Sub

        Public Function UpdateLonAppMst(ByVal LoanApp As DSProLonBo.BoLonApplicationSdfDataTable, ByVal LonAppMst As DSProLonBo.BoLonApplicationMstSdfDataTable) As Boolean Implements IRadarLoanService.UpdateLonAppMst
            ' The two tables passed in are not refreshed on this side with anything the service
            ' writes. Only the Boolean returns.
            Return Channel.UpdateLonAppMst(LoanApp, LonAppMst)
        End Function

        ''' <summary>
        ''' Each method in this class implements exactly one contract member through Implements. A
        ''' new operation therefore has to be declared in IRadarLoanService before it can be
        ''' forwarded here.
        ''' </summary>
        Public Sub UpdateSecAgentCode(ByVal DTSecAgent As DSProLonBo.BoLonSecAgentSdfDataTable) Implements IRadarLoanService.UpdateSecAgentCode
            Channel.UpdateSecAgentCode(DTSecAgent)
        End Sub

    End Class

End Namespace
