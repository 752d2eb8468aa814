' Stand-in for the RadarLoanService service contract of the RS_RadarLoan service reference.
Imports System.ServiceModel

Namespace RS_RadarLoan

    <ServiceContract()>
    Partial Public Interface IRadarLoanService
        ''' <summary>
        ''' Each OperationContract method is exposed under its own name, and its parameter names
        ''' become message element names. Renaming either changes what the client sends, so the
        ''' service side must change with it.
        ''' </summary>
        <OperationContract()>
        Function GenAgingAnalysis(ByVal ValueDate As Date, ByVal Tenor As String, ByVal LoanAccCode As String) As DataTable
        <OperationContract()>
        Function GetBorrowerCode(ByVal BorrowerCode As String) As DSProLonBo.BoLonBorrowerSdfDataTable
        <OperationContract()>
        Function GetCollateralMst(ByVal LoanAccCode As String) As DSProLonBo.BoLonCollateralMstDataTable
        ''' <summary>
        ''' Untyped DataTable replies carry their schema along with the data. Callers look columns
        ''' up by name at run time, with no compile-time check of names or types.
        ''' </summary>
        <OperationContract()>
        Function GetCurLoanHolding(ByVal LoanAccCode As String, ByVal FundCode As String) As DataTable
        <OperationContract()>
        Function GetCurLoanHoldingForLoanMaturity(ByVal LoanAccCode As String, ByVal FundCode As String, ByVal MaturityDate As Date) As DataTable
        <OperationContract()>
        Function GetFreqDesc(ByVal PymtFreq As String) As String
        <OperationContract()>
        Function GetFreqSelectedIndex(ByVal CalcFreq As String) As Integer
        <OperationContract()>
        Function GetLoanAppByLoanAccCodeNAppDate(ByVal LoanAccCode As String, ByVal AppStartDate As Date, ByVal AppEndDate As Date, ByVal Status As String) As DSProLonBo.pvGetLoanAppDataForApprovalDataTable
        <OperationContract()>
        Function GetLoanAppDetails(ByVal LoanAccCode As String) As DSProLonBo.BoLonApplicationSdfDataTable
        <OperationContract()>
        Function GetLoanAppMstByAccCode(ByVal LoanAccCode As String) As DSProLonBo.BoLonApplicationMstSdfDataTable
        <OperationContract()>
        Function GetLoanAppMstByAccCodeView(ByVal LoanAccCode As String) As DSProLonBo.pvBoLonApplicationMstSdfDataTable
        <OperationContract()>
        Function GetLoanProjSchedule(ByVal LoanAccCode As String, ByVal BizDate As Date) As DataTable
        <OperationContract()>
        Function GetLoanTrn(ByVal LoanAccCode As String, ByVal TradeDate As Date, ByVal FundCode As String, ByVal TranCode As String) As DataTable
        <OperationContract()>
        Function GetPymtStructure(ByVal PymtStructure As String) As String
        <OperationContract()>
        Function GetSecAgentCode(ByVal SecAgentCode As String) As DSProLonBo.BoLonSecAgentSdfDataTable
        ''' <summary>
        ''' A DataTable sent as an argument needs its TableName set, because a DataTable without a
        ''' name cannot be serialized.
        ''' </summary>
        <OperationContract()>
        Function ReverseLoanEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date, ByVal RevDate As Date) As Boolean
        ''' <summary>
        ''' Sub operations are still request-reply, because IsOneWay is not set. The caller waits
        ''' for the service and receives any fault it returns.
        ''' </summary>
        <OperationContract()>
        Sub UpdateBorrowerCode(ByVal DTBorrower As DSProLonBo.BoLonBorrowerSdfDataTable)
        <OperationContract()>
        Sub UpdateLonApp(ByVal LoanApp As DSProLonBo.BoLonApplicationSdfDataTable, ByVal arg1 As Boolean, ByVal LoanAccCode As String, ByVal CollateralMst As DSProLonBo.BoLonCollateralMstDataTable)
        ''' <summary>
        ''' Both the detail table and the master table travel in one message, and only the Boolean
        ''' comes back.
        ''' </summary>
        <OperationContract()>
        Function UpdateLonAppMst(ByVal LoanApp As DSProLonBo.BoLonApplicationSdfDataTable, ByVal LonAppMst As DSProLonBo.BoLonApplicationMstSdfDataTable) As Boolean
        <OperationContract()>
        Sub UpdateSecAgentCode(ByVal DTSecAgent As DSProLonBo.BoLonSecAgentSdfDataTable)
    End Interface

End Namespace
