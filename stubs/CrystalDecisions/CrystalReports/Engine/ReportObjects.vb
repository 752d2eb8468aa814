' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.ReportObjects.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportObjects
        Inherits List(Of ReportObject)
    End Class
End Namespace
