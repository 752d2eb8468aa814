' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.CreateAreaEventHandler.
Namespace DevExpress.XtraPrinting
    Public Delegate Sub CreateAreaEventHandler(sender As Object, e As CreateAreaEventArgs)
End Namespace
