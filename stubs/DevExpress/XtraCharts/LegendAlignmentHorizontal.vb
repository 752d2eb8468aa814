' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.LegendAlignmentHorizontal.
Namespace DevExpress.XtraCharts
    Public Enum LegendAlignmentHorizontal
        LeftOutside = 0
        Left = 1
        Center = 2
        Right = 3
        RightOutside = 4
    End Enum
End Namespace
