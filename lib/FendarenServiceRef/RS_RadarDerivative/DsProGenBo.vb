' Stand-in for the typed dataset DsProGenBo of the RS_RadarDerivative service reference (its tables are in DsProGenBo.TABLE.vb).
Namespace RS_RadarDerivative

    Partial Public Class DsProGenBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenBo"
        End Sub

    End Class

End Namespace
