' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.ClientDoc.ISCDReportClientDocument.
Imports CrystalDecisions.ReportAppServer.Controllers

Namespace CrystalDecisions.ReportAppServer.ClientDoc
    ''' <summary>
    ''' A class here, though the library declares this as an interface.
    ''' </summary>
    Public Class ISCDReportClientDocument
        Public ReadOnly Property DatabaseController As New DatabaseController()
        Public ReadOnly Property SubreportController As New SubreportController()
    End Class
End Namespace
