' Stand-in for the DevExpress grid suite: a column header's image settings, kept as set.
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnImageOptions
        Public Property Image As System.Drawing.Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property Alignment As System.Drawing.StringAlignment
    End Class
End Namespace
