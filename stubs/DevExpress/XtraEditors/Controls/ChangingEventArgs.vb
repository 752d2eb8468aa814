' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ChangingEventArgs (arguments of EditValueChanging).
Namespace DevExpress.XtraEditors.Controls
    Public Class ChangingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class
End Namespace
