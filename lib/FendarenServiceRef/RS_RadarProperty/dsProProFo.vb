' Stand-in for the typed dataset dsProProFo of the RS_RadarProperty service reference (its tables are in dsProProFo.TABLE.vb).
Namespace RS_RadarProperty

    Partial Public Class dsProProFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsProProFo"
        End Sub

    End Class

End Namespace
