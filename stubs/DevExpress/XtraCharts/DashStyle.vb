' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.DashStyle.
Namespace DevExpress.XtraCharts
    Public Enum DashStyle
        Empty = 0
        Solid = 1
        Dash = 2
        Dot = 3
        DashDot = 4
    End Enum
End Namespace
