' Edits or creates a single user account. The user ID passed to Set_UserID picks edit mode when it
' is non-empty and create mode when it is empty. Load runs Init, then DomainMode, then the
' role-source check. Init fills the fields from SettingService and calls FillRole to build the
' checked role list, which the save handler later reads back to rewrite the user's role links.
' Saving writes the user table and the user-role table inside one TransactionScope and, for a new
' user, mails the ID and password. Separate buttons reset the password by mail and delete the
' stored password history.
Imports FendarenServiceRef

Public Class FormUserInformation
    ''' <summary>
    ''' Empty means create mode; any other value is the ID of the user being edited, and Init,
    ''' FillRole and most handlers read it to choose their branch.
    ''' </summary>
    Private m_UserID As String = ""

    ''' <summary>
    ''' Copies localized captions from MYLanguage onto the labels, group box and buttons, and builds
    ''' each editor's tooltip from a pair of MYLanguage strings through GetSuperTips. It touches
    ''' designer-created controls, so it can only run after InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        Try
            Text = MYLanguage.Str_UserInformation
            LblTitle.Text = MYLanguage.Str_UserInformation

            LblUserID.Text = MYLanguage.Lbl_UserID
            LblFirstName.Text = MYLanguage.Lbl_FirstName
            LblLastName.Text = MYLanguage.Lbl_LastName
            LblEmail.Text = MYLanguage.Lbl_Email
            LblMobile.Text = MYLanguage.Lbl_Mobile
            LblStartDate.Text = MYLanguage.Lbl_StartDate
            LblEndDate.Text = MYLanguage.Lbl_EndDate
            LblActive.Text = MYLanguage.Lbl_Active
            LblLocked.Text = MYLanguage.Lbl_Locked
            LblLoggedOn.Text = MYLanguage.Lbl_LoggedOn

            GrpRole.Text = MYLanguage.Hdr_Role

            LblLastLogin.Text = MYLanguage.Lbl_LastLogin
            LblLpc.Text = MYLanguage.Lbl_LastPwc
            LblWpc.Text = MYLanguage.Lbl_Pwc

            LblPasswordExpiry.Text = MYLanguage.Lbl_PasswordExpiry
            LblSuspend.Text = MYLanguage.Lbl_Suspended
            LblDormant.Text = MYLanguage.Lbl_Dormant

            LblResetPassOnNextLogin.Text = MYLanguage.Lbl_ResetPassNextLogin
            LblCustomPass.Text = MYLanguage.Lbl_CustomPassword
            LblPass1.Text = MYLanguage.Lbl_Password1
            LblPass2.Text = MYLanguage.Lbl_Password2

            BtnResetPassword.Text = MYLanguage.Btn_ResetPassword
            BtnSave.Text = MYLanguage.Btn_Save
            BtnClearPassHst.Text = MYLanguage.Btn_ClearPasswordHistory

            TxtUserID.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_UserID, MYLanguage.Stc_UserID)
            TxtFirstName.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FirstName, MYLanguage.Stc_FirstName)
            TxtLastName.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_LastName, MYLanguage.Stc_LastName)
            TxtEmail.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Email, MYLanguage.Stc_Email)
            TxtMobile.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Mobile, MYLanguage.Stc_Mobile)
            DtStartDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
            DtEndDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
            ChkActive.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Active, MYLanguage.Stc_Active)
            ChkLocked.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Locked, MYLanguage.Stc_Locked)
            ChkLoggedOn.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_LoggedOn, MYLanguage.Stc_LoggedOn)
            ChkRole.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Role, MYLanguage.Stc_Role)
            BtnResetPassword.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Reset, MYLanguage.Stc_ResetPassword)
            BtnClearPassHst.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Password, MYLanguage.Stc_ClearPasswordHistory)
            BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        Catch ex As Exception
            ' HandleException decides from the named policy whether the exception is rethrown.
            ' When it returns False the error is swallowed and the form keeps whatever captions
            ' were already set; the same pattern ends every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub New()

        InitializeComponent()
        ApplyUIText()

    End Sub
    ''' <summary>
    ''' Must be called before the form is shown, because the Load handler runs Init, which reads
    ''' m_UserID once to pick edit or create mode. Changing it later does not refresh the fields.
    ''' </summary>
    Public Sub Set_UserID(ByVal v_sUserID As String)
        m_UserID = v_sUserID
    End Sub
    Public Sub Init()
        Try
            ' Edit mode locks the ID and hides the custom-password and reset-on-next-login
            ' options, so a password can only be chosen when creating a user.
            If m_UserID <> "" Then
                Dim dtUser As New RS_Setting.dsClSecurity._UserDataTable
                dtUser = FendarenServices.SettingService.Get_UserByUserID(m_UserID)

                TxtUserID.Enabled = False
                LblCustomPass.Visible = False
                ChkCustomPass.Visible = False
                ' The password boxes get a one-character filler; the edit branch of the save
                ' handler never reads them.
                TxtPass1.Text = "*"
                TxtPass2.Text = "*"

                LblResetPassOnNextLogin.Visible = False
                ChkResetPass.Visible = False

                ' If the ID is not found, the fields keep their designer defaults and no message
                ' is shown, though the ID box is still locked.
                If dtUser.Rows.Count > 0 Then
                    TxtUserID.Text = dtUser.Item(0).U_ID
                    TxtUserID.Enabled = False
                    TxtFirstName.Text = dtUser.Item(0).FirstName
                    TxtLastName.Text = dtUser.Item(0).LastName
                    TxtEmail.Text = dtUser.Item(0).Email
                    TxtMobile.Text = dtUser.Item(0).MobilePhone
                    DtStartDate.DateTime = dtUser.Item(0).StartDate
                    DtStartDate.Enabled = False
                    DtEndDate.DateTime = dtUser.Item(0).EndDate
                    ' Each stored flag is mapped to Checked or Unchecked one at a time. The save
                    ' handler maps them back the same way, so a flag added here needs a matching
                    ' branch there.
                    If dtUser.Item(0).Active = True Then
                        ChkActive.CheckState = CheckState.Checked
                    Else
                        ChkActive.CheckState = CheckState.Unchecked
                    End If
                    If dtUser.Item(0).Locked = True Then
                        ChkLocked.CheckState = CheckState.Checked
                    Else
                        ChkLocked.CheckState = CheckState.Unchecked
                    End If
                    If dtUser.Item(0).LoggedOn = True Then
                        ChkLoggedOn.CheckState = CheckState.Checked
                    Else
                        ChkLoggedOn.CheckState = CheckState.Unchecked
                    End If
                    If dtUser.Item(0).PasswordExpiry = True Then
                        ChkPasswordExpiry.CheckState = CheckState.Checked
                    Else
                        ChkPasswordExpiry.CheckState = CheckState.Unchecked
                    End If
                    If dtUser.Item(0).Suspend = True Then
                        ChkSuspend.CheckState = CheckState.Checked
                    Else
                        ChkSuspend.CheckState = CheckState.Unchecked
                    End If
                    If dtUser.Item(0).Dormant = True Then
                        ChkDormant.CheckState = CheckState.Checked
                    Else
                        ChkDormant.CheckState = CheckState.Unchecked
                    End If

                    ' These three values are display only; the save handler never reads these
                    ' boxes back.
                    TxtLastLogin.Text = dtUser.Item(0).LastLogin.ToString
                    TxtLpc.Text = dtUser.Item(0).LastPasswordChange.ToString
                    TxtWpc.Text = dtUser.Item(0).WrongPasswordCount.ToString

                End If

            Else
                ' In create mode the ID box is enabled and pre-filled with the company setting
                ' Security_IDStartChar. The reset and clear-history buttons are hidden because no
                ' stored user exists yet.
                TxtUserID.Enabled = True
                TxtUserID.Text = FendarenServices.UtilityService.GetCompanySetting("Security_IDStartChar")
                BtnResetPassword.Visible = False
                BtnClearPassHst.Visible = False

                TxtLastLogin.Text = ""
                TxtLpc.Text = ""
                TxtWpc.Text = ""
                ' New users default to starting today and ending on 1 January 3000.
                DtEndDate.DateTime = New Date(3000, 1, 1)
                DtStartDate.DateTime = Date.Today
                DtStartDate.Enabled = True
            End If
            ' Runs in both modes; FillRole itself checks m_UserID to decide whether any roles
            ' start checked. Because it appends to ChkRole.Items without clearing them, calling
            ' Init twice would list every role twice.
            FillRole()
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Lists every role in ChkRole and checks those the user already holds. For each role it scans
    ''' the user's role links for a matching qRoleID and stops at the first hit. For example, roles
    ''' 1, 2 and 3 with links to 2 and 3 give Unchecked, Checked, Checked. In create mode the link
    ''' table stays empty, so the inner loop never runs and every role starts unchecked.
    ''' </summary>
    Private Sub FillRole()
        Try
            Dim dtRole As New RS_Setting.dsClSecurity._UserRoleDataTable
            dtRole = FendarenServices.SettingService.Get_UserRoleList
            Dim dtUserRole As New RS_Setting.dsClSecurity._User_UserRoleDataTable
            If m_UserID <> "" Then
                dtUserRole = FendarenServices.SettingService.Get_User_UserRoleByUserID(m_UserID)
            End If

            Dim i, j As Integer
            For i = 0 To dtRole.Rows.Count - 1
                Dim CheckRole As CheckState = CheckState.Unchecked
                For j = 0 To dtUserRole.Rows.Count - 1
                    If dtRole.Item(i).qRoleID = dtUserRole.Item(j).qRoleID Then
                        CheckRole = CheckState.Checked
                        Exit For
                    End If
                Next
                ' The item value is the role Description, not its ID. The save handler relies on
                ' this for its conflict check by name and for looking the ID back up by
                ' description.
                ChkRole.Items.Add(dtRole.Item(i).Description, CheckRole)
            Next
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Receives whether domain authentication is on and inverts it, so True disables the end date,
    ''' the status check boxes and the reset and clear-history buttons, while False enables them.
    ''' For example, DomainAuthentication = True flips to False and every listed control is
    ''' disabled.
    ''' </summary>
    Private Sub DomainMode(ByVal v_bBoolean As Boolean)
        Try
            If v_bBoolean = True Then
                v_bBoolean = False
            Else
                v_bBoolean = True
            End If
            DtEndDate.Enabled = v_bBoolean
            ChkActive.Enabled = v_bBoolean
            ChkLocked.Enabled = v_bBoolean
            ChkLoggedOn.Enabled = v_bBoolean
            ChkPasswordExpiry.Enabled = v_bBoolean
            ChkSuspend.Enabled = v_bBoolean
            ChkDormant.Enabled = v_bBoolean
            BtnResetPassword.Enabled = v_bBoolean
            BtnClearPassHst.Enabled = v_bBoolean
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Runs its steps in this order: role conflict check, field validation, optional
    ''' custom-password checks, a Yes/No prompt, building the user row, rebuilding the role links,
    ''' the transactional update, and finally mail and close. Any early Return leaves the form open
    ''' with nothing written.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' --- Role Conflict Check ---
            Dim hasCreator As Boolean = False
            Dim hasDeleter As Boolean = False
            For i = 0 To ChkRole.Items.Count - 1
                If ChkRole.Items(i).CheckState = CheckState.Checked Then
                    ' Compares the item's Value, which FillRole set to the role Description. Only
                    ' roles described exactly (case-sensitive) as User-Creator and User-Deleter
                    ' trigger the conflict.
                    If ChkRole.Items(i).Value.ToString() = "User-Creator" Then
                        hasCreator = True
                    End If
                    If ChkRole.Items(i).Value.ToString() = "User-Deleter" Then
                        hasDeleter = True
                    End If
                End If
            Next

            If hasCreator AndAlso hasDeleter Then
                MessageBox.Show("A user cannot have both 'User-Creator' and 'User-Deleter' roles.", "Role Conflict", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If ChkCustomPass.CheckState = CheckState.Checked Then
                ' A validator is created on each click only to require both password boxes to be
                ' non-blank; it is not kept on the form.
                Dim dvpPassword As New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me)

                Dim ConditionValidationRule1 As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule With {
                    .ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
                }
                dvpPassword.SetValidationRule(TxtPass1, ConditionValidationRule1)
                dvpPassword.SetValidationRule(TxtPass2, ConditionValidationRule1)

                ' Or, unlike OrElse, evaluates all three operands, so every validator runs and
                ' marks its errors even when an earlier one has already failed.
                If Not DvpPasswordCheck.Validate Or Not dvpPassword.Validate Or Not DvpUserInfo.Validate Then
                    Return
                Else
                    Dim dtRestrictedPassword As New RS_Setting.dsClSecurity._UserRestrictedPasswordDataTable
                    ' Any row returned by the restricted-password lookup for this text counts as a
                    ' match and stops the save.
                    dtRestrictedPassword = FendarenServices.SettingService.GetRSTPasswordByName(TxtPass1.Text)
                    If dtRestrictedPassword.Rows.Count > 0 Then
                        MessageBox.Show(MYLanguage.Str_PasswordRestricted, MYLanguage.Hdr_RestrictedPassword, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    ' ValidatePassword returns the literal Success when the password passes; any
                    ' other string is treated as the error text and shown to the user.
                    Dim sResult As String = ModClientUtility.ValidatePassword(TxtUserID.Text, TxtPass1.Text)
                    If sResult <> "Success" Then
                        MessageBox.Show(sResult, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                End If
            Else
                If Not DvpUserInfo.Validate Then Return
            End If

            If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim dtUser As New RS_Setting.dsClSecurity._UserDataTable
                ' Generated on every save but used only in create mode. There the custom password
                ' replaces it when ChkCustomPass is checked, and whichever value remains is the
                ' one mailed, or shown if the mail fails.
                Dim Password As String = ModClientUtility.GeneratePassword()

                If m_UserID <> "" Then
                    ' Edit mode reloads the stored row and overwrites only the editable fields, so
                    ' the password, reset flag and login history keep their stored values.
                    dtUser = FendarenServices.SettingService.Get_UserByUserID(m_UserID)

                    If dtUser.Rows.Count > 0 Then
                        dtUser.Item(0).FirstName = TxtFirstName.Text
                        dtUser.Item(0).LastName = TxtLastName.Text
                        dtUser.Item(0).Email = TxtEmail.Text
                        dtUser.Item(0).MobilePhone = TxtMobile.Text
                        dtUser.Item(0).StartDate = DtStartDate.DateTime
                        dtUser.Item(0).EndDate = DtEndDate.DateTime
                        If ChkActive.CheckState = CheckState.Checked Then
                            dtUser.Item(0).Active = True
                        Else
                            dtUser.Item(0).Active = False
                        End If
                        If ChkLocked.CheckState = CheckState.Checked Then
                            dtUser.Item(0).Locked = True
                        Else
                            dtUser.Item(0).Locked = False
                            ' Clearing the lock also sets the wrong-password count to zero;
                            ' leaving Locked checked keeps the count unchanged.
                            dtUser.Item(0).WrongPasswordCount = 0
                        End If
                        If ChkLoggedOn.CheckState = CheckState.Checked Then
                            dtUser.Item(0).LoggedOn = True
                        Else
                            dtUser.Item(0).LoggedOn = False
                        End If
                        If ChkPasswordExpiry.CheckState = CheckState.Checked Then
                            dtUser.Item(0).PasswordExpiry = True
                        Else
                            dtUser.Item(0).PasswordExpiry = False
                        End If
                        If ChkDormant.CheckState = CheckState.Checked Then
                            dtUser.Item(0).Dormant = True
                        Else
                            dtUser.Item(0).Dormant = False
                        End If
                        If ChkSuspend.CheckState = CheckState.Checked Then
                            dtUser.Item(0).Suspend = True
                        Else
                            dtUser.Item(0).Suspend = False
                        End If

                    End If
                Else
                    ' Create mode builds a fresh row in the empty table. The ID comes from the
                    ' text box because m_UserID is empty here.
                    Dim row As RS_Setting.dsClSecurity._UserRow = dtUser.New_UserRow
                    row.U_ID = TxtUserID.Text
                    row.FirstName = TxtFirstName.Text
                    row.LastName = TxtLastName.Text
                    row.Email = TxtEmail.Text
                    row.StartDate = DtStartDate.DateTime
                    row.EndDate = DtEndDate.DateTime
                    If ChkActive.CheckState = CheckState.Checked Then
                        row.Active = True
                    Else
                        row.Active = False
                    End If
                    If ChkLocked.CheckState = CheckState.Checked Then
                        row.Locked = True
                    Else
                        row.Locked = False
                    End If
                    If ChkLoggedOn.CheckState = CheckState.Checked Then
                        row.LoggedOn = True
                    Else
                        row.LoggedOn = False
                    End If
                    If ChkPasswordExpiry.CheckState = CheckState.Checked Then
                        row.PasswordExpiry = True
                    Else
                        row.PasswordExpiry = False
                    End If
                    If ChkDormant.CheckState = CheckState.Checked Then
                        row.Dormant = True
                    Else
                        row.Dormant = False
                    End If
                    If ChkSuspend.CheckState = CheckState.Checked Then
                        row.Suspend = True
                    Else
                        row.Suspend = False
                    End If


                    row.MobilePhone = TxtMobile.Text
                    ' A new user starts with the same far-future date string in last login and
                    ' last password change, and with no wrong-password attempts.
                    row.LastLogin = "01-01-3000"
                    row.LastPasswordChange = "01-01-3000"
                    row.WrongPasswordCount = 0

                    If ChkResetPass.CheckState = CheckState.Checked Then
                        row.Reset = True
                    Else
                        row.Reset = False
                    End If
                    ' EncryptString is given the user ID as its second argument, so the stored
                    ' value depends on both the password and the ID. Both branches encrypt the
                    ' same way and differ only in where Password came from.
                    If ChkCustomPass.CheckState = CheckState.Checked Then
                        Password = TxtPass1.Text
                        row.Password = FendarenServices.SettingService.EncryptString(Password, row.U_ID)
                    Else
                        row.Password = FendarenServices.SettingService.EncryptString(Password, row.U_ID)
                    End If

                    dtUser.Rows.Add(row)
                End If

                Dim dtUserRole As New RS_Setting.dsClSecurity._User_UserRoleDataTable
                ' Loads the current role links for m_UserID (none in create mode), marks each one
                ' Deleted, then adds a row for every checked role. The single update call
                ' therefore both removes the old links and inserts the new set.
                dtUserRole = FendarenServices.SettingService.Get_User_UserRoleByUserID(m_UserID)

                For Each Data As DataRow In dtUserRole
                    Data.Delete()
                Next
                Dim i As Integer
                For i = 0 To ChkRole.Items.Count - 1
                    If ChkRole.Items(i).CheckState = CheckState.Checked Then
                        Dim row As RS_Setting.dsClSecurity._User_UserRoleRow = dtUserRole.New_User_UserRoleRow
                        row.U_ID = TxtUserID.Text
                        ' The role ID is looked up from the item's description through GetDesc,
                        ' one service call per checked role.
                        row.qRoleID = FendarenServices.UtilityService.GetDesc("qRoleID", "_UserRole", "Description", ChkRole.Items(i).Value.ToString, "")
                        dtUserRole.Rows.Add(row)
                    End If
                Next
                ' Complete is reached only when both updates return without throwing. On an
                ' exception the scope ends uncompleted and the policy may rethrow; otherwise
                ' Return skips the mail and close steps, so the form stays open.
                Dim scope As New Transactions.TransactionScope
                Using scope
                    Try
                        FendarenServices.SettingService.Update_User(dtUser)
                        FendarenServices.SettingService.Update_User_UserRole(dtUserRole)
                        scope.Complete()
                    Catch ex As Exception
                        scope.Dispose()
                        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
                        Return
                    End Try
                End Using

                ' True only when both mails were sent without an exception; this handler does not
                ' read the Boolean result of SendMail.
                Dim NewPasswordEmailSent As Boolean = False
                'IF NEW USER, SEND EMAIL
                If m_UserID = "" Then
                    Dim sTitle As String = MYLanguage.Str_NewLoginInfo
                    Dim sBody As String = MYLanguage.Str_EmailUsername & dtUser(0).U_ID
                    Try
                        ' The login name and the password go out in two separate messages to the
                        ' address just saved.
                        ModClientUtility.SendMail(dtUser(0).Email, sTitle, sBody)
                        sTitle = MYLanguage.Str_NewLoginInfo & " - Temporary Password"
                        sBody = MYLanguage.Str_EmailPassword & Password
                        ModClientUtility.SendMail(dtUser(0).Email, sTitle, sBody)
                        NewPasswordEmailSent = True
                    Catch ex As Exception
                        ' If either mail throws, the password is appended to the failure text and
                        ' shown on screen instead.
                        MessageBox.Show(MYLanguage.Str_PasswordEmailFailed & Password, MYLanguage.Str_Reset, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try

                End If

                ' A new user whose mail failed gets no second message because the failure box has
                ' already appeared. In every case a confirmed save ends by closing the form.
                If m_UserID = "" Then
                    If NewPasswordEmailSent Then
                        MessageBox.Show(MYLanguage.Str_NewUserCheckMailPassword, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Me.Close()
            End If
        Catch ex As ServiceModel.FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs Init before DomainMode, then disables the whole role group when the company's
    ''' RoleSource setting is DOMAIN GROUP, compared after ToUpper so any casing matches. If that
    ''' setting comes back Nothing, ToUpper throws and the catch below hands the exception to the
    ''' policy.
    ''' </summary>
    Private Sub FormUserInformation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Init()
            DomainMode(My.Settings.DomainAuthentication)
            If FendarenServices.UtilityService.GetCompanySetting("RoleSource").ToUpper = "DOMAIN GROUP" Then
                GrpRole.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtUserID_Validated(sender As Object, e As EventArgs) Handles TxtUserID.Validated
        Try
            ' Only in create mode: an ID that already exists triggers a warning and returns focus
            ' to the box. It sets no state that the save handler reads.
            If m_UserID = "" Then
                Dim dtUser As New RS_Setting.dsClSecurity._UserDataTable
                dtUser = FendarenServices.SettingService.Get_UserByUserID(TxtUserID.Text)
                If dtUser.Rows.Count > 0 Then
                    MessageBox.Show(MYLanguage.Str_LogonName & TxtUserID.Text & MYLanguage.Str_AlreadyExist, MYLanguage.Str_UserIDExist, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtUserID.Focus()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Works only in edit mode. Generates a password, stores its encrypted form keyed by the ID in
    ''' the text box, stamps the change time with the service clock g_dtSysNow, sets Reset, writes
    ''' the row and mails the new credentials. Update_User is called even when no user row was
    ''' found.
    ''' </summary>
    Private Sub BtnResetPassword_Click(sender As Object, e As EventArgs) Handles BtnResetPassword.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmResetPassword & TxtUserID.Text & "?", MYLanguage.Str_Reset, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If m_UserID <> "" Then
                    Dim Password As String = ModClientUtility.GeneratePassword()
                    Dim dt As New RS_Setting.dsClSecurity._UserDataTable
                    dt = FendarenServices.SettingService.Get_UserByUserID(m_UserID)
                    If dt.Rows.Count > 0 Then
                        dt(0).Password = FendarenServices.SettingService.EncryptString(Password, TxtUserID.Text)
                        dt(0).LastPasswordChange = FendarenServices.UtilityService.g_dtSysNow
                        dt(0).Reset = True
                    End If
                    FendarenServices.SettingService.Update_User(dt)

                    Dim sTitle As String = MYLanguage.Str_PasswordResetRequest
                    ' The body is HTML, with <br> for line breaks, and includes the plain-text
                    ' password.
                    Dim sBody As String = "Your password has been reset.<br>" &
                                        "According to our record, you have requested that your password be reset.<br>" &
                                        "Your new login information is: <br><br>" &
                                        "Username:      " & TxtUserID.Text & "<br>" &
                                        "Password:      " & Password
                    Try
                        ' A False result and a thrown exception are handled alike: the password is
                        ' shown in the message box. The form closes afterwards either way.
                        If ModClientUtility.SendMail(TxtEmail.Text, sTitle, sBody) = True Then
                            MessageBox.Show(MYLanguage.Str_ResetPasswordCompleted, MYLanguage.Str_Reset, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(MYLanguage.Str_PasswordEmailFailed & Password, MYLanguage.Str_Reset, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        MessageBox.Show(MYLanguage.Str_PasswordEmailFailed & Password, MYLanguage.Str_Reset, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                    Me.Close()

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads every password history row for the user, marks each one Deleted and sends the table
    ''' back so the service removes them. The completion message appears even when there was no
    ''' history to delete.
    ''' </summary>
    Private Sub BtnClearPassHst_Click(sender As Object, e As EventArgs) Handles BtnClearPassHst.Click
        Try
            If MessageBox.Show("Confirm to delete password history for this user?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                Dim dt As New RS_Setting.dsClSecurity._UserPasswordHstDataTable
                dt.Rows.Clear()
                dt = FendarenServices.SettingService.Get_UserPasswordHstByUserIDAll(m_UserID)

                If dt.Rows.Count > 0 Then

                    For i = 0 To dt.Rows.Count - 1
                        dt(i).Delete()
                    Next
                    FendarenServices.SettingService.Update_UserPasswordHst(dt)
                End If

                MessageBox.Show("All password for this user has been removed", MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shows the password labels and boxes only while a custom password is chosen; the save handler
    ''' validates and uses them under the same condition.
    ''' </summary>
    Private Sub ChkCustomPass_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCustomPass.CheckedChanged
        Try
            If ChkCustomPass.CheckState = CheckState.Checked Then
                LblPass1.Visible = True
                LblPass2.Visible = True
                TxtPass1.Visible = True
                TxtPass2.Visible = True
            Else
                LblPass1.Visible = False
                LblPass2.Visible = False
                TxtPass1.Visible = False
                TxtPass2.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
