' Stand-in for the typed dataset dsProLenBo of the RS_Transaction service reference (its tables are in dsProLenBo.TABLE.vb).
Namespace RS_Transaction

    Partial Public Class dsProLenBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsProLenBo"
        End Sub

    End Class

End Namespace
