' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ItemCheckEventArgs (arguments of ItemCheck).
Namespace DevExpress.XtraEditors.Controls
    Public Class ItemCheckEventArgs
        Inherits EventArgs
        Public Sub New(index As Integer, state As System.Windows.Forms.CheckState)
            Me.Index = index
            Me.State = state
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As System.Windows.Forms.CheckState
    End Class
End Namespace
