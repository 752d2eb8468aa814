' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.DataDefModel.Database (no
' .rpt is read, so it lists no tables).
Namespace CrystalDecisions.ReportAppServer.DataDefModel
    Public Class Database
        Public ReadOnly Property Tables As New Tables()
    End Class
End Namespace
