' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.SpinEventArgs (arguments of Spin (arrow keys or mouse wheel)).
Namespace DevExpress.XtraEditors.Controls
    Public Class SpinEventArgs
        Inherits EventArgs
        Public Sub New(isSpinUp As Boolean)
            Me.IsSpinUp = isSpinUp
        End Sub
        Public Property IsSpinUp As Boolean
        Public Property Handled As Boolean
    End Class
End Namespace
