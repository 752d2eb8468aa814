' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ScaleType.
Namespace DevExpress.XtraCharts
    Public Enum ScaleType
        Qualitative = 0
        Numerical = 1
        DateTime = 2
        Auto = 3
    End Enum
End Namespace
