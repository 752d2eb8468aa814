' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.ColumnFilterInfo (a column's filter condition).
Namespace DevExpress.XtraGrid.Columns
    Public Class ColumnFilterInfo
        Public Sub New()
        End Sub

        Public Sub New(filterString As String)
            Me.FilterString = filterString
        End Sub

        Public Sub New(type As ColumnFilterType, filterString As String)
            Me.Type = type
            Me.FilterString = filterString
        End Sub

        Public Sub New(type As ColumnFilterType, value As Object, filterString As String)
            Me.Type = type
            Me.Value = value
            Me.FilterString = filterString
        End Sub

        Public Property Type As ColumnFilterType = ColumnFilterType.Value
        Public Property Value As Object
        Public Property FilterString As String = ""

        Public Sub Clear()
            Value = Nothing
            FilterString = ""
        End Sub
    End Class
End Namespace
