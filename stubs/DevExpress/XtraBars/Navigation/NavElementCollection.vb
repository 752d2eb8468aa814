' Stand-in for the DevExpress WinForms suite: a collection of navigation elements.
Namespace DevExpress.XtraBars.Navigation
    Public Class NavElementCollection(Of T As NavElement)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(elements As T())
            For Each e In elements
                Add(e)
            Next
        End Sub
    End Class
End Namespace
