' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridLevelNodeCollection.
Namespace DevExpress.XtraGrid
    Public Class GridLevelNodeCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As GridLevelNode())
            For Each n In nodes
                Add(n)
            Next
        End Sub

        Public Overloads Function Add(relationName As String, template As DevExpress.XtraGrid.Views.Base.BaseView) As GridLevelNode
            Dim n As New GridLevelNode() With {.RelationName = relationName, .LevelTemplate = template}
            Add(n)
            Return n
        End Function

        ''' <summary>The node of that relation name (Nothing when none).</summary>
        Default Public Overloads ReadOnly Property Item(relationName As String) As GridLevelNode
            Get
                Return Me.FirstOrDefault(Function(n) String.Equals(n.RelationName, relationName, StringComparison.Ordinal))
            End Get
        End Property
    End Class
End Namespace
