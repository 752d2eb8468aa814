' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.Views.BaseDocumentCollection.
Namespace DevExpress.XtraBars.Docking2010.Views
    Public Class BaseDocumentCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseDocument)

        Public Sub AddRange(docs As BaseDocument())
            For Each d In docs
                Add(d)
            Next
        End Sub
    End Class
End Namespace
