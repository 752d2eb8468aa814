' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FlyoutPanelOptions (where a flyout panel opens).
Imports System.Drawing

Namespace DevExpress.Utils
    Public Class FlyoutPanelOptions
        Public Property AnchorType As Win.PopupToolWindowAnchor = Win.PopupToolWindowAnchor.TopLeft
        Public Property CloseOnOuterClick As Boolean
        Public Property Location As Point
    End Class
End Namespace
