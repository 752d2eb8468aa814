' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.Views.BaseView.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking2010.Views
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Documents As New BaseDocumentCollection()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
