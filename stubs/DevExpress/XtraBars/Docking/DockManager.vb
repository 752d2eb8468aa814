' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.DockManager, which puts its root panels on its form.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form As ContainerControl
        Public ReadOnly Property RootPanels As New DockPanelCollection()
        Public ReadOnly Property HiddenPanels As New DockPanelCollection()
        Public ReadOnly Property TopZIndexControls As New List(Of String)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing Then Return
            For Each p In RootPanels
                p.DockManager = Me
                If p.Parent Is Nothing Then Form.Controls.Add(p)
                ' A panel docked as a tabbed document fills the room the other panels leave.
                If p.DockedAsTabbedDocument Then
                    p.Dock = DockingStyle.Fill
                    p.BringToFront()
                End If
            Next
            For Each p In HiddenPanels
                p.DockManager = Me
                p.Visibility = DockVisibility.Hidden
                If p.Parent Is Nothing Then Form.Controls.Add(p)
            Next
        End Sub
    End Class
End Namespace
