' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SplineSeriesView.
Namespace DevExpress.XtraCharts
    Public Class SplineSeriesView
        Inherits LineSeriesView
    End Class
End Namespace
