' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.TileViewColumn (a column of a tile view).
Namespace DevExpress.XtraGrid.Columns
    Public Class TileViewColumn
        Inherits GridColumn
    End Class
End Namespace
