' Stand-in for the typed dataset DsProEqtFo of the RS_OmgeoAdapter service reference (its tables are in DsProEqtFo.TABLE.vb).
Namespace RS_OmgeoAdapter

    Partial Public Class DsProEqtFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProEqtFo"
        End Sub

    End Class

End Namespace
