' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ExportPageAreaKind.
Namespace CrystalDecisions.Shared
    Public Enum ExportPageAreaKind
        ForEachPage = 2
    End Enum
End Namespace
