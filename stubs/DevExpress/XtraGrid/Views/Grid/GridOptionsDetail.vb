' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsDetail (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsDetail
        Public Property AllowExpandEmptyDetails As Boolean = True
        Public Property AllowZoomDetail As Boolean = True
        Public Property EnableDetailToolTip As Boolean = True
        Public Property EnableMasterViewMode As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
        Public Property SmartDetailExpand As Boolean = True
        Public Property SmartDetailExpandButtonMode As DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode
        Public Property SmartDetailHeight As Boolean
    End Class
End Namespace
