' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSplashScreen.SplashScreenManager, showing one wait form
' (modeless, on top, on the calling thread) until CloseForm.
Imports System.Windows.Forms

Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
        Private Shared ReadOnly s_Default As New SplashScreenManager()
        Private Shared s_Form As Form

        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return s_Default
            End Get
        End Property

        Private Shared ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return s_Form IsNot Nothing AndAlso Not s_Form.IsDisposed AndAlso s_Form.Visible
            End Get
        End Property

        Public Shared Sub ShowForm(parentForm As Control, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            ShowForm(parentForm, splashFormType, useFadeIn, useFadeOut, True)
        End Sub

        ''' <summary>
        ''' useFadeIn and useFadeOut are ignored here, so the form appears and closes without
        ''' fading, unlike the library.
        ''' </summary>
        Public Shared Sub ShowForm(parentForm As Control, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            If IsSplashFormVisible Then
                If throwExceptionIfAlreadyOpened Then Throw New InvalidOperationException("Splash Form has already been opened.")
                Return
            End If
            Dim f As Form = DirectCast(Activator.CreateInstance(splashFormType), Form)
            f.ShowInTaskbar = False
            f.TopMost = True
            f.StartPosition = If(parentForm Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.Manual)
            If parentForm IsNot Nothing Then
                Dim b = parentForm.RectangleToScreen(parentForm.ClientRectangle)
                f.Location = New System.Drawing.Point(b.Left + (b.Width - f.Width) \ 2, b.Top + (b.Height - f.Height) \ 2)
            End If
            s_Form = f
            f.Show()
            f.Refresh()
        End Sub

        ''' <summary>Closes the wait form if one is open (its callers close "any open wait form" before showing one).</summary>
        Public Shared Sub CloseForm()
            CloseForm(False)
        End Sub

        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If Not IsSplashFormVisible Then
                s_Form = Nothing
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("Splash Form is not opened.")
                Return
            End If
            Dim f As Form = s_Form
            s_Form = Nothing
            f.Close()
            f.Dispose()
        End Sub

        ' The wait form shows the caption and description through its own SetCaption/SetDescription, if it has them.
        Public Sub SetWaitFormCaption(caption As String)
            SendToForm("SetCaption", caption)
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            SendToForm("SetDescription", description)
        End Sub

        Private Shared Sub SendToForm(method As String, text As String)
            If Not IsSplashFormVisible Then Return
            Dim m = s_Form.GetType().GetMethod(method, New Type() {GetType(String)})
            If m IsNot Nothing Then m.Invoke(s_Form, New Object() {text})
            s_Form.Refresh()
        End Sub
    End Class
End Namespace
