' Stand-in for the DevExpress WinForms suite: DevExpress.LookAndFeel.LookAndFeelStyle.
Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum
End Namespace
