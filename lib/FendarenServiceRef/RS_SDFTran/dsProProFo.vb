' Stand-in for the typed dataset dsProProFo of the RS_SDFTran service reference (its tables are in dsProProFo.TABLE.vb).
Namespace RS_SDFTran

    Partial Public Class dsProProFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsProProFo"
        End Sub

    End Class

End Namespace
