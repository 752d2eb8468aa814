' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.FilterControlEventArgs (the view's filter editor being made).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class FilterControlEventArgs
        Inherits EventArgs

        Public Sub New(filterControl As DevExpress.XtraEditors.FilterControl)
            Me.FilterControl = filterControl
        End Sub

        Public ReadOnly Property FilterControl As DevExpress.XtraEditors.FilterControl
        Public Property ShowFilterEditor As Boolean = True
    End Class
End Namespace
