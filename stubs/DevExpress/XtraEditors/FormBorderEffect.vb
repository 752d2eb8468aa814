' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FormBorderEffect (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum
End Namespace
