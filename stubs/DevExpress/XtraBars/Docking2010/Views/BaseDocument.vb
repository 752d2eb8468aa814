' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.Views.BaseDocument.
Imports System.ComponentModel
Imports System.Drawing

Namespace DevExpress.XtraBars.Docking2010.Views
    Public Class BaseDocument
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Caption As String = ""
        Public Property ControlName As String = ""
        Public Property FloatLocation As Point
        Public Property FloatSize As Size

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
