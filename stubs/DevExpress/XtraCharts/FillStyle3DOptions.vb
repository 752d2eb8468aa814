' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.FillStyle3DOptions.
Namespace DevExpress.XtraCharts
    Public Class FillStyle3DOptions
        Public Property FillMode As FillMode3D
    End Class
End Namespace
