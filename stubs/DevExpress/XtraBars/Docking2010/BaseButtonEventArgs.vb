' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.BaseButtonEventArgs.
Namespace DevExpress.XtraBars.Docking2010
    Public Class BaseButtonEventArgs
        Inherits EventArgs

        Public Sub New(button As IButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As IButton
    End Class
End Namespace
