' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.PopupCloseMode (how a popup was closed).
Namespace DevExpress.XtraEditors.Controls
    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        CloseUpKey
        ButtonClick
    End Enum
End Namespace
