' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ClosedEventArgs (arguments of Closed).
Namespace DevExpress.XtraEditors.Controls
    Public Class ClosedEventArgs
        Inherits EventArgs
        Public Sub New(closeMode As PopupCloseMode)
            Me.CloseMode = closeMode
        End Sub
        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class
End Namespace
