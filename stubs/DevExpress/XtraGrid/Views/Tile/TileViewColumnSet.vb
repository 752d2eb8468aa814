' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Tile.TileViewColumnSet (which columns play which part of a tile).
Namespace DevExpress.XtraGrid.Views.Tile
    Public Class TileViewColumnSet
        Public Property CheckedColumn As DevExpress.XtraGrid.Columns.GridColumn
    End Class
End Namespace
