' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ViewType.
Namespace DevExpress.XtraCharts
    Public Enum ViewType
        Bar = 0
        Line = 1
        Spline = 2
        Area = 3
        Pie = 4
        Point = 5
        StackedBar = 6
        SideBySideStackedBar = 7
    End Enum
End Namespace
