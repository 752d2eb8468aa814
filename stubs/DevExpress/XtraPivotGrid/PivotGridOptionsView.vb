' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsView.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsView
        Public Property RowTreeOffset As Integer
        Public Property RowTreeWidth As Integer
        Public Property ShowColumnGrandTotals As Boolean = True
        Public Property ShowRowGrandTotals As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowCustomTotalsForSingleValues As Boolean
        Public Property ShowRowGrandTotalHeader As Boolean = True
    End Class
End Namespace
