' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.Database, the report's tables: one table, which keeps the logon the caller applies.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Database
        Public ReadOnly Property Tables As New Tables() From {New Table()}
    End Class
End Namespace
