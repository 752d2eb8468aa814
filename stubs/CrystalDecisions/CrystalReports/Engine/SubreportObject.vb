' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.SubreportObject.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class SubreportObject
        Inherits ReportObject

        Public Property SubreportName As String = ""

        Public Function OpenSubreport(subreportName As String) As ReportDocument
            ' A new empty report, not the subreport the main report holds.
            Return New ReportDocument() With {.Name = subreportName}
        End Function
    End Class
End Namespace
