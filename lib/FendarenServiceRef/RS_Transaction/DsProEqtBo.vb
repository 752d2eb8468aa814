' Stand-in for the typed dataset DsProEqtBo of the RS_Transaction service reference (its tables are in DsProEqtBo.TABLE.vb).
Namespace RS_Transaction

    Partial Public Class DsProEqtBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProEqtBo"
        End Sub

    End Class

End Namespace
