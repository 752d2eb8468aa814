' Stand-in for the SecurityService client of the RS_Security service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_Security

    Partial Public Class SecurityServiceClient
        Inherits ClientBase(Of ISecurityService)
        Implements ISecurityService

        ''' <summary>
        ''' The caller supplies the binding and address, so no endpoint section is read from
        ''' configuration. The channel isn't opened here: ClientBase opens it on the first use of
        ''' Channel unless Open is called first.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function GetServerTime() As Date Implements ISecurityService.GetServerTime
            ' Each member of this class forwards straight to Channel. The call is synchronous and
            ' blocks until the reply arrives. Service errors surface as FaultException and
            ' transport problems as CommunicationException or TimeoutException. After such a
            ' failure the client can be left Faulted, and it must be aborted and recreated rather
            ' than reused.
            Return Channel.GetServerTime()
        End Function

        Public Function Authentication(ByVal authString As String, ByVal ipAddress As String, ByVal machineName As String, ByRef failMessage As String, ByVal clientAppVersion As String) As Integer Implements ISecurityService.Authentication
            ' failMessage is passed ByRef through the channel proxy, so the value in the reply is
            ' written back into the caller's variable once the call returns.
            Return Channel.Authentication(authString, ipAddress, machineName, failMessage, clientAppVersion)
        End Function

        Public Function GetClientAppVersion() As String Implements ISecurityService.GetClientAppVersion
            Return Channel.GetClientAppVersion()
        End Function

        Public Function GetDomain() As String Implements ISecurityService.GetDomain
            Return Channel.GetDomain()
        End Function

        Public Function GetRoleSource() As String Implements ISecurityService.GetRoleSource
            Return Channel.GetRoleSource()
        End Function

        Public Function GetServerName() As String Implements ISecurityService.GetServerName
            Return Channel.GetServerName()
        End Function

        Public Function ValidateOnePortfolioUser(ByVal U_ID As String, ByVal email As String, ByVal firstName As String, ByVal lastName As String) As Boolean Implements ISecurityService.ValidateOnePortfolioUser
            Return Channel.ValidateOnePortfolioUser(U_ID, email, firstName, lastName)
        End Function

        Public Sub DelUserRoleByUserID(ByVal U_ID As String) Implements ISecurityService.DelUserRoleByUserID
            Channel.DelUserRoleByUserID(U_ID)
        End Sub

        Public Sub UpdateUserRole(ByVal U_ID As String, ByVal roleName As String) Implements ISecurityService.UpdateUserRole
            Channel.UpdateUserRole(U_ID, roleName)
        End Sub

        Public Function GetUserFormPermission(ByVal U_ID As String, ByVal qFormName As String) As dsClSecurity.v_UserRolePermissionDataTable Implements ISecurityService.GetUserFormPermission
            ' The table is deserialized from the reply, so each call returns a new table object.
            ' Changes made to it are never sent back by this client.
            Return Channel.GetUserFormPermission(U_ID, qFormName)
        End Function

        Public Function GetDataByUserID_RoleID(ByVal U_ID As String, ByVal qRoleID As String) As Boolean Implements ISecurityService.GetDataByUserID_RoleID
            ' The Boolean comes straight from the service. Each check is a separate round trip, so
            ' checking many role IDs in a loop costs one call per ID.
            Return Channel.GetDataByUserID_RoleID(U_ID, qRoleID)
        End Function

        Public Sub ExecuteIntegrationFunction(ByVal functionName As String) Implements ISecurityService.ExecuteIntegrationFunction
            ' Returns nothing. A completed call without an exception is the only sign the service
            ' accepted functionName.
            Channel.ExecuteIntegrationFunction(functionName)
        End Sub

        Public Function User_Role_ReportPermission_GetData(ByVal qRoleID As String) As dsClSecurity._User_Role_ReportPermission_GetDataDataTable Implements ISecurityService.User_Role_ReportPermission_GetData
            Return Channel.User_Role_ReportPermission_GetData(qRoleID)
        End Function

        Public Sub User_Role_ReportPermission_RefreshData() Implements ISecurityService.User_Role_ReportPermission_RefreshData
            ' Takes no arguments and returns nothing, so any effect is visible only through later
            ' calls such as User_Role_ReportPermission_GetData.
            Channel.User_Role_ReportPermission_RefreshData()
        End Sub

        Public Sub User_Role_ReportPermission_Update(ByVal dt As DataTable) Implements ISecurityService.User_Role_ReportPermission_Update
            ' dt is serialized into the request. The client doesn't call AcceptChanges afterwards,
            ' so local rows keep whatever RowState they had before the call.
            Channel.User_Role_ReportPermission_Update(dt)
        End Sub

    End Class

End Namespace
