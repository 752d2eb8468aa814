' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.TableLogOnInfo.
Namespace CrystalDecisions.Shared
    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo()
    End Class
End Namespace
