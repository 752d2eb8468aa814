' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.MarkerKind.
Namespace DevExpress.XtraCharts
    Public Enum MarkerKind
        Square = 0
        Diamond = 1
        Triangle = 2
        Circle = 3
    End Enum
End Namespace
