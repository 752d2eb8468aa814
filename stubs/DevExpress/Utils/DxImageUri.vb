' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.DxImageUri (the name of a built-in image, kept; no image is loaded).
' Written minimal by the "editors" part for its GroupControl and button image options; the "bars" part owns it.
Namespace DevExpress.Utils
    Public Class DxImageUri
        Public Property Uri As String = ""
    End Class
End Namespace
