' Stand-in for the typed dataset dsProBndFo of the RS_OmgeoAdapter service reference (its tables are in dsProBndFo.TABLE.vb).
Namespace RS_OmgeoAdapter

    Partial Public Class dsProBndFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsProBndFo"
        End Sub

    End Class

End Namespace
