' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrintingLinks.DataGridLink.
Namespace DevExpress.XtraPrintingLinks
    Public Class DataGridLink
        Inherits DevExpress.XtraPrinting.PrintableComponentLink

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Property DataGrid As Object
            Get
                Return Component
            End Get
            Set(value As Object)
                Component = value
            End Set
        End Property
    End Class
End Namespace
