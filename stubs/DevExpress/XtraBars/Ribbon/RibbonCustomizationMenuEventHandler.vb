' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonCustomizationMenuEventHandler.
Namespace DevExpress.XtraBars.Ribbon
    Public Delegate Sub RibbonCustomizationMenuEventHandler(sender As Object, e As RibbonCustomizationMenuEventArgs)
End Namespace
