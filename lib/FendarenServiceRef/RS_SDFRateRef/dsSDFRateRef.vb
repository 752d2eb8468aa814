' Stand-in for the typed dataset dsSDFRateRef of the RS_SDFRateRef service reference (its tables are in dsSDFRateRef.TABLE.vb).
Namespace RS_SDFRateRef

    Partial Public Class dsSDFRateRef
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFRateRef"
        End Sub

    End Class

End Namespace
