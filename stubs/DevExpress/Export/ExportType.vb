' Stand-in for the DevExpress WinForms suite: DevExpress.Export.ExportType.
Namespace DevExpress.Export
    Public Enum ExportType
        [Default] = 0
        DataAware = 1
        WYSIWYG = 2
    End Enum
End Namespace
