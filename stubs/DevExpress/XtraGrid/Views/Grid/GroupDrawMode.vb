' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GroupDrawMode.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GroupDrawMode
        [Default]
        Standard
        Office2003
        Office
    End Enum
End Namespace
