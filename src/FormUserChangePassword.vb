' Implements a dialog that changes one user's password. The caller sets the user ID with
' Set_UserID before Save is used, and can read Get_Status after the form closes to learn whether a
' change was stored. Save runs both validators, rejects restricted passwords, and enforces a
' minimum number of days between changes unless the account is flagged Reset, then hands off to
' SaveChanges. SaveChanges checks the current password, validates the new one, and writes a
' history row and the updated user row in one transaction. Exceptions in either step go to the
' "PresentationPolicy" handler, which decides whether to rethrow.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Setting
Public Class FormUserChangePassword

    Private m_UserID As String
    ''' <summary>
    ''' Starts False and becomes True only after the transaction commits, so closing the form any
    ''' other way leaves Get_Status False.
    ''' </summary>
    Private m_bSuceess As Boolean

    ''' <summary>
    ''' m_UserID drives the user lookup and is also passed to EncryptString, so it must be set
    ''' before Save is clicked.
    ''' </summary>
    Public Sub Set_UserID(ByVal UserID As String)
        m_UserID = UserID
    End Sub

    Public Function Get_Status() As Boolean
        Return m_bSuceess
    End Function

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_ChangePassword

        LblTitle.Text = MYLanguage.Hdr_ChangePassword
        LblCurrentPw.Text = MYLanguage.Lbl_CurrentPassword
        LblNewPw.Text = MYLanguage.Lbl_NewPassword
        LblRetypePw.Text = MYLanguage.Lbl_RetypePassword
        BtnSave.Text = MYLanguage.Btn_Save

        TxtCurrentPw.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CurrentPassword, MYLanguage.Stc_CurrentPassword)
        TxtNewPass.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_NewPassword, MYLanguage.Stc_NewPassword)
        TxtNewPass2.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RetypePassword, MYLanguage.Stc_RetypePassword)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub

    Public Sub New()
        InitializeComponent()

        'Apply UI text base on Language
        ApplyUIText()

        m_bSuceess = False

    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        Try
            ' And, unlike AndAlso, evaluates both validators, so both can report their errors in
            ' the same click.
            If DvpPassword.Validate And DvpMatch.Validate Then
                Dim _dtRestrictedPwd As New dsClSecurity._UserRestrictedPasswordDataTable
                _dtRestrictedPwd = FendarenServices.SettingService.GetRSTPasswordByName(TxtNewPass.Text)

                ' Any returned row means the new password is on the restricted list, and the save
                ' stops here.
                If _dtRestrictedPwd.Rows.Count > 0 Then
                    MessageBox.Show(MYLanguage.Str_PasswordRestricted, MYLanguage.Hdr_RestrictedPassword, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                Dim dtUser As dsClSecurity._UserDataTable

                dtUser = FendarenServices.SettingService.Get_UserByUserID(m_UserID)
                ' If no user row comes back, the click ends silently with no message.
                If dtUser.Rows.Count > 0 Then
                    ' A user flagged Reset may change the password at once, skipping the
                    ' minimum-age rule.
                    If dtUser(0).Reset = True Then
                        SaveChanges()
                    Else
                        Dim intPasswordMinDay As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("PasswordMinDay"))
                        ' Example: with PasswordMinDay 3 and a last change 2 days ago, the
                        ' difference 2 is below 3, so the change is blocked. A last-change date in
                        ' the future gives a negative difference and is allowed.
                        If CInt(DateDiff(DateInterval.Day, dtUser(0).LastPasswordChange, Date.Now.Date)) >= intPasswordMinDay Or
                            CInt(DateDiff(DateInterval.Day, dtUser(0).LastPasswordChange, Date.Now.Date)) < 0 Then
                            SaveChanges()
                        Else
                            MessageBox.Show("You're only allowed to change the password every " & intPasswordMinDay & " day(s)." & vbCrLf & MYLanguage.Str_ContactAdmin, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SaveChanges()
        Try
            Dim dtUser As dsClSecurity._UserDataTable

            ' The user is fetched again because this table is the one edited and sent back to
            ' Update_User.
            dtUser = FendarenServices.SettingService.Get_UserByUserID(m_UserID)

            'check oldkey
            If FendarenServices.SettingService.EncryptString(TxtCurrentPw.Text, m_UserID) = dtUser(0).Password Then
                Dim _strStatus As String

                _strStatus = ModClientUtility.ValidatePassword(m_UserID, TxtNewPass.Text)

                ' ValidatePassword returns the literal "Success" or a message, which is shown as
                ' the error.
                If _strStatus = "Success" Then
                    dtUser(0).Password = FendarenServices.SettingService.EncryptString(TxtNewPass.Text, m_UserID)
                    ' Clearing Reset means the next change falls under the minimum-days rule.
                    dtUser(0).Reset = False
                    dtUser(0).LastPasswordChange = FendarenServices.UtilityService.g_dtSysNow()

                    Dim dtUserPasswordHst As New dsClSecurity._UserPasswordHstDataTable
                    Dim drUserPasswordHst As dsClSecurity._UserPasswordHstRow = dtUserPasswordHst.New_UserPasswordHstRow
                    drUserPasswordHst.U_ID = m_UserID
                    drUserPasswordHst.Password = FendarenServices.SettingService.EncryptString(TxtNewPass.Text, m_UserID)
                    drUserPasswordHst.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    dtUserPasswordHst.Rows.Add(drUserPasswordHst)

                    '10-10-2007 - use transaction scope
                    Using scope As New System.Transactions.TransactionScope
                        Try
                            FendarenServices.SettingService.Update_UserPasswordHst(dtUserPasswordHst)
                            FendarenServices.SettingService.Update_User(dtUser)
                            scope.Complete()
                        Catch ex As Exception
                            scope.Dispose()
                            Throw ex
                        End Try
                    End Using

                    MessageBox.Show(MYLanguage.Str_PasswordSuccessfullyChanged, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The flag is set before Close so the caller sees True once the dialog
                    ' returns.
                    m_bSuceess = True
                    Me.Close()
                Else
                    MessageBox.Show(_strStatus, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show(MYLanguage.Str_InvalidCurrentPassword, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
