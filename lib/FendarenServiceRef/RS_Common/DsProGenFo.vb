' Stand-in for the typed dataset DsProGenFo of the RS_Common service reference (its tables are in DsProGenFo.TABLE.vb).
Namespace RS_Common

    Partial Public Class DsProGenFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenFo"
        End Sub

    End Class

End Namespace
