' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.StackedBarSeriesLabel.
Namespace DevExpress.XtraCharts
    Public Class StackedBarSeriesLabel
        Inherits SeriesLabelBase
    End Class
End Namespace
