' Stand-in for the Crystal Reports engine: CrystalDecisions.ReportAppServer.DataDefModel.CrConnectionInfoKindEnum.
Namespace CrystalDecisions.ReportAppServer.DataDefModel
    Public Enum CrConnectionInfoKindEnum
        crConnectionInfoKindCRQE = 5
    End Enum
End Namespace
