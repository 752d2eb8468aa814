' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest (what lies under a point).
Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Friend Enum GridHitTest
        None
        RowCell
        RowIndicator
        Column
        ColumnPanel
        Footer
        EmptyRow
    End Enum
End Namespace
