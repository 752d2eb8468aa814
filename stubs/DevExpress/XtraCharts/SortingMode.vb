' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SortingMode.
Namespace DevExpress.XtraCharts
    Public Enum SortingMode
        None = 0
        Ascending = 1
        Descending = 2
    End Enum
End Namespace
