' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.AxisLabel.
Namespace DevExpress.XtraCharts
    Public Class AxisLabel
        Public Property Font As Font
        Public Property TextPattern As String
    End Class
End Namespace
