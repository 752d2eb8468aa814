' Stand-in for the typed dataset DsProUTFFo of the RS_SDFTran service reference (its tables are in DsProUTFFo.TABLE.vb).
Namespace RS_SDFTran

    Partial Public Class DsProUTFFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProUTFFo"
        End Sub

    End Class

End Namespace
