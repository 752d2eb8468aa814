' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ChartTitleDockStyle.
Namespace DevExpress.XtraCharts
    Public Enum ChartTitleDockStyle
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum
End Namespace
