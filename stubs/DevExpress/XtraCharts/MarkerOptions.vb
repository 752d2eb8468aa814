' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.MarkerOptions.
Namespace DevExpress.XtraCharts
    Public Class MarkerOptions
        Public Property Kind As MarkerKind
        Public Property Size As Integer
    End Class
End Namespace
