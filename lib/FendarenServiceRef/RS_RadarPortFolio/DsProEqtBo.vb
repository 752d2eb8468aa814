' Stand-in for the typed dataset DsProEqtBo of the RS_RadarPortFolio service reference (its tables are in DsProEqtBo.TABLE.vb).
Namespace RS_RadarPortFolio

    Partial Public Class DsProEqtBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProEqtBo"
        End Sub

    End Class

End Namespace
