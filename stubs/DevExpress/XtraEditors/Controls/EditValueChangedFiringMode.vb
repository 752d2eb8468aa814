' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.EditValueChangedFiringMode (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum
End Namespace
