' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PrintingSystem.
Namespace DevExpress.XtraPrinting
    Public Class PrintingSystem
        Inherits PrintingSystemBase

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>The preview window that ShowPreview shows (Nothing before the first preview).</summary>
        Public ReadOnly Property PreviewFormEx As System.Windows.Forms.Form
            Get
                Return PreviewForm
            End Get
        End Property
    End Class
End Namespace
