' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarStaticItem (a caption shown in a bar).
Namespace DevExpress.XtraBars
    Public Class BarStaticItem
        Inherits BarItem

        Public Property AutoSize As Object
        Public Property TextAlignment As System.Drawing.StringAlignment

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarStaticItemLink(Me)
        End Function
    End Class
End Namespace
