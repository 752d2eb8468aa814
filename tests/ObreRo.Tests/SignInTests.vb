' The tests drive the login form through one helper that types the server address, user name and
' password into its text boxes and presses the login button during a modal run. The form is then
' returned, so each test can read Result and LogonUser and check Messages, which collects what the
' program told the user.
Imports DevExpress.XtraEditors
Imports FendarenMultilingual
Imports ObreRo

' Sign-in as Sub Main runs it: FormLogin shown modally against the application server stand-in,
' then its Result and LogonUser read back.
Public Class SignInTests

    ''' <summary>
    ''' The form is returned after its modal run so its Result and LogonUser can still be read.
    ''' </summary>
    Private Shared Function SignIn(ByVal user As String, ByVal password As String) As FormLogin
        Dim login As New FormLogin
        RunModal(login, Sub()
                            Find(Of TextEdit)(login, "TxtWebService").Text = ServerAddress()
                            Find(Of TextEdit)(login, "TxtUsername").Text = user
                            Find(Of TextEdit)(login, "TxtPassword").Text = password
                            Press(login, "BtnLogin")
                        End Sub)
        Return login
    End Function

    <Fact>
    Public Sub TheSampleUserSignsIn()
        Dim login = SignIn("admin", "Admin@2026")
        Assert.Equal(1, login.Result)
        Assert.Equal("admin", login.LogonUser.U_ID)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsTurnedAway()
        Dim login = SignIn("admin", "wrong")
        Assert.Null(login.LogonUser)
        Assert.Equal(Class_EN_US.Str_UsernamePasswordWrong, Assert.Single(Messages))
    End Sub

    <Fact>
    Public Sub TheLockedUserIsToldSo()
        Dim login = SignIn("lockeduser", "Locked@2026")
        Assert.Null(login.LogonUser)
        ' StartsWith is used because the locked-user text opens the message, which may carry more
        ' after it.
        Assert.StartsWith(Class_EN_US.Str_UserLocked, Assert.Single(Messages))
    End Sub

    <Fact>
    Public Sub AnEmptyUserNameNeverReachesTheServer()
        ' An empty user name leaves LogonUser empty and produces no message at all.
        Dim login = SignIn("", "Admin@2026")
        Assert.Null(login.LogonUser)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AUserWhoMustChangePasswordSignsInWithTheNewOne()
        Dim login = SignIn("newuser", "Welcome@1")
        ' Result 9 marks a user who must change password, yet LogonUser is already set.
        Assert.Equal(9, login.Result)
        Assert.Equal("newuser", login.LogonUser.U_ID)

        Dim change As New FormUserChangePassword
        change.Set_UserID("newuser")
        RunModal(change, Sub()
                             Find(Of TextEdit)(change, "TxtCurrentPw").Text = "Welcome@1"
                             Find(Of TextEdit)(change, "TxtNewPass").Text = "Changed@2027"
                             Find(Of TextEdit)(change, "TxtNewPass2").Text = "Changed@2027"
                             Press(change, "BtnSave")
                         End Sub)
        Assert.Contains(Class_EN_US.Str_PasswordSuccessfullyChanged, Messages)

        ' Signing in with the new password gives Result 1, not 9, so the must-change state is
        ' cleared.
        Assert.Equal(1, SignIn("newuser", "Changed@2027").Result)
        ' the stand-in takes the last user signed in as the client's: the sample user again for the tests that follow
        SignIn("admin", "Admin@2026")
    End Sub
End Class
