' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.ButtonEventArgs.
Namespace DevExpress.XtraBars.Docking2010
    Public Class ButtonEventArgs
        Inherits BaseButtonEventArgs

        Public Sub New(button As IButton)
            MyBase.New(button)
        End Sub
    End Class
End Namespace
