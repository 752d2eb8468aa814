' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridCustomTotal.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridCustomTotal
        Public Property SummaryType As DevExpress.Data.PivotGrid.PivotSummaryType
        Public ReadOnly Property CellFormat As New DevExpress.Utils.FormatInfo()
    End Class
End Namespace
