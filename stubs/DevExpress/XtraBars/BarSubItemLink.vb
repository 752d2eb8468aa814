' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarSubItemLink.
Namespace DevExpress.XtraBars
    Public Class BarSubItemLink
        Inherits BarItemLink

        Public Sub New(item As BarItem)
            MyBase.New(item)
        End Sub
    End Class
End Namespace
