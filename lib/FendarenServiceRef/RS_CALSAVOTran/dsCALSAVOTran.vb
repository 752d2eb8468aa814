' Stand-in for the typed dataset dsCALSAVOTran of the RS_CALSAVOTran service reference (its tables are in dsCALSAVOTran.TABLE.vb).
Namespace RS_CALSAVOTran

    Partial Public Class dsCALSAVOTran
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsCALSAVOTran"
        End Sub

    End Class

End Namespace
