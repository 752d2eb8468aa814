' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FlyoutPanelButtonPanelLocation.
Namespace DevExpress.Utils
    Public Enum FlyoutPanelButtonPanelLocation
        Top
        Bottom
    End Enum
End Namespace
