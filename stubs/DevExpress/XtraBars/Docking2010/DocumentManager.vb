' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.DocumentManager; a document's control
' (found by ControlName in ContainerControl) fills the space left by the docked panels.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking2010
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ContainerControl As ContainerControl
        Public Property MdiParent As Form
        Public Property View As Views.BaseView
        Public ReadOnly Property ViewCollection As New List(Of Views.BaseView)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If ContainerControl Is Nothing OrElse View Is Nothing Then Return
            For Each doc In View.Documents
                If String.IsNullOrEmpty(doc.ControlName) Then Continue For
                Dim found As Control() = ContainerControl.Controls.Find(doc.ControlName, True)
                If found.Length = 0 Then Continue For
                If TypeOf found(0) Is DevExpress.XtraBars.Docking.DockPanel Then
                    DirectCast(found(0), DevExpress.XtraBars.Docking.DockPanel).Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
                Else
                    found(0).Dock = DockStyle.Fill
                End If
                If Not String.IsNullOrEmpty(doc.Caption) Then found(0).Text = doc.Caption
            Next
        End Sub
    End Class
End Namespace
