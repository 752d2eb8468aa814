' Lists security roles in a grid and opens a modal role dialog to add or edit one, reloading the
' grid through FillGrid after the dialog closes. Deleting a role fetches its role rows, its user
' assignments and its permissions from the setting service. It marks each fetched row deleted,
' then sends the three tables back inside one transaction scope. FaultExceptions from the service
' go to the presentation exception policy, whose result decides whether they are rethrown.
Imports System.ServiceModel
Imports System.Transactions
Imports FendarenServiceRef

Public Class UCRoleList

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            ' The dialog is modal, so FillGrid runs only after the user closes it, whether or not
            ' a role was saved.
            Using FrmRole As New FormRole
                FrmRole.ShowDialog()
            End Using
            FillGrid()
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A handle of -1 or below means no data row is focused, so the event does nothing.
            If GridUC1._GridView.FocusedRowHandle > -1 Then
                Using FrmRole As New FormRole
                    ' The role key comes from the focused row's qRoleID column, which the Load
                    ' handler binds as the Role ID column.
                    FrmRole.Set_RoleID(GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("qRoleID").ToString)
                    FrmRole.ShowDialog()
                End Using
                FillGrid()
            End If
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FormRoleList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Columns are added before the first FillGrid so that the fetched table's qRoleID and
        ' Description fields map onto them.
        GridUC1._AddColumn("Role ID", "qRoleID", 100, True)
        GridUC1._AddColumn("Description", "Description", 100, True)
        FillGrid()
        GridUC1._ToolBar.Items(8).Visible = False

    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle > -1 Then
                Dim roleId As String = GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle).Item("qRoleID").ToString
                ' Only a Yes answer deletes anything, but either answer still reloads the grid
                ' below.
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & roleId & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    'Delete User Role
                    Dim dt_UsetRole As New FendarenServiceRef.RS_Setting.dsClSecurity._UserRoleDataTable
                    ' Delete only marks each fetched row; no change reaches the service until the
                    ' Update calls inside the transaction scope.
                    dt_UsetRole = FendarenServices.SettingService.Get_UserRoleByRoleID(roleId)
                    For Each dt As FendarenServiceRef.RS_Setting.dsClSecurity._UserRoleRow In dt_UsetRole
                        dt.Delete()
                    Next
                    'Delete User_UserRole
                    Dim dt_User_UserRole As New FendarenServiceRef.RS_Setting.dsClSecurity._User_UserRoleDataTable
                    dt_User_UserRole = FendarenServices.SettingService.Get_User_UserRoleByRoleID(roleId)
                    For Each dt As FendarenServiceRef.RS_Setting.dsClSecurity._User_UserRoleRow In dt_User_UserRole
                        dt.Delete()
                    Next
                    'Delete User_RolePermission
                    Dim dt_User_RolePermission As New FendarenServiceRef.RS_Setting.dsClSecurity._User_RolePermissionDataTable
                    dt_User_RolePermission = FendarenServices.SettingService.Get_User_RolePermissionByRoleID(roleId)
                    For Each dt As FendarenServiceRef.RS_Setting.dsClSecurity._User_RolePermissionRow In dt_User_RolePermission
                        dt.Delete()
                    Next
                    Dim txScope As New TransactionScope
                    Using txScope
                        Try
                            ' Permissions and user assignments are sent before the role rows, so
                            ' rows referring to the role are removed ahead of it; Complete is
                            ' reached only if all three updates return.
                            FendarenServices.SettingService.Update_User_RolePermission(dt_User_RolePermission)
                            FendarenServices.SettingService.Update_User_UserRole(dt_User_UserRole)
                            FendarenServices.SettingService.Update_UserRole(dt_UsetRole)
                            txScope.Complete()
                        Catch ex As Exception
                            ' Leaving the scope without Complete rolls it back. The exception is
                            ' rethrown, so the grid reload below does not run.
                            txScope.Dispose()
                            Throw
                        End Try
                    End Using
                End If
                FillGrid()
            End If
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim dt As New FendarenServiceRef.RS_Setting.dsClSecurity._UserRoleDataTable
            ' The returned table replaces the empty one created on the line above and becomes the
            ' grid's data source.
            dt = FendarenServices.SettingService.Get_UserRoleList
            GridUC1._Grid.DataSource = dt
        Catch objFaultExp As FaultException
            If ExceptionPolicy.HandleException(objFaultExp, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
