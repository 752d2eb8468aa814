' Stand-in for the typed dataset DsProEqtFo of the RS_RadarStock service reference (its tables are in DsProEqtFo.TABLE.vb).
Namespace RS_RadarStock

    Partial Public Class DsProEqtFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProEqtFo"
        End Sub

    End Class

End Namespace
