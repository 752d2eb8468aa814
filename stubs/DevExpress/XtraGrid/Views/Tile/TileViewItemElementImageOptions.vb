' Stand-in for the DevExpress grid suite: the image settings of a tile element, kept as set.
Namespace DevExpress.XtraGrid.Views.Tile
    Public Class TileViewItemElementImageOptions
        Public Property ImageAlignment As DevExpress.XtraEditors.TileItemContentAlignment
        Public Property Image As System.Drawing.Image
    End Class
End Namespace
