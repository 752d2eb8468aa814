' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.LineStyle.
Namespace DevExpress.XtraCharts
    Public Class LineStyle
        Public Property DashStyle As DashStyle
    End Class
End Namespace
