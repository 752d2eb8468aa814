' Stand-in for the typed dataset DsProGenGST of the RS_RadarPortFolio service reference (its tables are in DsProGenGST.TABLE.vb).
Namespace RS_RadarPortFolio

    Partial Public Class DsProGenGST
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenGST"
        End Sub

    End Class

End Namespace
