' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.PointSeriesLabel.
Namespace DevExpress.XtraCharts
    Public Class PointSeriesLabel
        Inherits SeriesLabelBase
    End Class
End Namespace
