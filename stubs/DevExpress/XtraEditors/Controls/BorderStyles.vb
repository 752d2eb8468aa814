' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.BorderStyles (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
        [Default]
    End Enum
End Namespace
