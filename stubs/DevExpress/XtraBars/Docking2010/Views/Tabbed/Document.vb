' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.Views.Tabbed.Document.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    Public Class Document
        Inherits BaseDocument

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Properties As New DocumentProperties()
    End Class
End Namespace
