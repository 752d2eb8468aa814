' Stand-in for the typed dataset DsProGenFo of the RS_UtilityService service reference (its tables are in DsProGenFo.TABLE.vb).
Namespace RS_UtilityService

    Partial Public Class DsProGenFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenFo"
        End Sub

    End Class

End Namespace
