' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    Public Class TabbedView
        Inherits BaseView

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property DocumentGroups As New List(Of DocumentGroup)
        Public ReadOnly Property RootContainer As New DockingContainer()
    End Class
End Namespace
