' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.BackgroundImage.
Namespace DevExpress.XtraCharts
    Public Class BackgroundImage
        Public Property Stretch As Boolean
        Public Property Image As Image
    End Class
End Namespace
