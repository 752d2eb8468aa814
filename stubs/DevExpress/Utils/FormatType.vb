' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FormatType.
Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        [DateTime]
        Custom
    End Enum
End Namespace
