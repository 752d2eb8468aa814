' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.Link.
Namespace DevExpress.XtraPrinting
    Public Class Link
        Inherits LinkBase

        Public Sub New()
        End Sub

        Public Sub New(ps As PrintingSystemBase)
            MyBase.New(ps)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace
