' Stand-in for the typed dataset dsSDFCompliance of the RS_SDFTran service reference (its tables are in dsSDFCompliance.TABLE.vb).
Namespace RS_SDFTran

    Partial Public Class dsSDFCompliance
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFCompliance"
        End Sub

    End Class

End Namespace
