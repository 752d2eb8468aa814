' Stand-in for the typed dataset dsSDFCommon of the RS_SDFCommon service reference (its tables are in dsSDFCommon.TABLE.vb).
Namespace RS_SDFCommon

    Partial Public Class dsSDFCommon
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFCommon"
        End Sub

    End Class

End Namespace
