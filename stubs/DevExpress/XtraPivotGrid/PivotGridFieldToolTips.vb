' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFieldToolTips.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFieldToolTips
        Public Property HeaderText As String
        Public Property ValueText As String
    End Class
End Namespace
