' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarDockControl (the edge panel a bar is shown in).
Imports System.Windows.Forms

Namespace DevExpress.XtraBars
    Public Class BarDockControl
        Inherits Panel

        Public Property Manager As BarManager
    End Class
End Namespace
