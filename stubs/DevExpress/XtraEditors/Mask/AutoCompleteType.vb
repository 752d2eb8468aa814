' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Mask.AutoCompleteType (enumeration).
Namespace DevExpress.XtraEditors.Mask
    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum
End Namespace
