' Stand-in for the typed dataset dsSDFDer of the RS_SDFTran service reference (its tables are in dsSDFDer.TABLE.vb).
Namespace RS_SDFTran

    Partial Public Class dsSDFDer
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFDer"
        End Sub

    End Class

End Namespace
