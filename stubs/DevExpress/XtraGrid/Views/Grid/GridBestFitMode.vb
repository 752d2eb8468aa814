' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridBestFitMode.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridBestFitMode
        [Default]
        Fast
        Full
    End Enum
End Namespace
