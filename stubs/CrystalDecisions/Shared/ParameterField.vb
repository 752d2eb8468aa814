' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ParameterField, a parameter given to a report.
Namespace CrystalDecisions.Shared
    Public Class ParameterField
        Public Property Name As String = ""
        ''' <summary>Empty for the main report.</summary>
        Public Property ReportName As String = ""
        Public Property CurrentValues As New ParameterValues()
    End Class
End Namespace
