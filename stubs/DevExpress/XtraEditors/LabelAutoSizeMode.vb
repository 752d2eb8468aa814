' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.LabelAutoSizeMode (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
End Namespace
