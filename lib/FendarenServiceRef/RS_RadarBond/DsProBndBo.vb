' Stand-in for the typed dataset DsProBndBo of the RS_RadarBond service reference (its tables are in DsProBndBo.TABLE.vb).
Namespace RS_RadarBond

    Partial Public Class DsProBndBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProBndBo"
        End Sub

    End Class

End Namespace
