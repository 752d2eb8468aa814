' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SplineAreaSeriesView.
Namespace DevExpress.XtraCharts
    Public Class SplineAreaSeriesView
        Inherits SeriesViewBase
    End Class
End Namespace
