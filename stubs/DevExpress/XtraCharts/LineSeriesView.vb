' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.LineSeriesView.
Namespace DevExpress.XtraCharts
    Public Class LineSeriesView
        Inherits SeriesViewBase

        Public ReadOnly Property LineMarkerOptions As New MarkerOptions()
        Public Property MarkerVisibility As DevExpress.Utils.DefaultBoolean
    End Class
End Namespace
