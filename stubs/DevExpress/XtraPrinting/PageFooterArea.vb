' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PageFooterArea.
Namespace DevExpress.XtraPrinting
    Public Class PageFooterArea
        Inherits PageHeaderArea

        Public Sub New()
        End Sub

        Public Sub New(content As String(), font As Font, lineAlignment As BrickAlignment)
            MyBase.New(content, font, lineAlignment)
        End Sub
    End Class
End Namespace
