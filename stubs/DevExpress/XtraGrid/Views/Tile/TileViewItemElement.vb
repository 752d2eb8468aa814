' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Tile.TileViewItemElement (one element of the tile template, kept as set).
Namespace DevExpress.XtraGrid.Views.Tile
    Public Class TileViewItemElement
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Text As String = ""
        Public Property AnchorAlignment As DevExpress.Utils.AnchorAlignment
        Public Property AnchorElementIndex As Integer = -1
        Public Property AnchorIndent As Integer
        Public Property AnchorOffset As System.Drawing.Point
        Public Property AnimateTransition As DevExpress.Utils.DefaultBoolean
        Public Property TextAlignment As DevExpress.XtraEditors.TileItemContentAlignment
        Public ReadOnly Property Appearance As New TileViewItemElementAppearances()
        Public ReadOnly Property ImageOptions As New TileViewItemElementImageOptions()
    End Class
End Namespace
