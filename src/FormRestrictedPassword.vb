' Windows form for keeping a list of restricted passwords. On load it queries every row of the
' restricted-password table and fills the list box. Add sends one new row through the settings
' service, then shows it in the list. Remove looks up the row matching the selected item, deletes
' it and sends that change. Both handlers share one DataTable field, and every error goes through
' the presentation exception policy, which decides whether to rethrow.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports System.ServiceModel

Public Class FormRestrictedPassword
    ''' <summary>
    ''' Both add and remove reuse this table, so each handler empties or replaces it first. That way
    ''' the update call receives only the row being changed.
    ''' </summary>
    Dim DTRestPass As New RS_Setting.dsClSecurity._UserRestrictedPasswordDataTable
    Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because the labels and buttons must already exist.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Try
            LblPassword.Text = MYLanguage.Lbl_Password
            BtnAddPass.Text = MYLanguage.Btn_AddPassword
            BtnRemovePass.Text = MYLanguage.Btn_RemovePassword
            GrpPasswordHistory.Text = MYLanguage.Hdr_RestrictedPassword
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAddPass.Click
        Try
            ' Drops the row sent by an earlier add so it is not submitted again.
            DTRestPass.Rows.Clear()
            ' Whitespace-only input is ignored, but the untrimmed text is what gets stored and
            ' listed.
            If Trim(TxtPassword.Text) <> "" Then
                Dim RowPass As RS_Setting.dsClSecurity._UserRestrictedPasswordRow = DTRestPass.New_UserRestrictedPasswordRow
                RowPass.qRestrictedPassword = TxtPassword.Text
                RowPass.KeyInDate = UtilityService.g_dtSysNow()
                RowPass.KeyInBy = SecurityManager.CurrentUser.U_ID
                DTRestPass.Rows.Add(RowPass)
                SettingService.Update_UserRestrictedPassword(DTRestPass)
                ' The list and text box change only after the service call returns; a thrown error
                ' skips both.
                ListPassword.Items.Add(TxtPassword.Text)
                TxtPassword.Text = ""
            End If
        Catch exFault As FaultException
            ' A fault whose message contains "PRIMARY" is read as the password already being
            ' listed. Any other fault is reported and leaves the text box and the list unchanged.
            If exFault.Message.Contains("PRIMARY") = True Then
                MessageBox.Show(MYLanguage.Str_PasswordListed, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtPassword.Text = ""
            Else
                If ExceptionPolicy.HandleException(exFault, "PresentationPolicy") Then Throw
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormPasswordHistory_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ListPassword.Items.Clear()

            Dim Ds As New DataSet
            Dim strSql As String

            strSql = "Select * from [_UserRestrictedPassword]"

            Ds = FendarenServices.CommonService.RunQuery(strSql)

            If Ds.Tables(0).Rows.Count > 0 Then
                For Each Rw As DataRow In Ds.Tables(0).Rows
                    ListPassword.Items.Add(Rw("qRestrictedPassword"))
                Next Rw
            End If
            ' The list is still loaded, but the group is disabled when domain authentication is
            ' on.
            If My.Settings.DomainAuthentication = True Then GrpPasswordHistory.Enabled = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemovePass.Click
        Try
            If ListPassword.SelectedIndices.Count > 0 Then
                DTRestPass.Rows.Clear()

                ' Lookup uses the displayed text. The list item is removed only if a matching row
                ' comes back.
                DTRestPass = SettingService.GetRSTPasswordByName(ListPassword.SelectedItem.ToString)

                If DTRestPass.Rows.Count > 0 Then
                    ' Only the first returned row is deleted. Delete marks it so the following
                    ' update call applies a deletion.
                    DTRestPass(0).Delete()
                    SettingService.Update_UserRestrictedPassword(DTRestPass)

                    ListPassword.Items.Remove(ListPassword.SelectedItem)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
