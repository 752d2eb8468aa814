' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.DockPanelCollection.
Namespace DevExpress.XtraBars.Docking
    Public Class DockPanelCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockPanel)

        Public Sub AddRange(panels As DockPanel())
            For Each p In panels
                Add(p)
            Next
        End Sub
    End Class
End Namespace
