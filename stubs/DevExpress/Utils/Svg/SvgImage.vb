' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Svg.SvgImage (vector art, kept blank).
Namespace DevExpress.Utils.Svg
    Public Class SvgImage
    End Class
End Namespace
