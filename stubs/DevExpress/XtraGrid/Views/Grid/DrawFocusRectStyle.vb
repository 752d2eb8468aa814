' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum
End Namespace
