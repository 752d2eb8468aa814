' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.Subreports, the subreports of a report (none, as no .rpt is read).
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Subreports
        Inherits List(Of ReportDocument)
    End Class
End Namespace
