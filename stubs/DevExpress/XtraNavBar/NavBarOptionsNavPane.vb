' Stand-in for the DevExpress WinForms suite: the navigation pane options of a NavBarControl (kept, not applied).
Namespace DevExpress.XtraNavBar
    Public Class NavBarOptionsNavPane
        Public Property ExpandedWidth As Integer
        Public Property ShowOverflowPanel As Boolean = True
    End Class
End Namespace
