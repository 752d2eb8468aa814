' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum
End Namespace
