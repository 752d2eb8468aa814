' Stand-in for the typed dataset DsProDevBo of the RS_RadarDerivative service reference (its tables are in DsProDevBo.TABLE.vb).
Namespace RS_RadarDerivative

    Partial Public Class DsProDevBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProDevBo"
        End Sub

    End Class

End Namespace
