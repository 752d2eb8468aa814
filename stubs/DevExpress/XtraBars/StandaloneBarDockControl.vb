' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.StandaloneBarDockControl.
Namespace DevExpress.XtraBars
    Public Class StandaloneBarDockControl
        Inherits BarDockControl

        Public Property AutoSizeInLayoutControl As Boolean
    End Class
End Namespace
