' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.EditorButtonImageOptions (image settings of an editor button).
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButtonImageOptions
        Public Sub New()
        End Sub
        Public Property Image As System.Drawing.Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property Location As DevExpress.XtraEditors.ImageLocation
        Public Property EnableTransparency As Boolean = True
        Public Property ImageToTextAlignment As DevExpress.XtraEditors.ImageAlignToText
        Public Property ImageList As Object
        Public Property ImageIndex As Integer = -1
    Public ReadOnly Property ImageUri As New DevExpress.Utils.DxImageUri()
    End Class
End Namespace
