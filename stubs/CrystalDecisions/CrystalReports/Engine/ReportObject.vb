' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.ReportObject.
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportObject
        Public Property Kind As ReportObjectKind
    End Class
End Namespace
