' Stand-in for the DevExpress grid suite: a tile view's template elements.
Namespace DevExpress.XtraGrid.Views.Tile
    Public Class TileViewItemElementCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileViewItemElement)
    End Class
End Namespace
