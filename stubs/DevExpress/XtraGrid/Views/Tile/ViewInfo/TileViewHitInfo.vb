' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewHitInfo (the tile under a point).
Namespace DevExpress.XtraGrid.Views.Tile.ViewInfo
    Public Class TileViewHitInfo
        Inherits DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo

        Public ReadOnly Property InItem As Boolean
            Get
                Return InRow
            End Get
        End Property
    End Class
End Namespace
