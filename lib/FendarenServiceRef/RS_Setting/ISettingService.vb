' Stand-in for the SettingService service contract of the RS_Setting service reference.
Imports System.ServiceModel

Namespace RS_Setting

    <ServiceContract()>
    Partial Public Interface ISettingService
        ''' <summary>
        ''' Every member is a synchronous request/reply operation. Typed tables in parameters and
        ''' results travel serialized in the message, so the service and the caller each work on
        ''' their own copy.
        ''' </summary>
        <OperationContract()>
        Function Get_UserByUserID(ByVal U_ID As String) As dsClSecurity._UserDataTable
        <OperationContract()>
        Function Get_UserList() As dsClSecurity._UserDataTable
        ''' <summary>
        ''' Sends the whole table in one message. The contract doesn't say which rows the service
        ''' writes, and it returns nothing to the caller.
        ''' </summary>
        <OperationContract()>
        Sub Update_User(ByVal dt As dsClSecurity._UserDataTable)
        ''' <summary>
        ''' Both the text and the key are request parameters, so the work happens remotely and
        ''' depends on the service being reachable.
        ''' </summary>
        <OperationContract()>
        Function EncryptString(ByVal text As String, ByVal key As String) As String
        ''' <summary>
        ''' Same parameter shape as EncryptString, with cipherText in place of text. Any error
        ''' raised remotely reaches the caller as an exception from the call.
        ''' </summary>
        <OperationContract()>
        Function DecryptString(ByVal cipherText As String, ByVal key As String) As String
        <OperationContract()>
        Function GetRSTPasswordByName(ByVal qRestrictedPassword As String) As dsClSecurity._UserRestrictedPasswordDataTable
        <OperationContract()>
        Function Get_UserRestrictedPassword() As dsClSecurity._UserRestrictedPasswordDataTable
        <OperationContract()>
        Sub Update_UserRestrictedPassword(ByVal dt As dsClSecurity._UserRestrictedPasswordDataTable)
        <OperationContract()>
        Function Get_UserPasswordHstByUserID(ByVal U_ID As String) As dsClSecurity._UserPasswordHstDataTable
        ''' <summary>
        ''' Same parameter as Get_UserPasswordHstByUserID and the same return type. The difference
        ''' between the two exists only in the service's handling.
        ''' </summary>
        <OperationContract()>
        Function Get_UserPasswordHstByUserIDAll(ByVal U_ID As String) As dsClSecurity._UserPasswordHstDataTable
        <OperationContract()>
        Sub Update_UserPasswordHst(ByVal dt As dsClSecurity._UserPasswordHstDataTable)
        <OperationContract()>
        Sub Update_UserAuthenticationLog(ByVal dt As dsClSecurity._UserAuthenticationLogDataTable)
        ''' <summary>
        ''' One of three authentication-log queries, all returning the same table type. This one
        ''' filters by user and Event_Type. The next two filter by user plus a date range, and by a
        ''' date range alone.
        ''' </summary>
        <OperationContract()>
        Function Get_User_AuthenticationLogByU_ID_Event_Type(ByVal U_ID As String, ByVal Event_Type As String) As dsClSecurity._UserAuthenticationLogDataTable
        ''' <summary>
        ''' fromDate and toDate are full Date values, time of day included. Whether the bounds are
        ''' inclusive isn't fixed by this contract.
        ''' </summary>
        <OperationContract()>
        Function Get_User_AUthenticationLogByU_ID_DateRange(ByVal U_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As dsClSecurity._UserAuthenticationLogDataTable
        <OperationContract()>
        Function Get_User_AUthenticationLogByDateRange(ByVal fromDate As Date, ByVal toDate As Date) As dsClSecurity._UserAuthenticationLogDataTable
        <OperationContract()>
        Function Get_User_DashBoardByID_Item(ByVal U_ID As String, ByVal qItemID As String) As dsClSecurity._User_DashBoardDataTable
        <OperationContract()>
        Function Get_User_DashBoardByID_Type(ByVal U_ID As String, ByVal DashBoard_Type As String) As dsClSecurity._User_DashBoardDataTable
        <OperationContract()>
        Sub Update_User_DashBoard(ByVal dt As dsClSecurity._User_DashBoardDataTable)
        <OperationContract()>
        Function Get_UserRoleList() As dsClSecurity._UserRoleDataTable
        <OperationContract()>
        Function Get_UserRoleByRoleID(ByVal qRoleID As String) As dsClSecurity._UserRoleDataTable
        <OperationContract()>
        Sub Update_UserRole(ByVal dt As dsClSecurity._UserRoleDataTable)
        <OperationContract()>
        Function Get_UserPermission() As dsClSecurity._UserPermissionDataTable
        <OperationContract()>
        Function Get_User_RolePermissionByRoleID(ByVal qRoleID As String) As dsClSecurity._User_RolePermissionDataTable
        <OperationContract()>
        Sub Update_User_RolePermission(ByVal dt As dsClSecurity._User_RolePermissionDataTable)
        <OperationContract()>
        Function Get_User_UserRoleByUserID(ByVal U_ID As String) As dsClSecurity._User_UserRoleDataTable
        <OperationContract()>
        Function Get_User_UserRoleByRoleID(ByVal qRoleID As String) As dsClSecurity._User_UserRoleDataTable
        <OperationContract()>
        Sub Update_User_UserRole(ByVal dt As dsClSecurity._User_UserRoleDataTable)
        <OperationContract()>
        Function GetUserItemPermission(ByVal U_ID As String, ByVal qItemID As String) As Boolean
        <OperationContract()>
        Function Get_User_UserFundGrp() As dsClSecurity._User_UserFundGrpDataTable
        <OperationContract()>
        Function Get_User_UserFundGrpByID(ByVal U_ID As String) As dsClSecurity._User_UserFundGrpDataTable
        <OperationContract()>
        Function Get_User_UserFundGrpByID_FundGrp(ByVal U_ID As String, ByVal qFundGrpCode As String) As dsClSecurity._User_UserFundGrpDataTable
        ''' <summary>
        ''' The only Update_ operation here with a result. The Integer is whatever the service
        ''' returns.
        ''' </summary>
        <OperationContract()>
        Function Update_User_UserFundGrp(ByVal dt As dsClSecurity._User_UserFundGrpDataTable) As Integer
        <OperationContract()>
        Function GetSettingBySettingName(ByVal S_Name As String) As dsClSetting._SettingDataTable
        <OperationContract()>
        Function GetSettingByType(ByVal settingType As String) As dsClSetting._SettingDataTable
        <OperationContract()>
        Sub UpdateSetting(ByVal dt As dsClSetting._SettingDataTable)
        ''' <summary>
        ''' settingType goes alongside the table as a separate argument, unlike UpdateSetting, which
        ''' takes only the table.
        ''' </summary>
        <OperationContract()>
        Sub UpdateSettingByType(ByVal settingType As String, ByVal dt As dsClSetting._SettingDataTable)
        <OperationContract()>
        Function Get_SettingCategoryByType(ByVal settingType As String) As dsClSetting._SettingCategoryDataTable
        <OperationContract()>
        Function GetSettingOption(ByVal S_Name As String) As dsClSetting._SettingOptionDataTable
        <OperationContract()>
        Function GetCycle() As dsClSetting._aaAAACycleSdfDataTable
        <OperationContract()>
        Sub UpdateCycle(ByVal dt As dsClSetting._aaAAACycleSdfDataTable)
        ''' <summary>
        ''' Same return type as GetCycle, narrowed by the Integer qCycle.
        ''' </summary>
        <OperationContract()>
        Function GetCycleDetails(ByVal qCycle As Integer) As dsClSetting._aaAAACycleSdfDataTable
        ''' <summary>
        ''' WCF doesn't publish parameter defaults, so the Optional values only help VB callers
        ''' compiled against this interface. Omitting both sends curSequence 0 and eodLock False,
        ''' and the service always receives all eight values.
        ''' </summary>
        <OperationContract()>
        Sub UpdateCycleSequence(ByVal qCycle As Integer, ByVal description As String, ByVal bizDate As Date, ByVal lstBizDate As Date, ByVal lstLstBizDate As Date, ByVal sequence As String, Optional ByVal curSequence As Integer = 0, Optional ByVal eodLock As Boolean = False)
        ''' <summary>
        ''' withholdingTaxRate is Decimal, so it travels as an exact decimal, not a binary
        ''' floating-point value.
        ''' </summary>
        <OperationContract()>
        Sub UpdateAgencyEOMGloablData(ByVal closeDate As Date, ByVal closeSequence As Integer, ByVal dataType As String, ByVal withholdingTaxRate As Decimal, ByVal salesChargeMethod As Integer)
        <OperationContract()>
        Sub AddSODEODExcp(ByVal qSODEODCode As String, ByVal excpType As String, ByVal excpMsg As String)
        ''' <summary>
        ''' Returns a dsClSecurity table, while the audit-log queries below return dsSDFGeneral
        ''' tables. Callers need the matching dataset type for each.
        ''' </summary>
        <OperationContract()>
        Function GetSODEODExcpByDateType(ByVal excpType As String, ByVal excpDate As Date) As dsClSecurity.BoAAASEODExcpLogDataTable
        ''' <summary>
        ''' Four audit-log queries share one return type and one date range. They add a user filter,
        ''' a table filter, or both. For example, with both U_ID and tableName known, use
        ''' GetaaAAAAuditLogByDateRangeUserTable.
        ''' </summary>
        <OperationContract()>
        Function GetaaAAAAuditLogByDateRange(ByVal fromDate As Date, ByVal toDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable
        <OperationContract()>
        Function GetaaAAAAuditLogByDateRangeUser(ByVal fromDate As Date, ByVal toDate As Date, ByVal U_ID As String) As dsSDFGeneral.aaAAAAuditLogDataTable
        <OperationContract()>
        Function GetaaAAAAuditLogByDateRangeTable(ByVal fromDate As Date, ByVal toDate As Date, ByVal tableName As String) As dsSDFGeneral.aaAAAAuditLogDataTable
        <OperationContract()>
        Function GetaaAAAAuditLogByDateRangeUserTable(ByVal fromDate As Date, ByVal toDate As Date, ByVal U_ID As String, ByVal tableName As String) As dsSDFGeneral.aaAAAAuditLogDataTable
    End Interface

End Namespace
