' Stand-in for the typed dataset dsProBndFo of the RS_RadarBond service reference (its tables are in dsProBndFo.TABLE.vb).
Namespace RS_RadarBond

    Partial Public Class dsProBndFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsProBndFo"
        End Sub

    End Class

End Namespace
