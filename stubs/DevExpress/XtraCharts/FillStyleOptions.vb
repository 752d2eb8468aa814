' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.FillStyleOptions.
Namespace DevExpress.XtraCharts
    Public Class FillStyleOptions
        Public Property FillMode As FillMode
    End Class
End Namespace
