' Stand-in for the SecurityService service contract of the RS_Security service reference.
Imports System.ServiceModel

Namespace RS_Security

    <ServiceContract()>
    Partial Public Interface ISecurityService
        <OperationContract()>
        Function GetServerTime() As Date
        ''' <summary>
        ''' failMessage is ByRef. WCF carries the service's value for it back in the reply, next to
        ''' the Integer result, so the caller reads it after the call returns.
        ''' </summary>
        <OperationContract()>
        Function Authentication(ByVal authString As String, ByVal ipAddress As String, ByVal machineName As String, ByRef failMessage As String, ByVal clientAppVersion As String) As Integer
        <OperationContract()>
        Function GetClientAppVersion() As String
        <OperationContract()>
        Function GetDomain() As String
        <OperationContract()>
        Function GetRoleSource() As String
        <OperationContract()>
        Function GetServerName() As String
        <OperationContract()>
        Function ValidateOnePortfolioUser(ByVal U_ID As String, ByVal email As String, ByVal firstName As String, ByVal lastName As String) As Boolean
        <OperationContract()>
        Sub DelUserRoleByUserID(ByVal U_ID As String)
        <OperationContract()>
        Sub UpdateUserRole(ByVal U_ID As String, ByVal roleName As String)
        ''' <summary>
        ''' The returned typed table is built from the reply message. Edits the caller makes to it
        ''' stay local.
        ''' </summary>
        <OperationContract()>
        Function GetUserFormPermission(ByVal U_ID As String, ByVal qFormName As String) As dsClSecurity.v_UserRolePermissionDataTable
        <OperationContract()>
        Function GetDataByUserID_RoleID(ByVal U_ID As String, ByVal qRoleID As String) As Boolean
        <OperationContract()>
        Sub ExecuteIntegrationFunction(ByVal functionName As String)
        <OperationContract()>
        Function User_Role_ReportPermission_GetData(ByVal qRoleID As String) As dsClSecurity._User_Role_ReportPermission_GetDataDataTable
        <OperationContract()>
        Sub User_Role_ReportPermission_RefreshData()
        ''' <summary>
        ''' Takes an untyped DataTable. Nothing in this contract checks its columns against the
        ''' _User_Role_ReportPermission_GetData schema, so a mismatched table compiles fine.
        ''' </summary>
        <OperationContract()>
        Sub User_Role_ReportPermission_Update(ByVal dt As DataTable)
    End Interface

End Namespace
