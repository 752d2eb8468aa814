' Stand-in for the DevExpress WinForms suite: the empty-area image options of a ribbon (kept, not drawn).
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonEmptyAreaImageOptions
        Public Property ImagePadding As Padding
        Public Property Image As System.Drawing.Image
    End Class
End Namespace
