' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridFormatRuleCollection.
Namespace DevExpress.XtraGrid
    Public Class GridFormatRuleCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridFormatRule)

        Public Sub AddRange(items As GridFormatRule())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class
End Namespace
