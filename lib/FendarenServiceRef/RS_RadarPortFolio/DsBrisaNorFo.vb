' Stand-in for the typed dataset DsBrisaNorFo of the RS_RadarPortFolio service reference (its tables are in DsBrisaNorFo.TABLE.vb).
Namespace RS_RadarPortFolio

    Partial Public Class DsBrisaNorFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsBrisaNorFo"
        End Sub

    End Class

End Namespace
