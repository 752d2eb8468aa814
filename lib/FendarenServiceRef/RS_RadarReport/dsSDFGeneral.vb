' Stand-in for the typed dataset dsSDFGeneral of the RS_RadarReport service reference (its tables are in dsSDFGeneral.TABLE.vb).
Namespace RS_RadarReport

    Partial Public Class dsSDFGeneral
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFGeneral"
        End Sub

    End Class

End Namespace
