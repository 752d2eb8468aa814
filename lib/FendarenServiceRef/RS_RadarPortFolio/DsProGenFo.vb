' Stand-in for the typed dataset DsProGenFo of the RS_RadarPortFolio service reference (its tables are in DsProGenFo.TABLE.vb).
Namespace RS_RadarPortFolio

    Partial Public Class DsProGenFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenFo"
        End Sub

    End Class

End Namespace
