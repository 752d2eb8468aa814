' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.Spline3DSeriesView.
Namespace DevExpress.XtraCharts
    Public Class Spline3DSeriesView
        Inherits SeriesViewBase
    End Class
End Namespace
