' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.DataDefModel.ConnectionInfo.
Namespace CrystalDecisions.ReportAppServer.DataDefModel
    Public Class ConnectionInfo
        Public Property Attributes As PropertyBag
        Public Property Kind As CrConnectionInfoKindEnum
        Public Property UserName As String
        Public Property Password As String
    End Class
End Namespace
