' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs (text typed that is not in the list).
Namespace DevExpress.XtraEditors.Controls
    Public Class ProcessNewValueEventArgs
        Inherits EventArgs
        Public Sub New(displayValue As Object)
            Me.DisplayValue = displayValue
        End Sub
        Public Property DisplayValue As Object
        Public Property Handled As Boolean
    End Class
End Namespace
