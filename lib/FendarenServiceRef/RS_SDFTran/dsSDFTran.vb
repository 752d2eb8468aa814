' Stand-in for the typed dataset dsSDFTran of the RS_SDFTran service reference (its tables are in dsSDFTran.TABLE.vb).
Namespace RS_SDFTran

    Partial Public Class dsSDFTran
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFTran"
        End Sub

    End Class

End Namespace
