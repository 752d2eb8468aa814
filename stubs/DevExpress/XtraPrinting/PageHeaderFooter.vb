' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PageHeaderFooter.
Namespace DevExpress.XtraPrinting
    Public Class PageHeaderFooter
        Public Sub New()
        End Sub

        Public Sub New(header As PageHeaderArea, footer As PageFooterArea)
            Me.Header = header
            Me.Footer = footer
        End Sub

        Public Property Header As PageHeaderArea
        Public Property Footer As PageFooterArea
    End Class
End Namespace
