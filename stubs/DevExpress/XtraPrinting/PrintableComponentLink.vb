' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PrintableComponentLink.
Namespace DevExpress.XtraPrinting
    Public Class PrintableComponentLink
        Inherits LinkBase

        Public Sub New()
        End Sub

        Public Sub New(ps As PrintingSystemBase)
            MyBase.New(ps)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>The control printed: its grid rows (or chart points) become the document's rows.</summary>
        Public Property Component As Object

        Friend Overrides Sub AddContent(ps As PrintingSystemBase)
            ps.Rows.AddRange(PrintOutput.RowsOf(Component))
        End Sub
    End Class
End Namespace
