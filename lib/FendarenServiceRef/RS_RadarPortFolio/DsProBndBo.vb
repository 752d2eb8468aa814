' Stand-in for the typed dataset DsProBndBo of the RS_RadarPortFolio service reference (its tables are in DsProBndBo.TABLE.vb).
Namespace RS_RadarPortFolio

    Partial Public Class DsProBndBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProBndBo"
        End Sub

    End Class

End Namespace
