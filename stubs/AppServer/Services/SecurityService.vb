' Stand-in for the application server's SecurityService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Security

Namespace Services

    Partial Public Class SecurityService
        Implements ISecurityService

        Public Function GetServerTime() As Date Implements ISecurityService.GetServerTime
            Return Date.Now
        End Function

        Public Function Authentication(ByVal authString As String, ByVal ipAddress As String, ByVal machineName As String, ByRef failMessage As String, ByVal clientAppVersion As String) As Integer Implements ISecurityService.Authentication
            Return SignIn.Authenticate(authString, ipAddress, machineName, failMessage)
        End Function

        Public Function GetClientAppVersion() As String Implements ISecurityService.GetClientAppVersion
            Return Setting("ClientAppVersion")
        End Function

        Public Function GetDomain() As String Implements ISecurityService.GetDomain
            Return Setting("Domain")
        End Function

        Public Function GetRoleSource() As String Implements ISecurityService.GetRoleSource
            Return Setting("RoleSource")
        End Function

        Public Function GetServerName() As String Implements ISecurityService.GetServerName
            Return Environment.MachineName
        End Function

        Public Function ValidateOnePortfolioUser(ByVal U_ID As String, ByVal email As String, ByVal firstName As String, ByVal lastName As String) As Boolean Implements ISecurityService.ValidateOnePortfolioUser
            Return Table("_User").Rows.Cast(Of DataRow).Any(Function(r) Matches(r, {"U_ID", U_ID}))
        End Function

        Public Sub DelUserRoleByUserID(ByVal U_ID As String) Implements ISecurityService.DelUserRoleByUserID
            Delete("_User_UserRole", "U_ID", U_ID)
        End Sub

        Public Sub UpdateUserRole(ByVal U_ID As String, ByVal roleName As String) Implements ISecurityService.UpdateUserRole
            Insert("_User_UserRole", "U_ID", U_ID, "qRoleID", roleName)
        End Sub

        Public Function GetUserFormPermission(ByVal U_ID As String, ByVal qFormName As String) As dsClSecurity.v_UserRolePermissionDataTable Implements ISecurityService.GetUserFormPermission
            Return Permissions.FormItems(New dsClSecurity.v_UserRolePermissionDataTable, U_ID, qFormName)
        End Function

        Public Function GetDataByUserID_RoleID(ByVal U_ID As String, ByVal qRoleID As String) As Boolean Implements ISecurityService.GetDataByUserID_RoleID
            Return Permissions.HasRole(U_ID, qRoleID)
        End Function

        Public Sub ExecuteIntegrationFunction(ByVal functionName As String) Implements ISecurityService.ExecuteIntegrationFunction
        End Sub

        Public Function User_Role_ReportPermission_GetData(ByVal qRoleID As String) As dsClSecurity._User_Role_ReportPermission_GetDataDataTable Implements ISecurityService.User_Role_ReportPermission_GetData
            Return Rows(New dsClSecurity._User_Role_ReportPermission_GetDataDataTable, "qRoleID", qRoleID)
        End Function

        Public Sub User_Role_ReportPermission_RefreshData() Implements ISecurityService.User_Role_ReportPermission_RefreshData
        End Sub

        Public Sub User_Role_ReportPermission_Update(ByVal dt As dsClSecurity._User_Role_ReportPermission_GetDataDataTable) Implements ISecurityService.User_Role_ReportPermission_Update
            Save(dt)
        End Sub

    End Class

End Namespace
