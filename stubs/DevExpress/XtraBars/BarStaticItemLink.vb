' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarStaticItemLink.
Namespace DevExpress.XtraBars
    Public Class BarStaticItemLink
        Inherits BarItemLink

        Public Sub New(item As BarItem)
            MyBase.New(item)
        End Sub
    End Class
End Namespace
