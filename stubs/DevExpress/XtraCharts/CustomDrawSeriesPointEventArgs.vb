' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs.
Namespace DevExpress.XtraCharts
    Public Class CustomDrawSeriesPointEventArgs
        Inherits EventArgs

        Public Sub New(series As Series, point As SeriesPoint)
            Me.Series = series
            Me.SeriesPoint = point
        End Sub

        Public ReadOnly Property Series As Series
        Public ReadOnly Property SeriesPoint As SeriesPoint
        Public Property LabelText As String
        ''' <summary>
        ''' A LegendText set by a handler is ignored.
        ''' </summary>
        Public Property LegendText As String
    End Class
End Namespace
