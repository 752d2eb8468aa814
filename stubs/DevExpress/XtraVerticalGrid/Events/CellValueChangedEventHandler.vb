' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.Events.CellValueChangedEventHandler.
Namespace DevExpress.XtraVerticalGrid.Events
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
End Namespace
