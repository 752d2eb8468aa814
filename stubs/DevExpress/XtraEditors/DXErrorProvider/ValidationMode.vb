' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ValidationMode (enumeration).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum ValidationMode
        Manual
        Auto
        None
        AutoHide
        OnControlValueChanged
        Custom
    End Enum
End Namespace
