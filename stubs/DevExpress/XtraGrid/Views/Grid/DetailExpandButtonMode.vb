' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DetailExpandButtonMode
        [Default]
        AlwaysEnabled
        CheckAllDetails
        CheckDefaultDetail
    End Enum
End Namespace
