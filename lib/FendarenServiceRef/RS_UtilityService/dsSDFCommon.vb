' Stand-in for the typed dataset dsSDFCommon of the RS_UtilityService service reference (its tables are in dsSDFCommon.TABLE.vb).
Namespace RS_UtilityService

    Partial Public Class dsSDFCommon
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFCommon"
        End Sub

    End Class

End Namespace
