' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ExportDestinationType.
Namespace CrystalDecisions.Shared
    Public Enum ExportDestinationType
        DiskFile = 1
    End Enum
End Namespace
