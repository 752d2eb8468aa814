' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Win.IPopupControl (an editor with a drop-down window).
Imports System.Windows.Forms

Namespace DevExpress.Utils.Win
    Public Interface IPopupControl
        ReadOnly Property PopupWindow As Control
    End Interface
End Namespace
