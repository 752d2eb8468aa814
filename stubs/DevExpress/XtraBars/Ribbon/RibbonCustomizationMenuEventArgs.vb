' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonCustomizationMenuEventArgs.
Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonCustomizationMenuEventArgs
        Inherits EventArgs

        Public Sub New(menu As PopupMenu, link As BarItemLink)
            CustomizationMenu = menu
            Me.Link = link
        End Sub

        Public ReadOnly Property CustomizationMenu As PopupMenu
        Public ReadOnly Property Link As BarItemLink
        Public Property ShowCustomizationMenu As Boolean = True
    End Class
End Namespace
