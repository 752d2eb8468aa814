' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.LineLocation (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum LineLocation
        [Default]
        Top
        Bottom
        Left
        Right
        Center
    End Enum
End Namespace
