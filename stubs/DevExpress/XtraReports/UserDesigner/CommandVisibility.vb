' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UserDesigner.CommandVisibility.
Namespace DevExpress.XtraReports.UserDesigner
    Public Enum CommandVisibility
        None = 0
        Verb = 1
        ContextMenu = 2
        All = 3
    End Enum
End Namespace
