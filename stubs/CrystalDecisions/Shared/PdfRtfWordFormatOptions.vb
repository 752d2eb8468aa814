' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.PdfRtfWordFormatOptions.
Namespace CrystalDecisions.Shared
    Public Class PdfRtfWordFormatOptions
    End Class
End Namespace
