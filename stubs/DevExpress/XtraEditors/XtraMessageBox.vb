' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.XtraMessageBox (shows a MessageBox and answers the button pressed).
' A thread being stopped shows none: as the process ends, Mono aborts its background threads (the framework ends them
' silently), and a box that a worker's error handling then shows would wait for ever, so that the process never ends.
Namespace DevExpress.XtraEditors
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        Private Shared Function Shown(show As Func(Of System.Windows.Forms.DialogResult)) As System.Windows.Forms.DialogResult
            If (Threading.Thread.CurrentThread.ThreadState And Threading.ThreadState.AbortRequested) <> 0 Then Return System.Windows.Forms.DialogResult.None
            Return show()
        End Function
        Public Shared Function Show(text As String) As System.Windows.Forms.DialogResult
            ' The box is drawn by the system, not in the application's skin as an XtraMessageBox
            ' is drawn.
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(text))
        End Function
        Public Shared Function Show(text As String, caption As String) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(text, caption))
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(text, caption, buttons))
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon))
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon, defaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton))
        End Function
        Public Shared Function Show(owner As System.Windows.Forms.IWin32Window, text As String) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(owner, text))
        End Function
        Public Shared Function Show(owner As System.Windows.Forms.IWin32Window, text As String, caption As String) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(owner, text, caption))
        End Function
        Public Shared Function Show(owner As System.Windows.Forms.IWin32Window, text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(owner, text, caption, buttons))
        End Function
        Public Shared Function Show(owner As System.Windows.Forms.IWin32Window, text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(owner, text, caption, buttons, icon))
        End Function
        Public Shared Function Show(owner As System.Windows.Forms.IWin32Window, text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon, defaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
            Return Shown(Function() System.Windows.Forms.MessageBox.Show(owner, text, caption, buttons, icon, defaultButton))
        End Function
    End Class
End Namespace
