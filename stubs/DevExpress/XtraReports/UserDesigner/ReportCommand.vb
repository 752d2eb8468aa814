' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UserDesigner.ReportCommand.
Namespace DevExpress.XtraReports.UserDesigner
    Public Enum ReportCommand
        None = 0
        NewReport = 1
        NewReportWizard = 2
        OpenFile = 3
        SaveFile = 4
        SaveFileAs = 5
        Closing = 6
    End Enum
End Namespace
