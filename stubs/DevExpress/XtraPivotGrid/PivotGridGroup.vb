' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridGroup.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridGroup
        Public Property Caption As String
        Public Property Hierarchy As String
        Public Property ShowNewValues As Boolean
        Public ReadOnly Property Fields As New List(Of PivotGridFieldBase)
    End Class
End Namespace
