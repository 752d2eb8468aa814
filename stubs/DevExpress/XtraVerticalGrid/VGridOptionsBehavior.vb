' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.VGridOptionsBehavior.
Namespace DevExpress.XtraVerticalGrid
    Public Class VGridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class
End Namespace
