' Stand-in for the DevExpress WinForms suite: the tile of a navigation element (kept, not drawn).
Namespace DevExpress.XtraBars.Navigation
    Public Class TileNavTile
        Public Property Name As String = ""
        Public ReadOnly Property DropDownOptions As New TileNavTileDropDownOptions()
        Public ReadOnly Property Elements As New List(Of Object)
    End Class
End Namespace
