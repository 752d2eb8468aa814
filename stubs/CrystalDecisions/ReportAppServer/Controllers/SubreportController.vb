' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.Controllers.SubreportController.
Imports CrystalDecisions.ReportAppServer.DataDefModel

Namespace CrystalDecisions.ReportAppServer.Controllers
    Public Class SubreportController
        ''' <summary>
        ''' A new empty database on each call, so no subreport tables are listed.
        ''' </summary>
        Public Function GetSubreportDatabase(subreportName As String) As Database
            Return New Database()
        End Function

        Public Sub SetTableLocation(subreportName As String, curTable As Table, newTable As Table)
        End Sub
    End Class
End Namespace
