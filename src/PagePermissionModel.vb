''' <summary>
''' Holds one item's identifier, name, parent identifier and checked flag, which the constructor
''' sets in one call and which stay writable afterward.
''' </summary>
Public Class PagePermissionModel

    Public Property qItemId As String
    Public Property ItemName As String
    Public Property ParentId As String
    Public Property IsChecked As Boolean

    Public Sub New(_qItemId As String, _ItemName As String, _ParentId As String, _isChecked As Boolean)
        qItemId = _qItemId
        ItemName = _ItemName
        ParentId = _ParentId
        IsChecked = _isChecked
    End Sub
End Class
