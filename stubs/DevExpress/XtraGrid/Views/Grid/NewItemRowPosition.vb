' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum
End Namespace
