' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.CheckEditImageOptions (the images of a check box, kept).
Namespace DevExpress.XtraEditors.Repository
    Public Class CheckEditImageOptions
        Public Property ImageIndexChecked As Integer = -1
        Public Property ImageIndexUnchecked As Integer = -1
        Public Property ImageIndexGrayed As Integer = -1
        Public Property Images As Object
        Public Property ImageChecked As System.Drawing.Image
        Public Property ImageUnchecked As System.Drawing.Image
        Public Property ImageGrayed As System.Drawing.Image
        Public Property SvgImageChecked As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageUnchecked As DevExpress.Utils.Svg.SvgImage
    End Class
End Namespace
