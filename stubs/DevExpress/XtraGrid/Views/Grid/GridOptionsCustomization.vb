' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsCustomization (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowRowSizing As Boolean
        Public Property AllowSort As Boolean = True
    End Class
End Namespace
