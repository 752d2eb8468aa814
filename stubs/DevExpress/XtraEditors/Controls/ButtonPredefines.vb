' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ButtonPredefines (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Undo
        Redo
        Search
        Clear
        Separator
        Combo
        DropDown
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        Ellipsis
        Delete
        Zoom
        Reload
        Repository
        Abort
        [New]
        [Default]
    End Enum
End Namespace
