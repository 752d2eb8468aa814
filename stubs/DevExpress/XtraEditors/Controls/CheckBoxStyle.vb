' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.CheckBoxStyle (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum CheckBoxStyle
        [Default]
        Office2003
        SvgRadioItem1
        SvgToggle1
    End Enum
End Namespace
