' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsEditForm (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer = 0
    End Class
End Namespace
