' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FlyoutPanelButtonClickEventArgs.
Namespace DevExpress.Utils
    Public Class FlyoutPanelButtonClickEventArgs
        Inherits EventArgs

        Public Sub New(button As PeekFormButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As PeekFormButton
    End Class
End Namespace
