' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PageHeaderArea.
Namespace DevExpress.XtraPrinting
    Public Class PageHeaderArea
        Public Sub New()
        End Sub

        Public Sub New(content As String(), font As Font, lineAlignment As BrickAlignment)
            Me.Content = content
            Me.Font = font
            Me.LineAlignment = lineAlignment
        End Sub

        Public Property Content As String()
        Public Property Font As Font
        Public Property LineAlignment As BrickAlignment
    End Class
End Namespace
