' Stand-in for the typed dataset DsProRskMo of the RS_LimitEngine service reference (its tables are in DsProRskMo.TABLE.vb).
Namespace RS_LimitEngine

    Partial Public Class DsProRskMo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProRskMo"
        End Sub

    End Class

End Namespace
