' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.LabelControlImageOptions (a label's image settings, kept).
Imports System.Drawing

Namespace DevExpress.XtraEditors
    Public Class LabelControlImageOptions
        Public Property Image As Image
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property ImageList As Object
        Public Property ImageIndex As Integer = -1
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class
End Namespace
