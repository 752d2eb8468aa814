' Lists user accounts in a grid, opens the user information dialog for adding or editing, and
' deletes a user together with that user's rows held by other services. Load binds six columns and
' fills the grid. When the company's segregation setting is on, Load shows the delete toolbar item
' only to users holding the User-Deleter role. The delete path loads the user row, role
' assignments, favourite broker rows, report widget rows and password history, marks them all
' deleted and sends them back in one transaction scope, with the user row last. Closed dialogs and
' confirmed deletes are followed by FillGrid, which reloads the whole list.
Imports System.ServiceModel
Imports System.Transactions
Imports FendarenServiceRef
Public Class UCUserList
    
    ''' <summary>
    ''' Replaces the grid's data source with a freshly fetched user list; a FaultException goes to
    ''' the presentation policy, which decides whether it is rethrown.
    ''' </summary>
    Private Sub FillGrid()
        Try
            Dim dt As New FendarenServiceRef.RS_Setting.dsClSecurity._UserDataTable
            dt = FendarenServices.SettingService.Get_UserList
            GridUC1._Grid.DataSource = dt
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FormUserList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each field name binds a grid column to the same-named column of the fetched user
            ' table.
            GridUC1._AddColumn("ID", "U_ID", 100, True)
            GridUC1._AddColumn("First Name", "FirstName", 100, True)
            GridUC1._AddColumn("Last Name", "LastName", 100, True)
            GridUC1._AddColumn("Email", "Email", 100, True)
            GridUC1._AddColumn("Active", "Active", 100, True)
            GridUC1._AddColumn("Locked", "Locked", 100, True)
            FillGrid()
            GridUC1._ToolBar.Items(8).Visible = False

            ' The setting is converted to Boolean; when it is off, item 5 keeps whatever
            ' visibility the toolbar already gave it.
            Dim IsSegregation As Boolean = FendarenServices.UtilityService.GetCompanySetting("Security_UserCreationDeletionSegregation ")
            If IsSegregation Then
                ' With segregation on, the current user must hold the User-Deleter role for item 5
                ' to be shown.
                If FendarenServices.SecurityService.GetDataByUserID_RoleID(SecurityManager.CurrentUser.U_ID, "User-Deleter") Then
                    GridUC1._ToolBar.Items(5).Visible = True
                Else
                    GridUC1._ToolBar.Items(5).Visible = False
                End If
            End If

        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle > -1 Then
                ' The confirmation shows the focused row's U_ID, and the same value is read again
                ' below as the key for every fetch.
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("U_ID").ToString & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim UserID As String = GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("U_ID").ToString
                    Dim dt_User As FendarenServiceRef.RS_Setting.dsClSecurity._UserDataTable
                    Dim dt_User_UserRole As FendarenServiceRef.RS_Setting.dsClSecurity._User_UserRoleDataTable
                    Dim dtBrokerPdf As FendarenServiceRef.RS_SDFEquity.dsSDFEquity._FoEqtFavBrokerPdfDataTable
                    Dim dtRptWidgetUser As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral._RptWidgetUserDataTable
                    Dim dtRptWidget As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral._RptWidgetDataTable
                    Dim dtUserPasswordHst As FendarenServiceRef.RS_Setting.dsClSecurity._UserPasswordHstDataTable
                    'Delete User
                    dt_User = FendarenServices.SettingService.Get_UserByUserID(UserID)
                    For Each dt As FendarenServiceRef.RS_Setting.dsClSecurity._UserRow In dt_User
                        dt.Delete()
                    Next
                    'Delete User_UserRole
                    dt_User_UserRole = FendarenServices.SettingService.Get_User_UserRoleByUserID(UserID)
                    For Each dt As FendarenServiceRef.RS_Setting.dsClSecurity._User_UserRoleRow In dt_User_UserRole
                        dt.Delete()
                    Next
                    'Delete
                    dtBrokerPdf = FendarenServices.SDFEquityService.GetFavBrokerByUserID(UserID)
                    For Each dt As FendarenServiceRef.RS_SDFEquity.dsSDFEquity._FoEqtFavBrokerPdfRow In dtBrokerPdf
                        dt.Delete()
                    Next
                    'Delete
                    dtRptWidgetUser = FendarenServices.SDFGeneralService.Get_RptWidgetUserByUserID(UserID)
                    For Each dt As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral._RptWidgetUserRow In dtRptWidgetUser
                        dt.Delete()
                    Next
                    ' Widgets and their user links are fetched separately by user ID, and the
                    ' update order below sends the widgets before the links.
                    dtRptWidget = FendarenServices.SDFGeneralService.Get_RptWidgetByUserID(UserID)
                    For Each dt As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral._RptWidgetRow In dtRptWidget
                        dt.Delete()
                    Next
                    'Delete
                    dtUserPasswordHst = FendarenServices.SettingService.Get_UserPasswordHstByUserIDAll(UserID)
                    For Each dt As FendarenServiceRef.RS_Setting.dsClSecurity._UserPasswordHstRow In dtUserPasswordHst
                        dt.Delete()
                    Next
                    Dim txScope As New TransactionScope
                    Using txScope
                        Try
                            ' Equity, general and password history rows are sent first, then role
                            ' assignments, and the user row last, so nothing that refers to the
                            ' user remains when it is removed; Complete runs only if all six
                            ' updates return.
                            FendarenServices.SDFGeneralService.Update_RptWidget(dtRptWidget)
                            FendarenServices.SDFGeneralService.Update_RptWidgetUser(dtRptWidgetUser)
                            FendarenServices.SDFEquityService.UpdateFavBroker(dtBrokerPdf)
                            FendarenServices.SettingService.Update_UserPasswordHst(dtUserPasswordHst)
                            FendarenServices.SettingService.Update_User_UserRole(dt_User_UserRole)
                            FendarenServices.SettingService.Update_User(dt_User)
                            txScope.Complete()
                        Catch ex As Exception
                            ' A failing update is rethrown after the scope is disposed, so the grid
                            ' is not reloaded below.
                            txScope.Dispose()
                            Throw
                        End Try
                    End Using
                    ' Runs only after the scope ends without an exception, because a failing
                    ' update is rethrown before this line.
                    FillGrid()
                End If
            End If
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            If GridUC1._GridView.FocusedRowHandle > -1 Then
                ' The form is disposed explicitly once the modal dialog closes, and the grid is
                ' then reloaded whether or not anything was saved.
                Dim FormUserInfo As New FormUserInformation
                FormUserInfo.Set_UserID(GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("U_ID").ToString)
                FormUserInfo.ShowDialog()
                FormUserInfo.Dispose()
                FillGrid()
            End If
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list whenever the grid control raises its own fill event.
    ''' </summary>
    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        FillGrid()
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            ' Unlike the edit path, no user ID is set before the dialog opens.
            Dim FormUserInfo As New FormUserInformation
            FormUserInfo.ShowDialog()
            FormUserInfo.Dispose()
            FillGrid()
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
