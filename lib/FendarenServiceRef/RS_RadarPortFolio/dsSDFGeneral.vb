' Stand-in for the typed dataset dsSDFGeneral of the RS_RadarPortFolio service reference (its tables are in dsSDFGeneral.TABLE.vb).
Namespace RS_RadarPortFolio

    Partial Public Class dsSDFGeneral
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFGeneral"
        End Sub

    End Class

End Namespace
