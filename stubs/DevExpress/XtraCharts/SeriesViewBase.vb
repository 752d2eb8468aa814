' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SeriesViewBase.
Namespace DevExpress.XtraCharts
    Public Class SeriesViewBase
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ColorEach As Boolean
        Public Property Color As Color
    End Class
End Namespace
