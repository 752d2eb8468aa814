' Stand-in for the typed dataset dsProRskPa of the RS_RadarDerivative service reference (its tables are in dsProRskPa.TABLE.vb).
Namespace RS_RadarDerivative

    Partial Public Class dsProRskPa
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsProRskPa"
        End Sub

    End Class

End Namespace
