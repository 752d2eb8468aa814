' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridMenuType (which menu the grid shows).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMenuType
        User
        Column
        Group
        Row
        Summary
    End Enum
End Namespace
