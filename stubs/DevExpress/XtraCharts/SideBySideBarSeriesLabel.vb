' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SideBySideBarSeriesLabel.
Namespace DevExpress.XtraCharts
    Public Class SideBySideBarSeriesLabel
        Inherits SeriesLabelBase
    End Class
End Namespace
