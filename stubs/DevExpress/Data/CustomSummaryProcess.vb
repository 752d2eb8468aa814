' Stand-in for the DevExpress grid suite's DevExpress.Data.CustomSummaryProcess.
Namespace DevExpress.Data
    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum
End Namespace
