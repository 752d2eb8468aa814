' Starts the client. Main optionally checks that every DLL under the deployment folder is signed,
' then runs the login through Authenticate. Only after both succeed does it create the hidden wait
' form and the main form and start the message loop on the main form. Authenticate sets the
' current user and company ID; a login that needs a password change ends the application instead.
' The module's public fields hold the language strings and the forms shared across the client.
Imports System.Deployment.Application
Imports System.Resources
Imports System.Threading
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenMultilingual
Imports ObreRo.FormOnePortFolioMain
Imports FendarenServiceRef

Module MainMdl
    ''' <summary>
    ''' English string set used for the titles and messages here and in the exception handler's
    ''' message box.
    ''' </summary>
    Public MYLanguage As New FendarenMultilingual.Class_EN_US
    Public FormMainInstance As FormOnePortFolioMain
    Public FormWait As FormWaiting
    Public FrCol As ArrayList

    Sub Main()

        Try

            ' =========================
            ' DLL Signature Verification (Code Signing / Tamper Detection)
            ' =========================
            Dim bAllValid As Boolean = True

            ' The check runs only when the DllSigningCheck setting is on and no debugger is
            ' attached.
            If My.Settings.DllSigningCheck Then

                If Not Debugger.IsAttached Then
                    Dim installDir As String = DLLSecurity.GetMyClickOnceAppFolder()
                    ' Searches the install folder and all its subfolders and gathers every
                    ' unsigned DLL, so a single warning lists them all.
                    Dim dllFiles As String() = IO.Directory.GetFiles(installDir, "*.dll", IO.SearchOption.AllDirectories)
                    Dim unsignedDlls As New List(Of String)

                    For Each dllPath As String In dllFiles

                        Dim isValid As Boolean = DLLSecurity.IsDllSigned(dllPath)
                        If Not isValid Then
                            unsignedDlls.Add(dllPath)
                        End If
                    Next

                    If unsignedDlls.Count > 0 Then
                        ' Application.Exit does not stop Main before any message loop is running,
                        ' so clearing this flag is what keeps the login from opening.
                        bAllValid = False
                        MsgBox("Security Warning: The following DLLs are NOT signed:" & vbCrLf & String.Join(vbCrLf, unsignedDlls), MsgBoxStyle.Critical)
                        Application.Exit()
                    End If
                End If
            End If

            If bAllValid Then
                If Authenticate() Then

                    ' Show creates the wait form's window, and it is then kept hidden.
                    FormWait = New FormWaiting
                    FormWait.Show()
                    FormWait.Visible = False

                    FormMainInstance = New FormOnePortFolioMain

                    'Exception Handling
                    AddHandler Application.ThreadException, AddressOf Application_Error

                    Application.Run(FormMainInstance)

                Else
                    Application.Exit()
                End If
            Else
                Application.Exit()
            End If
        Catch ex As Exception
            MessageBox.Show(MYLanguage.Str_Error & vbCrLf & ex.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only login result 1 returns True. Result 9 runs the password change, calls Application.Exit
    ''' and reaches End Function without a Return, so it gives False. A thrown exception is shown by
    ''' ExceptionPolicy, which returns False, so nothing is rethrown.
    ''' </summary>
    Private Function Authenticate() As Boolean
        Try
            Dim fLogin As New FormLogin
            fLogin.ShowDialog()
            If fLogin.Result = 1 Then
                ' set current User
                SecurityManager.CurrentUser = fLogin.LogonUser
                g_CurrentCompanyID = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "GlobalID", "").ToString.Trim
                Return True
            ElseIf fLogin.Result = 9 Then 'User can not sign in due to change password
                ' set current User
                SecurityManager.CurrentUser = fLogin.LogonUser
                g_CurrentCompanyID = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "GlobalID", "").ToString.Trim
                ' Show Change Password Form for 1st change
                Dim fChangePass As New FormUserChangePassword
                fChangePass.Set_UserID(SecurityManager.CurrentUser.U_ID)
                fChangePass.ShowDialog()
                MessageBox.Show(MYLanguage.Str_SignInBack, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Application.Exit()
            Else
                Return False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub Application_Error(sender As Object, e As System.Threading.ThreadExceptionEventArgs)
        MessageBox.Show(MYLanguage.Str_Error & vbCrLf & e.Exception.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub
    ''' <summary>
    ''' Uses the fixed Program Files folder if it exists, otherwise the Documents folder with
    ''' \Report added, and the fixed path again if Documents is empty. The fallback folder is
    ''' neither checked nor created.
    ''' </summary>
    Public Function getLocalReportDirectory() As String
        getLocalReportDirectory = "C:\Program Files\OnePortFolio\Report"
        If Not System.IO.Directory.Exists(getLocalReportDirectory) Then
            getLocalReportDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            If getLocalReportDirectory <> "" Then
                getLocalReportDirectory = getLocalReportDirectory & "\Report"
            Else
                getLocalReportDirectory = "C:\Program Files\OnePortFolio\Report"
            End If
        End If
    End Function
End Module
