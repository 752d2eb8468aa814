' Stand-in for the typed dataset dsSDFSystem of the RS_SDFSystem service reference (its tables are in dsSDFSystem.TABLE.vb).
Namespace RS_SDFSystem

    Partial Public Class dsSDFSystem
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFSystem"
        End Sub

    End Class

End Namespace
