' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.DiskFileDestinationOptions.
Namespace CrystalDecisions.Shared
    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class
End Namespace
