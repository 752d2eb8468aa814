' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFieldOptions.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFieldOptions
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowTotals As Boolean = True
        Public Property AllowDrag As DevExpress.Utils.DefaultBoolean
        Public Property AllowFilter As DevExpress.Utils.DefaultBoolean
    End Class
End Namespace
