' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItemImageOptions (kept, not drawn).
Imports System.Drawing

Namespace DevExpress.XtraBars
    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property LargeImageIndex As Integer = -1
        Public Property ImageIndex As Integer = -1
        Public Property AllowGlyphSkinning As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ImageToTextAlignment As Object
    End Class
End Namespace
