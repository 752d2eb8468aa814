' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.VGridOptionsView.
Namespace DevExpress.XtraVerticalGrid
    Public Class VGridOptionsView
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
    End Class
End Namespace
