' Stand-in for the typed dataset DsProGenBo of the RS_Accounting service reference (its tables are in DsProGenBo.TABLE.vb).
Namespace RS_Accounting

    Partial Public Class DsProGenBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenBo"
        End Sub

    End Class

End Namespace
