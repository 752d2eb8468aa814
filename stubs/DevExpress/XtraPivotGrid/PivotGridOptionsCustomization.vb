' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsCustomization.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsCustomization
        Public Property AllowEdit As Boolean = True
        Public Property AllowDrag As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class
End Namespace
