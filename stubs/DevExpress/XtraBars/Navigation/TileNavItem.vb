' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.TileNavItem (an item with sub items).
Namespace DevExpress.XtraBars.Navigation
    Public Class TileNavItem
        Inherits TileNavElement

        Public ReadOnly Property SubItems As New NavElementCollection(Of TileNavSubItem)
    End Class
End Namespace
