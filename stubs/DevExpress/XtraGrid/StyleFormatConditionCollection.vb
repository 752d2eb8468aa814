' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.StyleFormatConditionCollection.
Namespace DevExpress.XtraGrid
    Public Class StyleFormatConditionCollection
        Inherits System.Collections.ObjectModel.Collection(Of StyleFormatCondition)

        Public Sub AddRange(items As StyleFormatCondition())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class
End Namespace
