' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.FillMode3D.
Namespace DevExpress.XtraCharts
    Public Enum FillMode3D
        Empty = 0
        Solid = 1
        Gradient = 2
    End Enum
End Namespace
