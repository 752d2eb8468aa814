' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions (image settings of a panel button, kept).
Namespace DevExpress.XtraEditors.ButtonsPanelControl
    Public Class ButtonImageOptions
        Public Property Image As System.Drawing.Image
        Public Property EnableTransparency As Boolean = True
        Public Property Location As DevExpress.XtraEditors.ImageLocation
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageSize As System.Drawing.Size
        Public Property ImageToTextAlignment As DevExpress.XtraEditors.ImageAlignToText
        Public ReadOnly Property ImageUri As New DevExpress.Utils.DxImageUri()
    End Class
End Namespace
