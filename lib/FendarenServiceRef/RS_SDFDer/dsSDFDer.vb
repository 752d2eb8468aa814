' Stand-in for the typed dataset dsSDFDer of the RS_SDFDer service reference (its tables are in dsSDFDer.TABLE.vb).
Namespace RS_SDFDer

    Partial Public Class dsSDFDer
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFDer"
        End Sub

    End Class

End Namespace
