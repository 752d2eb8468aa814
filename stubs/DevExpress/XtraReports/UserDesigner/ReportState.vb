' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UserDesigner.ReportState.
Namespace DevExpress.XtraReports.UserDesigner
    Public Enum ReportState
        None = 0
        Opening = 1
        Opened = 2
        Changed = 3
        Saved = 4
        Closing = 5
    End Enum
End Namespace
