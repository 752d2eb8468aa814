' Stand-in for the SettingService client of the RS_Setting service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_Setting

    Partial Public Class SettingServiceClient
        Inherits ClientBase(Of ISettingService)
        Implements ISettingService

        ''' <summary>
        ''' The binding and address come from the caller, so no client endpoint configuration is
        ''' looked up. ClientBase opens the channel on the first call unless Open is called first.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function Get_UserByUserID(ByVal U_ID As String) As dsClSecurity._UserDataTable Implements ISettingService.Get_UserByUserID
            ' Like every member here, this forwards to Channel and blocks until the reply arrives.
            ' A service fault arrives as FaultException and a transport failure as
            ' CommunicationException or TimeoutException. A client left Faulted must be aborted
            ' and replaced, not reused.
            Return Channel.Get_UserByUserID(U_ID)
        End Function

        Public Function Get_UserList() As dsClSecurity._UserDataTable Implements ISettingService.Get_UserList
            Return Channel.Get_UserList()
        End Function

        Public Sub Update_User(ByVal dt As dsClSecurity._UserDataTable) Implements ISettingService.Update_User
            ' dt is serialized into the request as it stands. AcceptChanges is never called here,
            ' so after a successful call local rows keep their Added or Modified state. Call it
            ' yourself before sending the same table again.
            Channel.Update_User(dt)
        End Sub

        Public Function EncryptString(ByVal text As String, ByVal key As String) As String Implements ISettingService.EncryptString
            ' Both arguments go into the request unchanged. There is no local fallback, so this
            ' fails if the service can't be reached.
            Return Channel.EncryptString(text, key)
        End Function

        Public Function DecryptString(ByVal cipherText As String, ByVal key As String) As String Implements ISettingService.DecryptString
            ' Errors raised by the service while handling cipherText or key reach the caller as
            ' exceptions from this call.
            Return Channel.DecryptString(cipherText, key)
        End Function

        Public Function GetRSTPasswordByName(ByVal qRestrictedPassword As String) As dsClSecurity._UserRestrictedPasswordDataTable Implements ISettingService.GetRSTPasswordByName
            ' qRestrictedPassword is passed through exactly as given. No trimming or case change
            ' happens on this side.
            Return Channel.GetRSTPasswordByName(qRestrictedPassword)
        End Function

        Public Function Get_UserRestrictedPassword() As dsClSecurity._UserRestrictedPasswordDataTable Implements ISettingService.Get_UserRestrictedPassword
            Return Channel.Get_UserRestrictedPassword()
        End Function

        Public Sub Update_UserRestrictedPassword(ByVal dt As dsClSecurity._UserRestrictedPasswordDataTable) Implements ISettingService.Update_UserRestrictedPassword
            Channel.Update_UserRestrictedPassword(dt)
        End Sub

        Public Function Get_UserPasswordHstByUserID(ByVal U_ID As String) As dsClSecurity._UserPasswordHstDataTable Implements ISettingService.Get_UserPasswordHstByUserID
            Return Channel.Get_UserPasswordHstByUserID(U_ID)
        End Function

        Public Function Get_UserPasswordHstByUserIDAll(ByVal U_ID As String) As dsClSecurity._UserPasswordHstDataTable Implements ISettingService.Get_UserPasswordHstByUserIDAll
            ' Identical signature and return type to Get_UserPasswordHstByUserID. Only the
            ' operation name sent to the service differs.
            Return Channel.Get_UserPasswordHstByUserIDAll(U_ID)
        End Function

        Public Sub Update_UserPasswordHst(ByVal dt As dsClSecurity._UserPasswordHstDataTable) Implements ISettingService.Update_UserPasswordHst
            Channel.Update_UserPasswordHst(dt)
        End Sub

        Public Sub Update_UserAuthenticationLog(ByVal dt As dsClSecurity._UserAuthenticationLogDataTable) Implements ISettingService.Update_UserAuthenticationLog
            ' Returns nothing, so the only sign of success is that no exception is thrown.
            Channel.Update_UserAuthenticationLog(dt)
        End Sub

        Public Function Get_User_AuthenticationLogByU_ID_Event_Type(ByVal U_ID As String, ByVal Event_Type As String) As dsClSecurity._UserAuthenticationLogDataTable Implements ISettingService.Get_User_AuthenticationLogByU_ID_Event_Type
            Return Channel.Get_User_AuthenticationLogByU_ID_Event_Type(U_ID, Event_Type)
        End Function

        Public Function Get_User_AUthenticationLogByU_ID_DateRange(ByVal U_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As dsClSecurity._UserAuthenticationLogDataTable Implements ISettingService.Get_User_AUthenticationLogByU_ID_DateRange
            ' Date values keep their time part and Kind when serialized. For example, passing
            ' Today as both bounds sends the same instant twice.
            Return Channel.Get_User_AUthenticationLogByU_ID_DateRange(U_ID, fromDate, toDate)
        End Function

        Public Function Get_User_AUthenticationLogByDateRange(ByVal fromDate As Date, ByVal toDate As Date) As dsClSecurity._UserAuthenticationLogDataTable Implements ISettingService.Get_User_AUthenticationLogByDateRange
            Return Channel.Get_User_AUthenticationLogByDateRange(fromDate, toDate)
        End Function

        Public Function Get_User_DashBoardByID_Item(ByVal U_ID As String, ByVal qItemID As String) As dsClSecurity._User_DashBoardDataTable Implements ISettingService.Get_User_DashBoardByID_Item
            Return Channel.Get_User_DashBoardByID_Item(U_ID, qItemID)
        End Function

        Public Function Get_User_DashBoardByID_Type(ByVal U_ID As String, ByVal DashBoard_Type As String) As dsClSecurity._User_DashBoardDataTable Implements ISettingService.Get_User_DashBoardByID_Type
            ' Same return type as Get_User_DashBoardByID_Item, but the second argument is a
            ' dashboard type rather than an item ID.
            Return Channel.Get_User_DashBoardByID_Type(U_ID, DashBoard_Type)
        End Function

        Public Sub Update_User_DashBoard(ByVal dt As dsClSecurity._User_DashBoardDataTable) Implements ISettingService.Update_User_DashBoard
            ' The table goes over as sent. Its RowState values aren't reset here once the call
            ' completes.
            Channel.Update_User_DashBoard(dt)
        End Sub

        Public Function Get_UserRoleList() As dsClSecurity._UserRoleDataTable Implements ISettingService.Get_UserRoleList
            Return Channel.Get_UserRoleList()
        End Function

        Public Function Get_UserRoleByRoleID(ByVal qRoleID As String) As dsClSecurity._UserRoleDataTable Implements ISettingService.Get_UserRoleByRoleID
            Return Channel.Get_UserRoleByRoleID(qRoleID)
        End Function

        Public Sub Update_UserRole(ByVal dt As dsClSecurity._UserRoleDataTable) Implements ISettingService.Update_UserRole
            Channel.Update_UserRole(dt)
        End Sub

        Public Function Get_UserPermission() As dsClSecurity._UserPermissionDataTable Implements ISettingService.Get_UserPermission
            Return Channel.Get_UserPermission()
        End Function

        Public Function Get_User_RolePermissionByRoleID(ByVal qRoleID As String) As dsClSecurity._User_RolePermissionDataTable Implements ISettingService.Get_User_RolePermissionByRoleID
            Return Channel.Get_User_RolePermissionByRoleID(qRoleID)
        End Function

        Public Sub Update_User_RolePermission(ByVal dt As dsClSecurity._User_RolePermissionDataTable) Implements ISettingService.Update_User_RolePermission
            Channel.Update_User_RolePermission(dt)
        End Sub

        Public Function Get_User_UserRoleByUserID(ByVal U_ID As String) As dsClSecurity._User_UserRoleDataTable Implements ISettingService.Get_User_UserRoleByUserID
            Return Channel.Get_User_UserRoleByUserID(U_ID)
        End Function

        Public Function Get_User_UserRoleByRoleID(ByVal qRoleID As String) As dsClSecurity._User_UserRoleDataTable Implements ISettingService.Get_User_UserRoleByRoleID
            Return Channel.Get_User_UserRoleByRoleID(qRoleID)
        End Function

        Public Sub Update_User_UserRole(ByVal dt As dsClSecurity._User_UserRoleDataTable) Implements ISettingService.Update_User_UserRole
            Channel.Update_User_UserRole(dt)
        End Sub

        Public Function GetUserItemPermission(ByVal U_ID As String, ByVal qItemID As String) As Boolean Implements ISettingService.GetUserItemPermission
            ' Each permission check is its own round trip. Checking ten items for one user means
            ' ten blocking calls.
            Return Channel.GetUserItemPermission(U_ID, qItemID)
        End Function

        Public Function Get_User_UserFundGrp() As dsClSecurity._User_UserFundGrpDataTable Implements ISettingService.Get_User_UserFundGrp
            Return Channel.Get_User_UserFundGrp()
        End Function

        Public Function Get_User_UserFundGrpByID(ByVal U_ID As String) As dsClSecurity._User_UserFundGrpDataTable Implements ISettingService.Get_User_UserFundGrpByID
            Return Channel.Get_User_UserFundGrpByID(U_ID)
        End Function

        Public Function Get_User_UserFundGrpByID_FundGrp(ByVal U_ID As String, ByVal qFundGrpCode As String) As dsClSecurity._User_UserFundGrpDataTable Implements ISettingService.Get_User_UserFundGrpByID_FundGrp
            Return Channel.Get_User_UserFundGrpByID_FundGrp(U_ID, qFundGrpCode)
        End Function

        Public Function Update_User_UserFundGrp(ByVal dt As dsClSecurity._User_UserFundGrpDataTable) As Integer Implements ISettingService.Update_User_UserFundGrp
            ' Passes on the service's Integer unchanged. This client attaches no meaning to it and
            ' checks no range.
            Return Channel.Update_User_UserFundGrp(dt)
        End Function

        Public Function GetSettingBySettingName(ByVal S_Name As String) As dsClSetting._SettingDataTable Implements ISettingService.GetSettingBySettingName
            Return Channel.GetSettingBySettingName(S_Name)
        End Function

        Public Function GetSettingByType(ByVal settingType As String) As dsClSetting._SettingDataTable Implements ISettingService.GetSettingByType
            Return Channel.GetSettingByType(settingType)
        End Function

        Public Sub UpdateSetting(ByVal dt As dsClSetting._SettingDataTable) Implements ISettingService.UpdateSetting
            Channel.UpdateSetting(dt)
        End Sub

        Public Sub UpdateSettingByType(ByVal settingType As String, ByVal dt As dsClSetting._SettingDataTable) Implements ISettingService.UpdateSettingByType
            ' settingType and the table are sent as separate arguments, so the table's contents
            ' aren't checked here against the type.
            Channel.UpdateSettingByType(settingType, dt)
        End Sub

        Public Function Get_SettingCategoryByType(ByVal settingType As String) As dsClSetting._SettingCategoryDataTable Implements ISettingService.Get_SettingCategoryByType
            Return Channel.Get_SettingCategoryByType(settingType)
        End Function

        Public Function GetSettingOption(ByVal S_Name As String) As dsClSetting._SettingOptionDataTable Implements ISettingService.GetSettingOption
            Return Channel.GetSettingOption(S_Name)
        End Function

        Public Function GetCycle() As dsClSetting._aaAAACycleSdfDataTable Implements ISettingService.GetCycle
            Return Channel.GetCycle()
        End Function

        Public Sub UpdateCycle(ByVal dt As dsClSetting._aaAAACycleSdfDataTable) Implements ISettingService.UpdateCycle
            Channel.UpdateCycle(dt)
        End Sub

        Public Function GetCycleDetails(ByVal qCycle As Integer) As dsClSetting._aaAAACycleSdfDataTable Implements ISettingService.GetCycleDetails
            ' qCycle is sent as an Integer. No check here ties it to a cycle returned by GetCycle.
            Return Channel.GetCycleDetails(qCycle)
        End Function

        Public Sub UpdateCycleSequence(ByVal qCycle As Integer, ByVal description As String, ByVal bizDate As Date, ByVal lstBizDate As Date, ByVal lstLstBizDate As Date, ByVal sequence As String, Optional ByVal curSequence As Integer = 0, Optional ByVal eodLock As Boolean = False) Implements ISettingService.UpdateCycleSequence
            ' All eight arguments are passed explicitly, so the Optional defaults are applied
            ' where this method is called. For example, a call that stops after sequence sends
            ' curSequence 0 and eodLock False.
            Channel.UpdateCycleSequence(qCycle, description, bizDate, lstBizDate, lstLstBizDate, sequence, curSequence, eodLock)
        End Sub

        Public Sub UpdateAgencyEOMGloablData(ByVal closeDate As Date, ByVal closeSequence As Integer, ByVal dataType As String, ByVal withholdingTaxRate As Decimal, ByVal salesChargeMethod As Integer) Implements ISettingService.UpdateAgencyEOMGloablData
            ' Each argument is forwarded in its declared order. Swapping closeSequence and
            ' salesChargeMethod, both Integer, would still compile.
            Channel.UpdateAgencyEOMGloablData(closeDate, closeSequence, dataType, withholdingTaxRate, salesChargeMethod)
        End Sub

        Public Sub AddSODEODExcp(ByVal qSODEODCode As String, ByVal excpType As String, ByVal excpMsg As String) Implements ISettingService.AddSODEODExcp
            ' Returns nothing. A completed call without an exception is the only confirmation.
            Channel.AddSODEODExcp(qSODEODCode, excpType, excpMsg)
        End Sub

        Public Function GetSODEODExcpByDateType(ByVal excpType As String, ByVal excpDate As Date) As dsClSecurity.BoAAASEODExcpLogDataTable Implements ISettingService.GetSODEODExcpByDateType
            ' Unlike the audit-log methods below, this returns a dsClSecurity table.
            Return Channel.GetSODEODExcpByDateType(excpType, excpDate)
        End Function

        Public Function GetaaAAAAuditLogByDateRange(ByVal fromDate As Date, ByVal toDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRange
            ' Date range only. The next three methods add a user filter, a table filter, or both,
            ' and all return the same table type.
            Return Channel.GetaaAAAAuditLogByDateRange(fromDate, toDate)
        End Function

        Public Function GetaaAAAAuditLogByDateRangeUser(ByVal fromDate As Date, ByVal toDate As Date, ByVal U_ID As String) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRangeUser
            Return Channel.GetaaAAAAuditLogByDateRangeUser(fromDate, toDate, U_ID)
        End Function

        Public Function GetaaAAAAuditLogByDateRangeTable(ByVal fromDate As Date, ByVal toDate As Date, ByVal tableName As String) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRangeTable
            Return Channel.GetaaAAAAuditLogByDateRangeTable(fromDate, toDate, tableName)
        End Function

        Public Function GetaaAAAAuditLogByDateRangeUserTable(ByVal fromDate As Date, ByVal toDate As Date, ByVal U_ID As String, ByVal tableName As String) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRangeUserTable
            ' Argument order is fromDate, toDate, U_ID, tableName. The two strings are
            ' interchangeable at compile time, so a swap only shows up in the results.
            Return Channel.GetaaAAAAuditLogByDateRangeUserTable(fromDate, toDate, U_ID, tableName)
        End Function

        ''' <summary>The editor kinds of a setting (S_ST_ID).</summary>
        Public Enum EnumSettingType
            ''' <summary>
            ''' Values are explicit and start at 1, so 0 isn't a member. CType(6, EnumSettingType)
            ''' gives LookUpEdit. CType(0, EnumSettingType) or a value above 9 converts without
            ''' error but matches no name.
            ''' </summary>
            TextEdit = 1
            NumericEdit = 2
            CheckerEdit = 3
            DateEdit = 4
            BrowseEdit = 5
            LookUpEdit = 6
            MultiLineTextEdit = 7
            FolderBrowserEdit = 8
            PasswordEdit = 9
        End Enum

    End Class

End Namespace
