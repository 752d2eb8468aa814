' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsFind (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property FindFilterColumns As String = ""
        Public Property ShowCloseButton As Boolean = True
    End Class
End Namespace
