' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.TileNavSubItem.
Namespace DevExpress.XtraBars.Navigation
    Public Class TileNavSubItem
        Inherits TileNavElement
    End Class
End Namespace
