' Stand-in for the typed dataset dsSDFCash of the RS_SDFCash service reference (its tables are in dsSDFCash.TABLE.vb).
Namespace RS_SDFCash

    Partial Public Class dsSDFCash
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFCash"
        End Sub

    End Class

End Namespace
