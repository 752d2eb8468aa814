' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FilterControlEventArgs (a filter editor being made).
Namespace DevExpress.XtraEditors
    Public Class FilterControlEventArgs
        Inherits EventArgs
        Public Sub New(filterControl As FilterControl)
            Me.FilterControl = filterControl
        End Sub
        Public ReadOnly Property FilterControl As FilterControl
        Public Property ShowFilterEditor As Boolean = True
    End Class
End Namespace
