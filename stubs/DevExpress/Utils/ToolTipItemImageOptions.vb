' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipItemImageOptions.
Imports System.Drawing

Namespace DevExpress.Utils
    Public Class ToolTipItemImageOptions
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
    End Class
End Namespace
