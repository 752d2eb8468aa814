' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.CreateAreaEventArgs.
Namespace DevExpress.XtraPrinting
    Public Class CreateAreaEventArgs
        Inherits EventArgs

        Public Sub New(graph As BrickGraphics)
            Me.Graph = graph
        End Sub

        Public ReadOnly Property Graph As BrickGraphics
    End Class
End Namespace
