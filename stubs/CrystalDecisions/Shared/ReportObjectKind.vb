' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ReportObjectKind.
Namespace CrystalDecisions.Shared
    Public Enum ReportObjectKind
        SubreportObject = 6
    End Enum
End Namespace
