' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.Views.Tabbed.DockingContainer (layout record, kept).
Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    Public Class DockingContainer
        Public Property Element As Object
        Public ReadOnly Property Nodes As New List(Of DockingContainer)
    End Class
End Namespace
