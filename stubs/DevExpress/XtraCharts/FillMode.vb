' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.FillMode.
Namespace DevExpress.XtraCharts
    Public Enum FillMode
        Empty = 0
        Solid = 1
        Gradient = 2
        Hatch = 3
    End Enum
End Namespace
