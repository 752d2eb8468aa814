' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.AxisRange.
Namespace DevExpress.XtraCharts
    Public Class AxisRange
        Public Property AutoSideMargins As Boolean = True
        Public Property StartSideMargin As Double
        Public Property EndSideMargin As Double
    End Class
End Namespace
