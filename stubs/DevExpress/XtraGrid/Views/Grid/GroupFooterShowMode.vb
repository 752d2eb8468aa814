' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum
End Namespace
