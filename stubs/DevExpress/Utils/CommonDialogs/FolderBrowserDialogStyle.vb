' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.CommonDialogs.FolderBrowserDialogStyle.
Namespace DevExpress.Utils.CommonDialogs
    Public Enum FolderBrowserDialogStyle
        [Default]
        Compact
        Wide
    End Enum
End Namespace
