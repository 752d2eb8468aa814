' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonPageGroupItemLinkCollection.
Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPageGroupItemLinkCollection
        Inherits BarItemLinkCollection

        Public Sub New(group As RibbonPageGroup)
            PageGroup = group
        End Sub

        Public ReadOnly Property PageGroup As RibbonPageGroup
    End Class
End Namespace
