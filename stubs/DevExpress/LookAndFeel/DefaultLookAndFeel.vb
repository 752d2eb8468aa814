' Stand-in for the DevExpress WinForms suite: DevExpress.LookAndFeel.DefaultLookAndFeel (the application's skin settings, kept).
Imports System.ComponentModel

Namespace DevExpress.LookAndFeel
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class
End Namespace
