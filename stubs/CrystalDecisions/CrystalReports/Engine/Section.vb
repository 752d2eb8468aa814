' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.Section.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Section
        Public ReadOnly Property ReportObjects As New ReportObjects()
    End Class
End Namespace
