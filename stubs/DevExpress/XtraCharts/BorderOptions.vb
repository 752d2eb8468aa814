' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.BorderOptions.
Namespace DevExpress.XtraCharts
    Public Class BorderOptions
        Public Property Visibility As DevExpress.Utils.DefaultBoolean
        Public Property Color As Color
    End Class
End Namespace
