' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.NavElementEventArgs.
Namespace DevExpress.XtraBars.Navigation
    Public Class NavElementEventArgs
        Inherits EventArgs

        Public Sub New(element As NavElement)
            Me.Element = element
        End Sub

        Public ReadOnly Property Element As NavElement
    End Class
End Namespace
