' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarCollection.
Namespace DevExpress.XtraBars
    Public Class BarCollection
        Inherits System.Collections.ObjectModel.Collection(Of Bar)

        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
    End Class
End Namespace
