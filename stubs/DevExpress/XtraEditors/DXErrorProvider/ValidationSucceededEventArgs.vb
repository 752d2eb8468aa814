' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ValidationSucceededEventArgs (a control that kept its rule).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class ValidationSucceededEventArgs
        Inherits EventArgs
        Public Sub New(validControl As System.Windows.Forms.Control, validValue As Object)
            Me.ValidControl = validControl
            Me.ValidValue = validValue
        End Sub
        Public ReadOnly Property ValidControl As System.Windows.Forms.Control
        Public ReadOnly Property ValidValue As Object
    End Class
End Namespace
