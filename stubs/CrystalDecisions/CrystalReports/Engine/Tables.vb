' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.Tables.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Tables
        Inherits List(Of Table)
    End Class
End Namespace
