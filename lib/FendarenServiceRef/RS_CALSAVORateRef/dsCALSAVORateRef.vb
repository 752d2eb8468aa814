' Stand-in for the typed dataset dsCALSAVORateRef of the RS_CALSAVORateRef service reference (its tables are in dsCALSAVORateRef.TABLE.vb).
Namespace RS_CALSAVORateRef

    Partial Public Class dsCALSAVORateRef
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsCALSAVORateRef"
        End Sub

    End Class

End Namespace
