' Stand-in for the typed dataset dsCALSAVOGeneral of the RS_UtilityService service reference (its tables are in dsCALSAVOGeneral.TABLE.vb).
Namespace RS_UtilityService

    Partial Public Class dsCALSAVOGeneral
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsCALSAVOGeneral"
        End Sub

    End Class

End Namespace
