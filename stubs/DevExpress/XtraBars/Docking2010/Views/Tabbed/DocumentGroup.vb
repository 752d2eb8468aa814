' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.Views.Tabbed.DocumentGroup.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    Public Class DocumentGroup
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Items As New List(Of Document)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
