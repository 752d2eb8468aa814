' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ChartTitle.
Namespace DevExpress.XtraCharts
    Public Class ChartTitle
        Public Property Text As String
        Public Property Alignment As StringAlignment = StringAlignment.Center
        Public Property Dock As ChartTitleDockStyle
        Public Property EnableAntialiasing As DevExpress.Utils.DefaultBoolean
        Public Property Font As Font
        Public Property TextColor As Color
    End Class
End Namespace
