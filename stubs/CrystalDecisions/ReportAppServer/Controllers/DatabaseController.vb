' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.Controllers.DatabaseController.
Imports CrystalDecisions.ReportAppServer.DataDefModel

Namespace CrystalDecisions.ReportAppServer.Controllers
    Public Class DatabaseController
        Public ReadOnly Property Database As New Database()

        Public Sub SetTableLocation(curTable As Table, newTable As Table)
            ' Replaces only a table already in this list, which starts empty.
            Dim i = Database.Tables.IndexOf(curTable)
            If i >= 0 Then Database.Tables(i) = newTable
        End Sub
    End Class
End Namespace
