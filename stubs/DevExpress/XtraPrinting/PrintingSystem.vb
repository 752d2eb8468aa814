' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PrintingSystem.
Namespace DevExpress.XtraPrinting
    Public Class PrintingSystem
        Inherits PrintingSystemBase

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace
