' Shows the sign-in dialog and authenticates a user in one of two ways: against the web service
' with a typed username and password, or against a directory service over LDAP using either the
' Windows logon (SSO) or the typed credentials. Button, key and timer handlers drive the flow.
' Both sign-in paths first point the services module at the address in TxtWebService and reject
' clocks that differ from the server by over 30 minutes. Each path then ends by loading the user
' row into LogonUser, clearing that user's temporary working rows and closing the form. Callers
' read Result and LogonUser once the form has closed.
Imports FendarenServiceRef
Imports System.DirectoryServices
Imports System.Net
Imports System.Threading


Public Class FormLogin

    ''' <summary>
    ''' Outcome code read after the form closes. It is the service's authentication code on the
    ''' password path, 1 after a directory sign-in that finds the user, or 5 when the form closes
    ''' with no LogonUser set.
    ''' </summary>
    Public Result As Integer
    ''' <summary>
    ''' User row for the signed-in user. It stays Nothing until a sign-in succeeds, and FormClosing
    ''' uses that to set Result to 5.
    ''' </summary>
    Public LogonUser As RS_Setting.dsClSecurity._UserRow

    ''' <summary>
    ''' Local host entry. Login sends the first entry of its address list to the server as the
    ''' client address.
    ''' </summary>
    Private Host As System.Net.IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)

    Private duplexThread As Thread
    ''' <summary>
    ''' This is a System.Timers.Timer, so Elapsed runs on a pool thread. ResizeTimer_Tick has to
    ''' marshal its work onto the UI thread.
    ''' </summary>
    Private resizeTimer As New System.Timers.Timer()
    ''' <summary>
    ''' Version this client reports. It is sent with the password login and compared as a string
    ''' with the server's version on the directory path.
    ''' </summary>
    Private currentVersion As New Version("10.2026.0626.2300")  'update here when publishing

    ''' <summary>
    ''' Fills labels, title and tooltips from the MYLanguage resources. It is called once from the
    ''' constructor, before Load runs.
    ''' </summary>
    Private Sub ApplyUIText()

        Try
            '<Lang Label>
            Me.LblUsername.Text = MYLanguage.Lbl_UserName
            Me.LblPassword.Text = MYLanguage.Lbl_Password
            Me.LblCompany.Text = MYLanguage.Lbl_CompanyId
            ' Both branches set the same title. The only difference is that an attached debugger
            ' also pre-fills the credential boxes.
            If Debugger.IsAttached Then
                Me.Text = MYLanguage.Str_OnePortfolio
                Me.TxtUsername.EditValue = "admin"
                Me.TxtPassword.EditValue = "<password>"
            Else
                Me.Text = MYLanguage.Str_OnePortfolio
            End If

            Me.LblWebServices.Text = MYLanguage.Lbl_WebServices
            Me.BtnLogin.Text = MYLanguage.Btn_Login
            Me.GcLogin.Text = MYLanguage.Hdr_Login
            Me.LblWelcomeBack.Text = MYLanguage.Str_Welcomeback
            '</Lang Label>

            '<Lang Hint>
            Me.TxtUsername.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Username, MYLanguage.Stc_Username)
            Me.TxtPassword.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Password, MYLanguage.Stc_Password)
            Me.TxtWebService.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WebService, MYLanguage.Stc_WebService)
            Me.BtnLogin.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Login, MYLanguage.Stc_Login)
            '</Lang Hint>

        Catch ex As Exception
            ' Every handler in this form uses the same pattern: the "PresentationPolicy" exception
            ' policy decides the outcome, and the exception is rethrown only when HandleException
            ' returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


    ''' <summary>
    ''' LogonUser starts as Nothing so that FormClosing can tell whether any sign-in path succeeded.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        ApplyUIText()

        LogonUser = Nothing

        AddHandler Me.resizeTimer.Elapsed, AddressOf ResizeTimer_Tick

        ' Compact starting height. The resize timer grows the form from 315 to 350 to make room
        ' for the hidden web service and version fields.
        Me.Height = 315

    End Sub

    ''' <summary>
    ''' The SSO setting picks the layout: SSO hides the credential fields and shows a welcome with
    ''' the Windows user name. The logo depends on the running assembly's name.
    ''' </summary>
    Private Sub FormLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If My.Settings.SSO Then
                ShowLoginControls(False)
            Else
                ShowLoginControls(True)
            End If

            Me.TxtWebService.Text = My.Settings.BaseWebServiceAddress

            If Reflection.Assembly.GetExecutingAssembly().GetName().Name = "FendarenOneCustody" Then
                Me.PicTitle.Image = My.Resources.Fendaren_Company_Logo2
            ElseIf Reflection.Assembly.GetExecutingAssembly().GetName().Name = "FendarenOneDTA" Then
                Me.PicTitle.Image = My.Resources.Fendaren_Company_Logo3

            Else
                Me.PicTitle.Image = My.Resources.Fendaren_Company_Logo

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub
    ''' <summary>
    ''' Nothing runs unless IsServerReady accepts the typed address. SSO skips form validation
    ''' entirely, and otherwise the validation provider that matches the MultiCompany setting must
    ''' pass before Login is called.
    ''' </summary>
    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        If IsServerReady(Me.TxtWebService.Text) Then
            Try
                My.Settings.BaseWebServiceAddress = Me.TxtWebService.Text
                My.Settings.Save()
                If My.Settings.SSO Then
                    DomainAuthentication(True)
                Else
                    If My.Settings.MultiCompany Then
                        If DvpLoginMultiCompany.Validate() Then
                            Login()
                        End If
                    Else
                        If Me.DvpLogin.Validate Then
                            Login()
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Directory errors are identified by exception source and get a plain message
                ' instead of the exception policy.
                If ex.Source = "System.DirectoryServices" Then
                    MessageBox.Show("Failed to connect to domain or Active Directory Service error.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
                End If
            End Try
        Else
            MessageBox.Show(MYLanguage.Str_ServerNotReady, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+S in the username box shows the web service address and version fields and starts the
    ''' timer that makes the form tall enough to show them.
    ''' </summary>
    Private Sub TxtUsername_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtUsername.KeyDown
        Try

            If (e.Control And e.KeyCode = Keys.S) Then
                resizeTimer.Interval = 5
                resizeTimer.Enabled = True
                Me.TxtWebService.Visible = True
                Me.LblWebServices.Visible = True
                Me.LblVersion.Visible = True
                Me.LblVersionValue.Visible = True
                Me.LblVersionValue.Text = GetClientAppVersion()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Any close without a signed-in user forces Result to 5, overwriting a failure code left by
    ''' Login. Result 9 survives because that case sets LogonUser first.
    ''' </summary>
    Private Sub FormLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If LogonUser Is Nothing Then
                Me.Result = 5
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each tick adds 5 pixels of height until the form reaches 350, then stops the timer. From 315
    ''' that takes 7 ticks; the eighth tick disables the timer.
    ''' </summary>
    Private Sub ResizeTimer_Tick(sender As Object, e As System.Timers.ElapsedEventArgs)
        Try
            ' Elapsed fires off the UI thread, so the resize is invoked onto the form's thread.
            If InvokeRequired Then
                Invoke(New Action(Sub()
                                      If Me.Height < 350 Then
                                          Me.Size = New Size(Me.Width, Me.Height + 5)
                                      Else
                                          resizeTimer.Enabled = False
                                      End If
                                  End Sub))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Plain S on the welcome picture (SSO layout) only grows the form. It does not change which
    ''' fields are visible.
    ''' </summary>
    Private Sub PicWelcome_KeyDown(sender As Object, e As KeyEventArgs) Handles PicWelcome.KeyDown
        Try
            If (e.KeyCode = Keys.S) Then
                resizeTimer.Interval = 5
                resizeTimer.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 maps to the company 1 address and index 1 to the company 2 address. Any other index
    ''' leaves the address unchanged.
    ''' </summary>
    Private Sub CmbCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCompany.SelectedIndexChanged
        Try
            Select Case Me.CmbCompany.SelectedIndex
                Case 0
                    Me.TxtWebService.Text = My.Settings.WebServiceAddressCompany1
                Case 1
                    Me.TxtWebService.Text = My.Settings.WebServiceAddressCompany2
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Function"

    ''' <summary>
    ''' Returns the padded version text sent to the server, or "DEBUG" under a debugger.
    ''' </summary>
    Private Function GetClientAppVersion() As String
        Try
            Dim sVersion As String = ""

            If Not Debugger.IsAttached Then
                With currentVersion
                    sVersion = ($"{ .Major}." & $"{ .Minor}." & $"{ .Build.ToString("0000")}." & $"{ .Revision.ToString("0000")}").ToString
                End With
            Else
                sVersion = "DEBUG"
            End If

            Return sVersion

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Password sign-in. When the DomainAuthentication setting is on, it hands off to a directory
    ''' bind using the typed credentials. Otherwise it authenticates through SecurityService and
    ''' branches on the returned code.
    ''' </summary>
    Private Sub Login()
        Try
            If My.Settings.DomainAuthentication Then
                DomainAuthentication(False)
            Else
                InitialService()

                ' InitialService must run first so this call goes to the address currently typed
                ' in.
                Dim datTransTime As DateTime = FendarenServices.SecurityService.GetServerTime

                ' The skew is measured in absolute minutes. A client at 10:00 with the server at
                ' 10:45 gives 45, which is over 30, so the message reports 45 and sign-in stops.
                If Math.Abs(DateTime.Now.Subtract(datTransTime).TotalMinutes) > 30 Then
                    MessageBox.Show("Server time is " & Format(datTransTime, "h:mm:ss tt") & vbCrLf & "The Client time and Server time difference is " & Math.Round(Math.Abs(DateTime.Now.Subtract(datTransTime).TotalMinutes)) & " minutes, please update your client Date/Time", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ' The credentials travel to the server only inside this built authentication
                ' string.
                Dim strAuth As String = FendarenServiceRef.SecurityManager.BuildAuthenticationString(TxtUsername.Text, TxtPassword.Text)
                Dim strFailMessage As String = ""

                ' strFailMessage is filled by the service and shown only for code 6. The client
                ' version is sent so the server can answer with a version code.
                Result = FendarenServices.SecurityService.Authentication(strAuth, Host.AddressList.GetValue(0).ToString, System.Environment.MachineName, strFailMessage, GetClientAppVersion())

                ' Codes 1 and 9 are the only ones that store the user and close the form. Every
                ' other code shows a message and leaves the dialog open for another try.
                Select Case Result
                    Case 1
                        FendarenServices.SetServicesUserPass(TxtUsername.Text, TxtPassword.Text)
                        Dim objUserDs As New FendarenServiceRef.RS_Setting.dsClSecurity._UserDataTable
                        Dim strUserID As String = Trim(TxtUsername.Text)
                        objUserDs = FendarenServices.SettingService.Get_UserByUserID(strUserID)
                        ' An empty user table leaves LogonUser as Nothing, so closing the form
                        ' then sets Result to 5.
                        If objUserDs.Count > 0 Then LogonUser = objUserDs.Item(0)
                        Dim ldtbFoTempWorkingTrn As RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByUser(strUserID)
                        ' Delete only marks each row. The rows stay in the table, so indexing
                        ' forward is stable, and the update call afterward sends the removals to
                        ' the server.
                        For intcount As Integer = 0 To ldtbFoTempWorkingTrn.Rows.Count - 1
                            ldtbFoTempWorkingTrn(intcount).Delete()
                        Next
                        FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(ldtbFoTempWorkingTrn)
                        Me.Close()

                    Case 6
                        MessageBox.Show(MYLanguage.Str_ErrorConnectDatabase & vbCrLf & strFailMessage, MYLanguage.Str_ConnectionFailed, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 3
                        MessageBox.Show(MYLanguage.Str_UserInactive & vbCrLf & MYLanguage.Str_ContactAdmin, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Case 2
                        MessageBox.Show(MYLanguage.Str_UserLocked & vbCrLf & MYLanguage.Str_PasswordWrongSeveralTimes & vbCrLf & MYLanguage.Str_ContactAdmin, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 0
                        'user password wrong
                        MessageBox.Show(MYLanguage.Str_UsernamePasswordWrong, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 4
                        MessageBox.Show(MYLanguage.Str_UserExpired & vbCrLf & MYLanguage.Str_ContactAdmin, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Case 7
                        MessageBox.Show(MYLanguage.Str_SoftwareNotActivated, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 8
                        MessageBox.Show(MYLanguage.Str_SoftwareNotUpdate, MYLanguage.Str_ApplicationError, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Expired password: the user is stored and the form closes with Result 9, so
                    ' the caller can tell this apart from a normal sign-in.
                    Case 9
                        FendarenServices.SetServicesUserPass(TxtUsername.Text, TxtPassword.Text)
                        Dim objUserDs As New FendarenServiceRef.RS_Setting.dsClSecurity._UserDataTable
                        Dim strUserID As String = Trim(TxtUsername.Text)
                        objUserDs = FendarenServices.SettingService.Get_UserByUserID(strUserID)
                        If objUserDs.Count > 0 Then LogonUser = objUserDs.Item(0)
                        MessageBox.Show(MYLanguage.Str_PasswordExpired, MYLanguage.Hdr_PasswordExpired, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Close()

                    Case 10
                        MessageBox.Show(MYLanguage.Str_UserActivePeriodLock1 & MYLanguage.Str_UserActivePeriodLock2, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 11
                        MessageBox.Show(MYLanguage.Str_UserDormant, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Case 12
                        MessageBox.Show(MYLanguage.Str_UserSuspended, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

    ''' <summary>
    ''' Toggles between the credential layout and the SSO welcome layout. The company selector is
    ''' shown only when MultiCompany is on.
    ''' </summary>
    Private Sub ShowLoginControls(ByVal v_bShow As Boolean)
        Try
            Me.LblUsername.Visible = v_bShow
            Me.TxtUsername.Visible = v_bShow
            Me.LblPassword.Visible = v_bShow
            Me.TxtPassword.Visible = v_bShow
            If My.Settings.MultiCompany Then
                Me.LblCompany.Visible = v_bShow
                Me.CmbCompany.Visible = v_bShow

                ' Only non-empty company names are added, so the combo may hold zero, one or two
                ' entries.
                If Me.CmbCompany.Visible Then
                    If My.Settings.CompanyList1 <> "" Then
                        Me.CmbCompany.Properties.Items.Add(My.Settings.CompanyList1)
                    End If
                    If My.Settings.CompanyList2 <> "" Then
                        Me.CmbCompany.Properties.Items.Add(My.Settings.CompanyList2)
                    End If
                End If
            Else
                Me.LblCompany.Visible = False
                Me.CmbCompany.Visible = False
            End If

            ' These button captions are fixed literals and replace the localized caption set in
            ' ApplyUIText.
            If v_bShow Then
                Me.BtnLogin.Text = "Login"
                Me.LblWelcomeBack.Visible = False
                Me.LblSSOUsername.Visible = False
                Me.PicWelcome.Visible = False
            Else
                Me.BtnLogin.Text = "Enter"
                Me.LblWelcomeBack.Visible = True
                Me.LblSSOUsername.Visible = True
                Me.PicWelcome.Visible = True
                Me.LblSSOUsername.Text = System.Environment.UserName
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

    ''' <summary>
    ''' Directory sign-in. It checks clock skew and, outside the debugger, the version. It then
    ''' finds the account by SAMAccountName, registers it with SecurityService, optionally rebuilds
    ''' its roles from group membership, loads the user row and closes.
    ''' </summary>
    Private Sub DomainAuthentication(ByVal v_bSSO As Boolean)
        Try
            InitialService()
            Dim datTransTime As DateTime = FendarenServices.SecurityService.GetServerTime

            If Math.Abs(DateTime.Now.Subtract(datTransTime).TotalMinutes) > 30 Then
                MessageBox.Show("Server time is " & Format(datTransTime, "h:mm:ss tt") & vbCrLf & "The Client time and Server time difference is " & Math.Round(Math.Abs(DateTime.Now.Subtract(datTransTime).TotalMinutes)) & " minutes, please update your client Date/Time", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If Debugger.IsAttached = False Then
                If Not (currentVersion.ToString = FendarenServices.SecurityService.GetClientAppVersion()) Then
                    MessageBox.Show(MYLanguage.Str_SoftwareNotUpdate, MYLanguage.Str_ApplicationError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            End If

            Dim arrRole(10) As String
            Dim strDomain As String = FendarenServices.SecurityService.GetDomain.ToUpper
            Dim strRoleSource As String = FendarenServices.SecurityService.GetRoleSource.ToUpper
            ' The domain returned by the server is upper-cased and used as the LDAP path root.
            strDomain = "LDAP://" & strDomain
            'LDAP provider
            Dim dirEntry As DirectoryEntry
            ' SSO binds with the current Windows identity. Otherwise the typed username and
            ' password are used for the bind.
            If v_bSSO Then
                dirEntry = New DirectoryEntry(strDomain)
            Else
                dirEntry = New DirectoryEntry(strDomain, TxtUsername.Text, TxtPassword.Text)

            End If
            Dim dirSearcher As DirectorySearcher = New DirectorySearcher(dirEntry)
            Dim strUserID As String = If(v_bSSO, System.Environment.UserName, Trim(TxtUsername.Text))
            ' The user ID is concatenated straight into the LDAP filter.
            dirSearcher.Filter = "(SAMAccountName=" & strUserID & ")"

            Using searchResults As SearchResultCollection = dirSearcher.FindAll
            For Each search As SearchResult In searchResults
                ' Mail, given name and surname come from GetProperty, which yields an empty string
                ' for any missing attribute.
                Dim bAddUser As Boolean = FendarenServices.SecurityService.ValidateOnePortfolioUser(strUserID, GetProperty(search, "mail"), GetProperty(search, "givenName"), GetProperty(search, "sn"))
                If bAddUser Then
                    If strRoleSource.ToUpper = "DOMAIN GROUP" Then
                        'get memberof
                        Dim intIndexStart As Integer = 0
                        Dim intIndexEnd As Integer = 0
                        Dim strMemberOf As String
                        Dim searchRole As String = ""
                        ' All existing roles are removed first so the roles end up matching the
                        ' current group list exactly.
                        FendarenServices.SecurityService.DelUserRoleByUserID(strUserID)
                        For intRoleCount As Integer = 0 To search.Properties("memberOf").Count - 1
                            strMemberOf = search.Properties("memberOf").Item(intRoleCount)

                            ' Takes the text between the first "=" and the first ",". For
                            ' "CN=Traders,OU=Groups" the indexes are 2 and 10, so Substring(3, 7)
                            ' gives "Traders".
                            intIndexStart = strMemberOf.IndexOf("=", 1)
                            intIndexEnd = strMemberOf.IndexOf(",", 1)
                            If intIndexStart <> -1 Then
                                searchRole = strMemberOf.Substring(intIndexStart + 1, intIndexEnd - intIndexStart - 1)
                                FendarenServices.SecurityService.UpdateUserRole(strUserID, searchRole)
                            End If
                        Next
                    End If
                End If
            Next
            End Using
            dirSearcher.Dispose()
            dirEntry.Dispose()

            ' The user ID is passed as both values of the services credential pair.
            FendarenServices.SetServicesUserPass(strUserID, strUserID)
            Dim objUserDs As New FendarenServiceRef.RS_Setting.dsClSecurity._UserDataTable
            objUserDs = FendarenServices.SettingService.Get_UserByUserID(strUserID)
            ' Result becomes 1 only when the user row exists. The cleanup and Close below still
            ' run either way.
            If objUserDs.Count > 0 Then
                LogonUser = objUserDs.Item(0)
                Me.Result = 1
            End If

            ' Same cleanup as the password path: each leftover temporary working row for the user
            ' is marked deleted and then saved.
            Dim ldtbFoTempWorkingTrn As RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByUser(strUserID)
            For intcount As Integer = 0 To ldtbFoTempWorkingTrn.Rows.Count - 1
                ldtbFoTempWorkingTrn(intcount).Delete()
            Next
            FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(ldtbFoTempWorkingTrn)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first value of a directory attribute as text, or an empty string when the
    ''' attribute is absent.
    ''' </summary>
    Private Function GetProperty(ByVal searchResult As SearchResult, ByVal PropertyName As String) As String
        Try
            If searchResult.Properties.Contains(PropertyName) Then
                Return searchResult.Properties(PropertyName)(0).ToString()
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function

    ''' <summary>
    ''' Persists the typed address and re-initializes the service endpoints from it. Every service
    ''' call in both sign-in paths depends on this running first.
    ''' </summary>
    Private Sub InitialService()
        Try
            My.Settings.BaseWebServiceAddress = Me.TxtWebService.Text
            My.Settings.Save()

            FendarenServices.BaseWebServiceAddress = My.Settings.BaseWebServiceAddress
            FendarenServices.InitWebServiceAddress()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Only saves the current settings; no setting value is changed here.
    ''' </summary>
    Private Sub ChkIsThisServer_CheckedChanged(sender As Object, e As EventArgs)
        Try
            My.Settings.Save()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
#End Region

End Class
