' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.CloseUpEventArgs (arguments of CloseUp).
Namespace DevExpress.XtraEditors.Controls
    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, acceptValue As Boolean, closeMode As PopupCloseMode)
            Me.Value = value
            Me.AcceptValue = acceptValue
            Me.CloseMode = closeMode
        End Sub
        Public Property Value As Object
        Public Property AcceptValue As Boolean
        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class
End Namespace
