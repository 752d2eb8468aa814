' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Behaviors.BehaviorManager (no behaviours attached).
Imports System.ComponentModel

Namespace DevExpress.Utils.Behaviors
    ''' <summary>
    ''' Attaches no behaviours to controls, unlike DevExpress.
    ''' </summary>
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
