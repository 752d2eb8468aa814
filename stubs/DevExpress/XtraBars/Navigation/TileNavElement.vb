' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.TileNavElement.
Namespace DevExpress.XtraBars.Navigation
    Public Class TileNavElement
        Inherits NavElement

        Public Property GroupName As String = ""
        Public Property OwnerCollection As Object
        Public ReadOnly Property Tile As New TileNavTile()
    End Class
End Namespace
