' Stand-in for the typed dataset dsCALSAVOSystem of the RS_CALSAVOSystem service reference (its tables are in dsCALSAVOSystem.TABLE.vb).
Namespace RS_CALSAVOSystem

    Partial Public Class dsCALSAVOSystem
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsCALSAVOSystem"
        End Sub

    End Class

End Namespace
