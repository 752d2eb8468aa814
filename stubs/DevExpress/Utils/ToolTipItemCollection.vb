' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipItemCollection.
Namespace DevExpress.Utils
    ''' <summary>
    ''' Add(text) builds a ToolTipItem with that text and returns it.
    ''' </summary>
    Public Class ToolTipItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseToolTipItem)

        Public Overloads Function Add(text As String) As ToolTipItem
            Dim item As New ToolTipItem() With {.Text = text}
            Add(item)
            Return item
        End Function

        Public Sub AddRange(newItems As BaseToolTipItem())
            For Each x As BaseToolTipItem In newItems
                Add(x)
            Next
        End Sub
    End Class
End Namespace
