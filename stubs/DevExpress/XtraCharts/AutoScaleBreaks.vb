' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.AutoScaleBreaks.
Namespace DevExpress.XtraCharts
    Public Class AutoScaleBreaks
        Public Property Enabled As Boolean
        Public Property MaxCount As Integer
    End Class
End Namespace
