' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ConnectionInfo, the database logon the caller gives a report; it is kept, no database is opened.
Namespace CrystalDecisions.Shared
    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
        Public Property IntegratedSecurity As Boolean
    End Class
End Namespace
