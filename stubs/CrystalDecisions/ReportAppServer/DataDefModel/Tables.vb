' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.DataDefModel.Tables.
Namespace CrystalDecisions.ReportAppServer.DataDefModel
    Public Class Tables
        Inherits List(Of Table)
    End Class
End Namespace
