' Stand-in for the typed dataset dsSDFCash of the RS_SDFTran service reference (its tables are in dsSDFCash.TABLE.vb).
Namespace RS_SDFTran

    Partial Public Class dsSDFCash
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFCash"
        End Sub

    End Class

End Namespace
