' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.FixedStyle.
Namespace DevExpress.XtraGrid.Columns
    Public Enum FixedStyle
        None
        Left
        Right
    End Enum
End Namespace
