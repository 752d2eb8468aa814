' Stand-in for the typed dataset dsSDFSystem of the RS_UtilityService service reference (its tables are in dsSDFSystem.TABLE.vb).
Namespace RS_UtilityService

    Partial Public Class dsSDFSystem
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFSystem"
        End Sub

    End Class

End Namespace
