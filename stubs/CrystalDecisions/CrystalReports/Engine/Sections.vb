' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.Sections.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Sections
        Inherits List(Of Section)
    End Class
End Namespace
