' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.ControlContainer (the client area of a dock panel).
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking
    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class
End Namespace
