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
        Public ReadOnly Property Panels As New DockPanelCollection()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing Then Return
            For Each p In RootPanels
                p.DockManager = Me
                If Not Panels.Contains(p) Then Panels.Add(p)
                If p.Parent Is Nothing Then Form.Controls.Add(p)
            Next
            For Each p In HiddenPanels
                p.DockManager = Me
                If Not Panels.Contains(p) Then Panels.Add(p)
                p.Visibility = DockVisibility.Hidden
                If p.Parent Is Nothing Then Form.Controls.Add(p)
            Next
        End Sub

        Public Function AddPanel(dock As DockingStyle) As DockPanel
            Dim p As New DockPanel() With {.Dock = dock, .DockManager = Me}
            RootPanels.Add(p)
            Panels.Add(p)
            If Form IsNot Nothing Then Form.Controls.Add(p)
            Return p
        End Function
    End Class
End Namespace
