' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.AsyncCompletedHandler.
Namespace DevExpress.XtraPivotGrid
    Public Delegate Sub AsyncCompletedHandler(result As Object)
End Namespace
