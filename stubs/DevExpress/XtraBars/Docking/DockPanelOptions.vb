' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.DockPanelOptions (kept, not applied).
Namespace DevExpress.XtraBars.Docking
    Public Class DockPanelOptions
        Public Property AllowFloating As Boolean = True
        Public Property FloatOnDblClick As Boolean = True
        Public Property ResizeDirection As Helpers.ResizeDirection = Helpers.ResizeDirection.All
        Public Property ShowAutoHideButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class
End Namespace
