' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.TileNavCategory (a category of items).
Namespace DevExpress.XtraBars.Navigation
    Public Class TileNavCategory
        Inherits TileNavElement

        Public ReadOnly Property Items As New NavElementCollection(Of TileNavItem)
    End Class
End Namespace
