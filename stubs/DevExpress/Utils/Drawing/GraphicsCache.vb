' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Drawing.GraphicsCache (wraps the Graphics drawn on).
Imports System.Drawing

Namespace DevExpress.Utils.Drawing
    Public Class GraphicsCache
        Implements IDisposable

        Public Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub

        Public ReadOnly Property Graphics As Graphics

        Public Function GetGradientBrush(rect As Rectangle, color1 As Color, color2 As Color, mode As Drawing2D.LinearGradientMode) As Brush
            If rect.Width <= 0 OrElse rect.Height <= 0 Then Return New SolidBrush(color1)
            Return New Drawing2D.LinearGradientBrush(rect, color1, color2, mode)
        End Function

        Private Shared ReadOnly fonts As New Dictionary(Of Tuple(Of Font, FontStyle), Font)

        ' One font per base font and style, made once and handed out on every later paint.
        Public Function GetFont(font As Font, style As FontStyle) As Font
            Dim key As Tuple(Of Font, FontStyle) = Tuple.Create(font, style)
            Dim result As Font = Nothing
            If Not fonts.TryGetValue(key, result) Then
                result = New Font(font, style)
                fonts(key) = result
            End If
            Return result
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
