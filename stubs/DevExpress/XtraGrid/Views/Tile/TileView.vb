' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Tile.TileView (tiles over the data; shown as rows in the grid).
Namespace DevExpress.XtraGrid.Views.Tile
    Public Class TileView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView

        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles()
        Public ReadOnly Property ColumnSet As New TileViewColumnSet()
        Public ReadOnly Property TileTemplate As New TileViewItemElementCollection()

        Protected Friend Overrides Function CreateColumn() As DevExpress.XtraGrid.Columns.GridColumn
            Return New DevExpress.XtraGrid.Columns.TileViewColumn()
        End Function

        ''' <summary>
        ''' Copies the base view's hit result instead of testing tile bounds as the real TileView
        ''' does.
        ''' </summary>
        Public Shadows Function CalcHitInfo(pt As System.Drawing.Point) As DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewHitInfo
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = MyBase.CalcHitInfo(pt)
            Return New DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewHitInfo() With {.RowHandle = hi.RowHandle, .Column = hi.Column, .HitPoint = hi.HitPoint, .HitTest = hi.HitTest, .View = Me}
        End Function
    End Class
End Namespace
