' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.HKeyPrefix.
Namespace DevExpress.Utils
    Public Enum HKeyPrefix
        [Default]
        None
        Show
        Hide
    End Enum
End Namespace
