' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ShadowOptions.
Namespace DevExpress.XtraCharts
    Public Class ShadowOptions
        Public Property Visible As Boolean
    End Class
End Namespace
