' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Drawing.SolidBrushObject.
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class SolidBrushObject
        Inherits BrushObject

        ''' <summary>Reads "Color:Name" or "Color:#AARRGGBB".</summary>
        Public Sub New(description As String)
            Dim s As String = If(description, "").Replace("Color:", "").Trim()
            Try
                Color = If(s.StartsWith("#"), Color.FromArgb(Convert.ToInt32(s.Substring(1), 16)), Color.FromName(s))
            Catch ex As FormatException
                Color = Color.Empty
            End Try
        End Sub

        Public Sub New(color As Color)
            Me.Color = color
        End Sub
    End Class
End Namespace
