' Stand-in for the application server's SettingService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Setting

Namespace Services

    Partial Public Class SettingService
        Implements ISettingService

        Public Function Get_UserByUserID(ByVal U_ID As String) As dsClSecurity._UserDataTable Implements ISettingService.Get_UserByUserID
            Return Rows(New dsClSecurity._UserDataTable, "U_ID", U_ID)
        End Function

        Public Function Get_UserList() As dsClSecurity._UserDataTable Implements ISettingService.Get_UserList
            Return Rows(New dsClSecurity._UserDataTable)
        End Function

        Public Sub Update_User(ByVal dt As dsClSecurity._UserDataTable) Implements ISettingService.Update_User
            Save(dt)
        End Sub

        Public Function EncryptString(ByVal text As String, ByVal key As String) As String Implements ISettingService.EncryptString
            Return Crypto.Encrypt(text, key)
        End Function

        Public Function DecryptString(ByVal cipherText As String, ByVal key As String) As String Implements ISettingService.DecryptString
            Return Crypto.Decrypt(cipherText, key)
        End Function

        Public Function GetRSTPasswordByName(ByVal qRestrictedPassword As String) As dsClSecurity._UserRestrictedPasswordDataTable Implements ISettingService.GetRSTPasswordByName
            Return Rows(New dsClSecurity._UserRestrictedPasswordDataTable, "qRestrictedPassword", qRestrictedPassword)
        End Function

        Public Function Get_UserRestrictedPassword() As dsClSecurity._UserRestrictedPasswordDataTable Implements ISettingService.Get_UserRestrictedPassword
            Return Rows(New dsClSecurity._UserRestrictedPasswordDataTable)
        End Function

        Public Sub Update_UserRestrictedPassword(ByVal dt As dsClSecurity._UserRestrictedPasswordDataTable) Implements ISettingService.Update_UserRestrictedPassword
            Save(dt)
        End Sub

        Public Function Get_UserPasswordHstByUserID(ByVal U_ID As String) As dsClSecurity._UserPasswordHstDataTable Implements ISettingService.Get_UserPasswordHstByUserID
            Return Rows(New dsClSecurity._UserPasswordHstDataTable, "U_ID", U_ID)
        End Function

        Public Function Get_UserPasswordHstByUserIDAll(ByVal U_ID As String) As dsClSecurity._UserPasswordHstDataTable Implements ISettingService.Get_UserPasswordHstByUserIDAll
            Return Rows(New dsClSecurity._UserPasswordHstDataTable, "U_ID", U_ID)
        End Function

        Public Sub Update_UserPasswordHst(ByVal dt As dsClSecurity._UserPasswordHstDataTable) Implements ISettingService.Update_UserPasswordHst
            Save(dt)
        End Sub

        Public Sub Update_UserAuthenticationLog(ByVal dt As dsClSecurity._UserAuthenticationLogDataTable) Implements ISettingService.Update_UserAuthenticationLog
            Save(dt)
        End Sub

        Public Function Get_User_AuthenticationLogByU_ID_Event_Type(ByVal U_ID As String, ByVal Event_Type As String) As dsClSecurity._UserAuthenticationLogDataTable Implements ISettingService.Get_User_AuthenticationLogByU_ID_Event_Type
            Return RowsSorted(New dsClSecurity._UserAuthenticationLogDataTable, "Event_Time DESC", "U_ID", U_ID, "Event_Type", Event_Type)
        End Function

        Public Function Get_User_AUthenticationLogByU_ID_DateRange(ByVal U_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As dsClSecurity._UserAuthenticationLogDataTable Implements ISettingService.Get_User_AUthenticationLogByU_ID_DateRange
            Return RowsWhere(New dsClSecurity._UserAuthenticationLogDataTable, Function(r) Matches(r, {"U_ID", U_ID}) AndAlso InRange(r, "Event_Time", fromDate, toDate))
        End Function

        Public Function Get_User_AUthenticationLogByDateRange(ByVal fromDate As Date, ByVal toDate As Date) As dsClSecurity._UserAuthenticationLogDataTable Implements ISettingService.Get_User_AUthenticationLogByDateRange
            Return RowsWhere(New dsClSecurity._UserAuthenticationLogDataTable, Function(r) InRange(r, "Event_Time", fromDate, toDate))
        End Function

        Public Function Get_User_DashBoardByID_Item(ByVal U_ID As String, ByVal qItemID As String) As dsClSecurity._User_DashBoardDataTable Implements ISettingService.Get_User_DashBoardByID_Item
            Return Rows(New dsClSecurity._User_DashBoardDataTable, "U_ID", U_ID, "qItemID", qItemID)
        End Function

        Public Function Get_User_DashBoardByID_Type(ByVal U_ID As String, ByVal DashBoard_Type As String) As dsClSecurity._User_DashBoardDataTable Implements ISettingService.Get_User_DashBoardByID_Type
            Return Rows(New dsClSecurity._User_DashBoardDataTable, "U_ID", U_ID, "DashBoard_Type", DashBoard_Type)
        End Function

        Public Sub Update_User_DashBoard(ByVal dt As dsClSecurity._User_DashBoardDataTable) Implements ISettingService.Update_User_DashBoard
            Save(dt)
        End Sub

        Public Function Get_UserRoleList() As dsClSecurity._UserRoleDataTable Implements ISettingService.Get_UserRoleList
            Return Rows(New dsClSecurity._UserRoleDataTable)
        End Function

        Public Function Get_UserRoleByRoleID(ByVal qRoleID As String) As dsClSecurity._UserRoleDataTable Implements ISettingService.Get_UserRoleByRoleID
            Return Rows(New dsClSecurity._UserRoleDataTable, "qRoleID", qRoleID)
        End Function

        Public Sub Update_UserRole(ByVal dt As dsClSecurity._UserRoleDataTable) Implements ISettingService.Update_UserRole
            Save(dt)
        End Sub

        Public Function Get_UserPermission() As dsClSecurity._UserPermissionDataTable Implements ISettingService.Get_UserPermission
            Return Rows(New dsClSecurity._UserPermissionDataTable)
        End Function

        Public Function Get_User_RolePermissionByRoleID(ByVal qRoleID As String) As dsClSecurity._User_RolePermissionDataTable Implements ISettingService.Get_User_RolePermissionByRoleID
            Return Rows(New dsClSecurity._User_RolePermissionDataTable, "qRoleID", qRoleID)
        End Function

        Public Sub Update_User_RolePermission(ByVal dt As dsClSecurity._User_RolePermissionDataTable) Implements ISettingService.Update_User_RolePermission
            Save(dt)
        End Sub

        Public Function Get_User_UserRoleByUserID(ByVal U_ID As String) As dsClSecurity._User_UserRoleDataTable Implements ISettingService.Get_User_UserRoleByUserID
            Return Rows(New dsClSecurity._User_UserRoleDataTable, "U_ID", U_ID)
        End Function

        Public Function Get_User_UserRoleByRoleID(ByVal qRoleID As String) As dsClSecurity._User_UserRoleDataTable Implements ISettingService.Get_User_UserRoleByRoleID
            Return Rows(New dsClSecurity._User_UserRoleDataTable, "qRoleID", qRoleID)
        End Function

        Public Sub Update_User_UserRole(ByVal dt As dsClSecurity._User_UserRoleDataTable) Implements ISettingService.Update_User_UserRole
            Save(dt)
        End Sub

        Public Function GetUserItemPermission(ByVal U_ID As String, ByVal qItemID As String) As Boolean Implements ISettingService.GetUserItemPermission
            Return Permissions.HasItem(U_ID, qItemID)
        End Function

        Public Function Get_User_UserFundGrp() As dsClSecurity._User_UserFundGrpDataTable Implements ISettingService.Get_User_UserFundGrp
            Return Rows(New dsClSecurity._User_UserFundGrpDataTable)
        End Function

        Public Function Get_User_UserFundGrpByID(ByVal U_ID As String) As dsClSecurity._User_UserFundGrpDataTable Implements ISettingService.Get_User_UserFundGrpByID
            Return Rows(New dsClSecurity._User_UserFundGrpDataTable, "U_ID", U_ID)
        End Function

        Public Function Get_User_UserFundGrpByID_FundGrp(ByVal U_ID As String, ByVal qFundGrpCode As String) As dsClSecurity._User_UserFundGrpDataTable Implements ISettingService.Get_User_UserFundGrpByID_FundGrp
            Return Rows(New dsClSecurity._User_UserFundGrpDataTable, "U_ID", U_ID, "qFundGrpCode", qFundGrpCode)
        End Function

        Public Function Update_User_UserFundGrp(ByVal dt As dsClSecurity._User_UserFundGrpDataTable) As Integer Implements ISettingService.Update_User_UserFundGrp
            Return Save(dt)
        End Function

        Public Function GetSettingBySettingName(ByVal S_Name As String) As dsClSetting._SettingDataTable Implements ISettingService.GetSettingBySettingName
            Return Rows(New dsClSetting._SettingDataTable, "S_Name", S_Name)
        End Function

        Public Function GetSettingByType(ByVal settingType As String) As dsClSetting._SettingDataTable Implements ISettingService.GetSettingByType
            Return Rows(New dsClSetting._SettingDataTable, "S_Type", settingType)
        End Function

        Public Sub UpdateSetting(ByVal dt As dsClSetting._SettingDataTable) Implements ISettingService.UpdateSetting
            Save(dt)
        End Sub

        Public Sub UpdateSettingByType(ByVal settingType As String, ByVal dt As dsClSetting._SettingDataTable) Implements ISettingService.UpdateSettingByType
            Save(dt)
        End Sub

        Public Function Get_SettingCategoryByType(ByVal settingType As String) As dsClSetting._SettingCategoryDataTable Implements ISettingService.Get_SettingCategoryByType
            Return Rows(New dsClSetting._SettingCategoryDataTable, "SC_Type", settingType)
        End Function

        Public Function GetSettingOption(ByVal S_Name As String) As dsClSetting._SettingOptionDataTable Implements ISettingService.GetSettingOption
            Return Rows(New dsClSetting._SettingOptionDataTable, "S_Name", S_Name)
        End Function

        Public Function GetCycle() As dsClSetting._aaAAACycleSdfDataTable Implements ISettingService.GetCycle
            Return Rows(New dsClSetting._aaAAACycleSdfDataTable)
        End Function

        Public Sub UpdateCycle(ByVal dt As dsClSetting._aaAAACycleSdfDataTable) Implements ISettingService.UpdateCycle
            Save(dt)
        End Sub

        Public Function GetCycleDetails(ByVal qCycle As Integer) As dsClSetting._aaAAACycleSdfDataTable Implements ISettingService.GetCycleDetails
            ' The cycle's row; business dates it does not store are those the cycle has (GetBoBizDate): its
            ' business date, and the working day before it and the one before that.
            Dim result = Rows(New dsClSetting._aaAAACycleSdfDataTable, "qCycle", qCycle)
            Dim dates As String() = {"BoBizDate", "BoLstBizDate", "BoLstLstBizDate"}
            For Each row As DataRow In result.Rows
                For i As Integer = 0 To dates.Length - 1
                    If IsDBNull(row(dates(i))) Then row(dates(i)) = Calendar.BizDate(qCycle, -i)
                Next
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Sub UpdateCycleSequence(ByVal qCycle As Integer, ByVal description As String, ByVal bizDate As Date, ByVal lstBizDate As Date, ByVal lstLstBizDate As Date, ByVal sequence As String, Optional ByVal curSequence As Integer = 0, Optional ByVal eodLock As Boolean = False) Implements ISettingService.UpdateCycleSequence
            Delete("_aaAAACycleSdf", "qCycle", qCycle)
            Insert("_aaAAACycleSdf", "qCycle", qCycle, "Description", description, "BoBizDate", bizDate, "BoLstBizDate", lstBizDate, "BoLstLstBizDate", lstLstBizDate, "OptSeq", sequence, "CurSeq", curSequence, "EODLock", eodLock)
        End Sub

        Public Sub UpdateAgencyEOMGloablData(ByVal closeDate As Date, ByVal closeSequence As Integer, ByVal dataType As String, ByVal withholdingTaxRate As Decimal, ByVal salesChargeMethod As Integer) Implements ISettingService.UpdateAgencyEOMGloablData
            Insert("_AgencyEOMGlobal", "CloseDate", closeDate, "CloseSequence", closeSequence, "DataType", dataType, "WTHTaxRate", withholdingTaxRate, "SalesChrgCalcMethod", salesChargeMethod)
            ' The agency settings the global setting screen reads back from _Setting.
            For Each pair As Object() In {New Object() {"AgencyCurrCloseSeq", closeSequence}, New Object() {"AgencyWithholdingTax", withholdingTaxRate}, New Object() {"AgencyCapTrnSalesChrgCalcMethod", salesChargeMethod}}
                Delete("_Setting", "S_Name", pair(0))
                Insert("_Setting", "S_Name", pair(0), "S_Value", Text(pair(1)), "S_Type", "AGENCY")
            Next
        End Sub

        Public Sub AddSODEODExcp(ByVal qSODEODCode As String, ByVal excpType As String, ByVal excpMsg As String) Implements ISettingService.AddSODEODExcp
            Insert("BoAAASEODExcpLog", "qSODEODCode", qSODEODCode, "ExcpType", excpType, "ExcpMsg", excpMsg, "KeyInDate", Date.Now)
        End Sub

        Public Function GetSODEODExcpByDateType(ByVal excpType As String, ByVal excpDate As Date) As dsClSecurity.BoAAASEODExcpLogDataTable Implements ISettingService.GetSODEODExcpByDateType
            Return RowsWhere(New dsClSecurity.BoAAASEODExcpLogDataTable, Function(r) Matches(r, {"ExcpType", excpType}) AndAlso InRange(r, "KeyInDate", excpDate.Date, excpDate.Date.AddDays(1)))
        End Function

        Public Function GetaaAAAAuditLogByDateRange(ByVal fromDate As Date, ByVal toDate As Date) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRange
            Return RowsWhere(New dsSDFGeneral.aaAAAAuditLogDataTable, Function(r) InRange(r, "KeyInDate", fromDate, toDate))
        End Function

        Public Function GetaaAAAAuditLogByDateRangeUser(ByVal fromDate As Date, ByVal toDate As Date, ByVal U_ID As String) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRangeUser
            Return RowsWhere(New dsSDFGeneral.aaAAAAuditLogDataTable, Function(r) Matches(r, {"U_ID", U_ID}) AndAlso InRange(r, "KeyInDate", fromDate, toDate))
        End Function

        Public Function GetaaAAAAuditLogByDateRangeTable(ByVal fromDate As Date, ByVal toDate As Date, ByVal tableName As String) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRangeTable
            Return RowsWhere(New dsSDFGeneral.aaAAAAuditLogDataTable, Function(r) Matches(r, {"TableName", tableName}) AndAlso InRange(r, "KeyInDate", fromDate, toDate))
        End Function

        Public Function GetaaAAAAuditLogByDateRangeUserTable(ByVal fromDate As Date, ByVal toDate As Date, ByVal U_ID As String, ByVal tableName As String) As dsSDFGeneral.aaAAAAuditLogDataTable Implements ISettingService.GetaaAAAAuditLogByDateRangeUserTable
            Return RowsWhere(New dsSDFGeneral.aaAAAAuditLogDataTable, Function(r) Matches(r, {"U_ID", U_ID, "TableName", tableName}) AndAlso InRange(r, "KeyInDate", fromDate, toDate))
        End Function

    End Class

End Namespace
