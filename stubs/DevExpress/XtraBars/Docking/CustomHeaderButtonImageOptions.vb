' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions.
Imports System.Drawing

Namespace DevExpress.XtraBars.Docking
    Public Class CustomHeaderButtonImageOptions
        Public Property Image As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class
End Namespace
