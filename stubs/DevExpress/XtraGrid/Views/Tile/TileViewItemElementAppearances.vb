' Stand-in for the DevExpress grid suite: the appearances of a tile element, kept as set.
Namespace DevExpress.XtraGrid.Views.Tile
    Public Class TileViewItemElementAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Hovered As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Selected As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
