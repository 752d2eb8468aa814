' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ExcelFormatOptions; it keeps what is set.
Namespace CrystalDecisions.Shared
    Public Class ExcelFormatOptions
        Public Property ExportPageBreaksForEachPage As Boolean
        Public Property ExportPageHeadersAndFooters As ExportPageAreaKind
    End Class
End Namespace
