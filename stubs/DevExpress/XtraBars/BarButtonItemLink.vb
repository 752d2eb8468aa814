' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarButtonItemLink.
Namespace DevExpress.XtraBars
    Public Class BarButtonItemLink
        Inherits BarItemLink

        Public Sub New(item As BarItem)
            MyBase.New(item)
        End Sub
    End Class
End Namespace
