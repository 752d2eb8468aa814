' Stand-in for the typed dataset DsProUTFFo of the RS_RadarUTF service reference (its tables are in DsProUTFFo.TABLE.vb).
Namespace RS_RadarUTF

    Partial Public Class DsProUTFFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProUTFFo"
        End Sub

    End Class

End Namespace
