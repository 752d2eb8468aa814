' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.ReportDefinition, the report's layout: no .rpt is read, so it holds no sections.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections()
    End Class
End Namespace
