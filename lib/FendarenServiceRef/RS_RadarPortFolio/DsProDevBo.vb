' Stand-in for the typed dataset DsProDevBo of the RS_RadarPortFolio service reference (its tables are in DsProDevBo.TABLE.vb).
Namespace RS_RadarPortFolio

    Partial Public Class DsProDevBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProDevBo"
        End Sub

    End Class

End Namespace
