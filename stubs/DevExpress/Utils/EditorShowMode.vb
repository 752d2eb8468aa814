' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.EditorShowMode.
Namespace DevExpress.Utils
    Public Enum EditorShowMode
        [Default]
        MouseDown
        MouseUp
        Click
        MouseDownFocused
    End Enum
End Namespace
