' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs (arguments of a container editor validation).
Namespace DevExpress.XtraEditors.Controls
    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class
End Namespace
