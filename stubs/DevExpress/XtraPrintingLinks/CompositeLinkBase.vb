' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrintingLinks.CompositeLinkBase.
Namespace DevExpress.XtraPrintingLinks
    Public Class CompositeLinkBase
        Inherits DevExpress.XtraPrinting.LinkBase

        Public Sub New()
        End Sub

        Public Sub New(ps As DevExpress.XtraPrinting.PrintingSystemBase)
            MyBase.New(ps)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Links As New DevExpress.XtraPrinting.LinkCollection()

        Friend Overrides Sub AddContent(ps As DevExpress.XtraPrinting.PrintingSystemBase)
            For Each l As DevExpress.XtraPrinting.LinkBase In Links
                l.AddRows(ps)
            Next
        End Sub
    End Class
End Namespace
