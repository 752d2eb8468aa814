' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ScaleBreakOptions.
Namespace DevExpress.XtraCharts
    Public Class ScaleBreakOptions
        Public Property Style As ScaleBreakStyle
    End Class
End Namespace
