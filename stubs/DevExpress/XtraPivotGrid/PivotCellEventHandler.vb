' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotCellEventHandler.
Namespace DevExpress.XtraPivotGrid
    Public Delegate Sub PivotCellEventHandler(sender As Object, e As PivotCellEventArgs)
End Namespace
