' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Tile.TileViewOptionsTiles (tile settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Tile
    ''' <summary>
    ''' Lacks real options such as IndentBetweenItems and LayoutMode.
    ''' </summary>
    Public Class TileViewOptionsTiles
        Public Property HorizontalContentAlignment As DevExpress.Utils.HorzAlignment
        Public Property VerticalContentAlignment As DevExpress.Utils.VertAlignment
        Public Property ItemPadding As System.Windows.Forms.Padding
        Public Property ItemSize As System.Drawing.Size
        Public Property Orientation As System.Windows.Forms.Orientation
        Public Property RowCount As Integer
        Public Property ShowGroupText As Boolean = True
    End Class
End Namespace
