' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.Table, a table of a report; its logon is kept.
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Table
        ''' <summary>No .rpt is read: the one table of a report is called Table.</summary>
        Public Property Name As String = "Table"
        Public Property LogOnInfo As New TableLogOnInfo()

        Public Sub ApplyLogOnInfo(logonInfo As TableLogOnInfo)
            Me.LogOnInfo = logonInfo
        End Sub
    End Class
End Namespace
