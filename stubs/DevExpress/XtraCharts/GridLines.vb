' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.GridLines.
Namespace DevExpress.XtraCharts
    Public Class GridLines
        Public Property Color As Color
        Public ReadOnly Property LineStyle As New LineStyle()
    End Class
End Namespace
