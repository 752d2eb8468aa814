' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.LegendAlignmentVertical.
Namespace DevExpress.XtraCharts
    Public Enum LegendAlignmentVertical
        TopOutside = 0
        Top = 1
        Center = 2
        Bottom = 3
        BottomOutside = 4
    End Enum
End Namespace
