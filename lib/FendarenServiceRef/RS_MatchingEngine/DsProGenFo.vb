' Stand-in for the typed dataset DsProGenFo of the RS_MatchingEngine service reference (its tables are in DsProGenFo.TABLE.vb).
Namespace RS_MatchingEngine

    Partial Public Class DsProGenFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenFo"
        End Sub

    End Class

End Namespace
