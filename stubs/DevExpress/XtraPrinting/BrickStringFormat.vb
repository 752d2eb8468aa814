' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.BrickStringFormat.
Namespace DevExpress.XtraPrinting
    Public Class BrickStringFormat
        Public Sub New()
        End Sub

        Public Sub New(alignment As StringAlignment)
            Me.Alignment = alignment
        End Sub

        Public Sub New(alignment As StringAlignment, lineAlignment As StringAlignment)
            Me.Alignment = alignment
            Me.LineAlignment = lineAlignment
        End Sub

        Public Property Alignment As StringAlignment
        Public Property LineAlignment As StringAlignment
    End Class
End Namespace
