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
            ' Plain stand-in: the integration queue is sent to an outside system that is not here. Its audit
            ' log row says which function was asked and that nothing was sent.
            Insert("aaAAAAuditLog", "ActionType", "INTEGRATION", "Module", functionName, "TableName", "API", "StatementValues", functionName & ": no outside system, nothing sent", "U_ID", "", "ActionDate", Date.Now)
        End Sub

        Public Function User_Role_ReportPermission_GetData(ByVal qRoleID As String) As dsClSecurity._User_Role_ReportPermission_GetDataDataTable Implements ISecurityService.User_Role_ReportPermission_GetData
            ' Every report node of the permission tree (_RptPermissionNode), each allowed where the
            ' role's _User_Role_ReportPermission row for it says so.
            Dim result As New dsClSecurity._User_Role_ReportPermission_GetDataDataTable
            For Each node As dsClSecurity._User_Role_ReportPermission_GetDataRow In RowsWhere(New dsClSecurity._User_Role_ReportPermission_GetDataDataTable With {.TableName = "_RptPermissionNode"}, Function(r) True)
                Dim row As dsClSecurity._User_Role_ReportPermission_GetDataRow = result.New_User_Role_ReportPermission_GetDataRow()
                row.ItemArray = node.ItemArray
                row.qRoleID = qRoleID
                row.IsAllowed = Table("_User_Role_ReportPermission").Rows.Cast(Of DataRow).Any(Function(r) Matches(r, {"qRoleID", qRoleID, "qRepID", node.qRepID, "IsAllowed", True}))
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Sub User_Role_ReportPermission_RefreshData() Implements ISecurityService.User_Role_ReportPermission_RefreshData
            ' Plain stand-in: the real server rebuilds its report permission tree (_RptPermissionNode) from
            ' its own report tables; the stored tree stays as it is.
        End Sub

        Public Sub User_Role_ReportPermission_Update(ByVal dt As DataTable) Implements ISecurityService.User_Role_ReportPermission_Update
            ' Each row sent (role, report, allowed) replaces the role's row for that report.
            For Each row As DataRow In dt.Rows
                Delete("_User_Role_ReportPermission", "qRoleID", row("qRoleID"), "qRepID", row("qRepID"))
                Insert("_User_Role_ReportPermission", "qRoleID", row("qRoleID"), "ReportType", row("ReportType"), "qRepID", row("qRepID"), "IsAllowed", row("IsAllowed"))
            Next
        End Sub

    End Class

End Namespace
