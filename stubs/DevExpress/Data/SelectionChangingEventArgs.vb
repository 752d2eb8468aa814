' Stand-in for the DevExpress grid suite's DevExpress.Data.SelectionChangingEventArgs (event data).
Namespace DevExpress.Data
    Public Class SelectionChangingEventArgs
        Inherits SelectionChangedEventArgs

        Public Sub New(action As System.ComponentModel.CollectionChangeAction, controllerRow As Integer)
            MyBase.New(action, controllerRow)
        End Sub
        Public Property Cancel As Boolean
    End Class
End Namespace
