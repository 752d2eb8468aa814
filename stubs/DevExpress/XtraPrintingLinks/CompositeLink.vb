' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrintingLinks.CompositeLink.
Namespace DevExpress.XtraPrintingLinks
    Public Class CompositeLink
        Inherits CompositeLinkBase

        Public Sub New()
        End Sub

        Public Sub New(ps As DevExpress.XtraPrinting.PrintingSystemBase)
            MyBase.New(ps)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace
