' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ResolveOverlappingMode.
Namespace DevExpress.XtraCharts
    Public Enum ResolveOverlappingMode
        None = 0
        [Default] = 1
        HideOverlapped = 2
        JustifyAroundPoint = 3
        JustifyAllAroundPoint = 4
    End Enum
End Namespace
