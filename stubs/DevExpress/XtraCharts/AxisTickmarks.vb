' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.AxisTickmarks.
Namespace DevExpress.XtraCharts
    Public Class AxisTickmarks
        Public Property CrossAxis As Boolean
        Public Property MinorVisible As Boolean = True
        Public Property Visible As Boolean = True
    End Class
End Namespace
