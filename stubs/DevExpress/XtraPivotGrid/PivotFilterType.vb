' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotFilterType.
Namespace DevExpress.XtraPivotGrid
    Public Enum PivotFilterType
        Excluded = 0
        Included = 1
    End Enum
End Namespace
