' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.DataDefModel.PropertyBag.
Namespace CrystalDecisions.ReportAppServer.DataDefModel
    Public Class PropertyBag
        Inherits Dictionary(Of String, Object)
    End Class
End Namespace
