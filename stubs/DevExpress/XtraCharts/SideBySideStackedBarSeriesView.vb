' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SideBySideStackedBarSeriesView.
Namespace DevExpress.XtraCharts
    Public Class SideBySideStackedBarSeriesView
        Inherits SeriesViewBase
    End Class
End Namespace
