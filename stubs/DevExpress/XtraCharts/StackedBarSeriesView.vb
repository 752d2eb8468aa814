' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.StackedBarSeriesView.
Namespace DevExpress.XtraCharts
    Public Class StackedBarSeriesView
        Inherits SeriesViewBase
    End Class
End Namespace
