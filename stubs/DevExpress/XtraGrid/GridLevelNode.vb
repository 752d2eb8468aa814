' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridLevelNode (a detail level: relation name and its view).
Namespace DevExpress.XtraGrid
    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public Property LevelTemplate As DevExpress.XtraGrid.Views.Base.BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class
End Namespace
