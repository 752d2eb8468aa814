' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ScaleBreakStyle.
Namespace DevExpress.XtraCharts
    Public Enum ScaleBreakStyle
        Straight = 0
        Ragged = 1
        Waved = 2
    End Enum
End Namespace
