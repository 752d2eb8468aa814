' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar (settings of a zoom track bar).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Property SmallChange As Integer = 1
        Public Property LargeChange As Integer = 5
        Public Property Middle As Integer
        Public Property ScrollThumbStyle As Integer
        Public Property SnapToMiddle As Integer
        Public Property AllowUseMiddleValue As Boolean
    End Class
End Namespace
