' Stand-in for the typed dataset DsProDevFo of the RS_RadarDerivative service reference (its tables are in DsProDevFo.TABLE.vb).
Namespace RS_RadarDerivative

    Partial Public Class DsProDevFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProDevFo"
        End Sub

    End Class

End Namespace
