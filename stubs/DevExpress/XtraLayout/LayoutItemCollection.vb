' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.LayoutItemCollection.
Namespace DevExpress.XtraLayout
    Public Class LayoutItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)

        Public Sub AddRange(newItems As BaseLayoutItem())
            For Each x As BaseLayoutItem In newItems
                Add(x)
            Next
        End Sub
    End Class
End Namespace
