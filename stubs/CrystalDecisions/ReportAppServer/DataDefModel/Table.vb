' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.DataDefModel.Table.
Namespace CrystalDecisions.ReportAppServer.DataDefModel
    Public Class Table
        Public Property ConnectionInfo As ConnectionInfo
        Public Property Name As String
        Public Property QualifiedName As String
        Public Property [Alias] As String
    End Class
End Namespace
