' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.ExportMode (enumeration).
Namespace DevExpress.XtraEditors.Repository
    Public Enum ExportMode
        [Default]
        Value
        DisplayText
        Text
    End Enum
End Namespace
