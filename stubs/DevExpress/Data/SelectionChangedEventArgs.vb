' Stand-in for the DevExpress grid suite's DevExpress.Data.SelectionChangedEventArgs (event data).
Namespace DevExpress.Data
    Public Class SelectionChangedEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(action As System.ComponentModel.CollectionChangeAction, controllerRow As Integer)
            Me.Action = action
            Me.ControllerRow = controllerRow
        End Sub

        Public Property Action As System.ComponentModel.CollectionChangeAction
        Public Property ControllerRow As Integer
    End Class
End Namespace
