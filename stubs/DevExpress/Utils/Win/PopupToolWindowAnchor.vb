' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Win.PopupToolWindowAnchor.
Namespace DevExpress.Utils.Win
    Public Enum PopupToolWindowAnchor
        Manual
        TopLeft
        Top
        TopRight
        Left
        Center
        Right
        BottomLeft
        Bottom
        BottomRight
        Window
    End Enum
End Namespace
